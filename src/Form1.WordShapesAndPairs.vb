' Builds word lists in TextBox3 and TextBox22 from tables held elsewhere in the form. The rb
' handlers either print a block of Dlc_aa as 15-character lines or pick words from TxK(3) and
' TxK(4) whose characters repeat in a given pattern. Each of them sets TEXT3_BJ and TEXT3_BJ2 to
' True and ComboBox2.SelectedIndex to 30. Double-clicking TextBox3 then switches between that list
' and an expanded view that pairs each word with its T2PZ result, and TEXT3_old holds the list for
' the way back. Button32 and Button35 list Example entries as head ←--→ tail pairs, optionally
' grouped by where the TextBox20 character first appears. Button35 can also filter by Label20 and
' calls TextBox21TextChanged first when that label is empty.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds TextBox3's content from before a double-click expansion, so the next double-click can
    ''' put it back.
    ''' </summary>
    Dim TEXT3_old As String
    ''' <summary>
    ''' Text blocks indexed from 1 and filled by Read_DLC_AA; an empty Dlc_aa(1) is taken as the
    ''' sign that they have not been loaded yet.
    ''' </summary>
    Dim Dlc_aa() As String

    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows Dlc_aa(1) in TextBox3 cut into 15-character lines, each followed by vbCrLf. A
    ''' 40-character block gives lines of 15, 15 and 10 characters.
    ''' </summary>
    Private Sub rb1_CheckedChanged(sender As Object, e As EventArgs)

        If Dlc_aa(1) = "" Then
            Call Read_DLC_AA()
        End If
        Dim aa1 As String = Dlc_aa(1)
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim ssum As String = ""
        For Y = 1 To Len(aa1) Step 15
            ssum = ssum + Mid(aa1, Y, 15) + vbCrLf
        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30
    End Sub

    ''' <summary>
    ''' Works like rb1_CheckedChanged but shows Dlc_aa(2); loading still depends only on whether
    ''' Dlc_aa(1) is empty.
    ''' </summary>
    Private Sub rb22_CheckedChanged(sender As Object, e As EventArgs)

        If Dlc_aa(1) = "" Then
            Call Read_DLC_AA()
        End If
        Dim aa1 As String = Dlc_aa(2)
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim ssum As String = ""
        For Y = 1 To Len(aa1) Step 15
            ssum = ssum + Mid(aa1, Y, 15) + vbCrLf
        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30
    End Sub

    ''' <summary>
    ''' Works like rb1_CheckedChanged for Dlc_aa(3), with the same load check on Dlc_aa(1).
    ''' </summary>
    Private Sub rb4_CheckedChanged(sender As Object, e As EventArgs)

        If Dlc_aa(1) = "" Then
            Call Read_DLC_AA()
        End If
        Dim aa1 As String = Dlc_aa(3)
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim ssum As String = ""
        For Y = 1 To Len(aa1) Step 15
            ssum = ssum + Mid(aa1, Y, 15) + vbCrLf
        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30
    End Sub


    ''' <summary>
    ''' Keeps the three-character words of TxK(3) whose first and second characters match, such as
    ''' AAB.
    ''' </summary>
    Private Sub rb2_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(3)
        Dim hzlen As Integer = 3
        js = 0
        ' The list is read as fixed 3-character words, each followed by one separator, hence the
        ' step of hzlen + 1: in "ABC DEF " the words start at 1 and 5. DA holds up to 30000 words
        ' with index 0 unused, and a longer list would index past it and throw. An empty list
        ' leaves js at 0 and TextBox3 empty.
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            b0 = False
            If A1 = A2 Then
                b0 = True
            End If
            ' Each kept word gets a trailing space, which is what TextBox3_MouseDoubleClick splits
            ' on.
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        ComboBox2.SelectedIndex = 30
        TextBox3.Text = ssum

    End Sub


    ''' <summary>
    ''' Runs the same scan of TxK(3) but keeps words whose second and third characters match, such
    ''' as ABB.
    ''' </summary>
    Private Sub rb20_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(3)
        Dim hzlen As Integer = 3
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            b0 = False
            If A2 = A3 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        ComboBox2.SelectedIndex = 30
        TextBox3.Text = ssum

    End Sub

    ''' <summary>
    ''' Keeps words whose first and third characters match, such as ABA, whatever the middle one is.
    ''' </summary>
    Private Sub rb21_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(3)
        Dim hzlen As Integer = 3
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            b0 = False
            If A1 = A3 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        ComboBox2.SelectedIndex = 30
        TextBox3.Text = ssum

    End Sub

    ''' <summary>
    ''' Reads TxK(4) as 4-character words, each followed by one separator (step 5), and keeps AABB
    ''' shapes: first equals second and third equals fourth.
    ''' </summary>
    Private Sub rb15_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            ' And on Booleans evaluates both sides. Mid yields empty characters for a short
            ' trailing word, so a 2-character tail "AA" passes here because empty equals empty.
            If A1 = A2 And A3 = A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        ComboBox2.SelectedIndex = 30
        TextBox3.Text = ssum

    End Sub

    ''' <summary>
    ''' Keeps AABC shapes: the first two characters match and the last two differ.
    ''' </summary>
    Private Sub rb16_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A1 = A2 And A3 <> A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub

    ''' <summary>
    ''' Keeps ABBC shapes: the middle pair matches and the outer pair differs.
    ''' </summary>
    Private Sub rb13_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A2 = A3 And A1 <> A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub

    ''' <summary>
    ''' Keeps ABCC shapes: the first two characters differ and the last two match.
    ''' </summary>
    Private Sub rb17_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A1 <> A2 And A3 = A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub


    ''' <summary>
    ''' Keeps words whose second and fourth characters match while the first and third differ, as in
    ''' ABCB.
    ''' </summary>
    Private Sub rb14_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A1 <> A3 And A2 = A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub

    ''' <summary>
    ''' Keeps words whose first and last characters match, whatever the middle two are.
    ''' </summary>
    Private Sub rb19_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A1 = A4 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub

    ''' <summary>
    ''' Keeps words whose first and third characters match, as in ABAC or ABAB.
    ''' </summary>
    Private Sub rb18_CheckedChanged(sender As Object, e As EventArgs)

        Dim DA(30000) As String
        Dim CH As String
        Dim A1, A2, A3, A4 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        Dim Y As Integer
        Dim js As Integer
        Dim Hz As String = TxK(4)
        Dim hzlen As Integer = 4
        js = 0
        For Y = 1 To Len(Hz) Step hzlen + 1
            js = js + 1
            DA(js) = Mid(Hz, Y, hzlen)
        Next Y
        Dim ssum As String = ""
        Dim b0 As Boolean
        For Y = 1 To js
            CH = DA(Y)
            A1 = Mid(CH, 1, 1)
            A2 = Mid(CH, 2, 1)
            A3 = Mid(CH, 3, 1)
            A4 = Mid(CH, 4, 1)
            b0 = False
            If A1 = A3 Then
                b0 = True
            End If
            If b0 Then
                ssum = ssum + CH + " "
            End If

        Next Y
        TextBox3.Text = ssum
        ComboBox2.SelectedIndex = 30

    End Sub

    ''' <summary>
    ''' Toggles TextBox3 between a word list and an expanded view. It does nothing until a list
    ''' handler has set TEXT3_BJ2. When TEXT3_BJ is False the view is already expanded, so the saved
    ''' TEXT3_old is restored and the flag is set back.
    ''' </summary>
    Private Sub TextBox3_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        Dim DA(30000) As String
        Dim CH As String
        If TEXT3_BJ2 = False Then Exit Sub
        If TEXT3_BJ = False Then
            TextBox3.Text = TEXT3_old
            TEXT3_BJ = True
            Exit Sub
        End If
        ' Cleared before expanding, so the next double-click takes the restore branch.
        TEXT3_BJ = False

        Dim jm, moe, LIS As Integer
        Dim Hz, Hz2 As String
        Dim js As Integer

        Hz = TextBox3.Text
        TEXT3_old = Hz
        ' Each pass removes only the CR of the first CRLF, so every CRLF ends up as a lone LF,
        ' which stays in the text.
        Do Until InStr(Hz, vbCrLf) < 1
            jm = InStr(Hz, vbCrLf)
            Hz = Mid(Hz, 1, jm - 1) & Mid(Hz, jm + 1)
        Loop
        Hz2 = Hz
        js = 0
        Dim sum As String
        ' Splits on single spaces into DA from index 0. Text after the last space is dropped, and
        ' two spaces in a row give an empty word. Text with no space at all, like the 15-character
        ' lines from rb1_CheckedChanged, yields no words and an empty box.
        Do
            LIS = InStr(Hz2, " ")
            If LIS < 1 Then Exit Do
            DA(js) = Mid(Hz2, 1, LIS - 1)
            Hz2 = Mid(Hz2, LIS + 1)
            js = js + 1
        Loop
        moe = js
        Dim b0 As Boolean
        Dim KKVARK As String
        sum = ""
        For js = 0 To moe - 1
            CH = DA(js)
            b0 = False
            ' Each word goes on one line and its T2PZ result on the next.
            KKVARK = T2PZ(CH)
            sum = sum & CH & vbCrLf & KKVARK & vbCrLf
        Next js
        TextBox3.Text = sum
    End Sub

    ''' <summary>
    ''' Lists the entries of Example group 10 that contain the one character in TextBox20, grouped
    ''' by where it first occurs. Anything other than exactly one character skips the search and
    ''' empties TextBox22. The check boxes are set so that CheckBox3 is on and CheckBox4 is off.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs)
        Dim w, i, ll, k As Integer
        Dim ss(14) As String
        Dim SH As String
        ll = 10
        CheckBox3.Checked = True
        CheckBox4.Checked = False
        k = 2
        Dim HZS0 As String = ""
        Dim HZS As String = TextBox20.Text
        If Len(HZS) <> 1 Then GoTo 5628

        For w = 1 To Examplen(ll)
            SH = Example(ll, w)
            i = InStr(SH, HZS)
            If i < 1 Then GoTo 5627
            i = InStr(SH, HZS)
            ' The bucket index is the first match position, so ss(2) collects every entry that has
            ' the character second; the entry "ABCDE" becomes "AB ←--→ DE". ss only has indexes 0
            ' to 14, so a match past position 14 would throw.
            ss(i) = ss(i) + Mid(SH, 1, k) & " ←--→ " & Mid(SH, Len(SH) - k + 1, k) & vbCrLf & vbCrLf
5627:
        Next
5628:
        ' Joining buckets 1 to 14 in order sorts the output by match position and keeps Example
        ' order within each bucket.
        For w = 1 To 14
            HZS0 = HZS0 + ss(w)
        Next
        TextBox22.Text = HZS0

    End Sub

    ''' <summary>
    ''' Collects entries of Example groups 12 and 11 into SS from index 1, optionally filtered. It
    ''' then writes them to TextBox22 as 3-character head ←--→ tail pairs, either bucketed by the
    ''' position of the TextBox20 character or all in order.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs)
        Dim SS() As String
        Dim ss1(14) As String
        Dim LL, xh As Integer
        Dim moe As String
        Dim g, kl, js As Integer
        Dim SH As String
        ReDim SS(500000)
        ' An empty Label20 runs TextBox21TextChanged, which sets CheckBox4 and Label26, both read
        ' below.
        If Label20.Text = "" Then
            Call TextBox21TextChanged()
        End If
        LL = 12
        xh = 11
        ' At least one of the two modes must be on; with neither checked, bucketing is chosen.
        If Not CheckBox4.Checked And Not CheckBox3.Checked Then CheckBox3.Checked = True
        js = 0
        If CheckBox4.Checked And Label20.Text <> "" Then
            Dim DZ As String = Label20.Text
            ' Walks group 12 first, then group 11: with 5 and 3 entries, g = 6 reads Example(11,
            ' 1).
            For g = 1 To Examplen(LL) + Examplen(xh)
                If g <= Examplen(LL) Then
                    SH = Example(LL, g)
                Else
                    SH = Example(xh, g - Examplen(LL))
                End If

                ' When Label26 contains 平, the entry's last character is compared, otherwise its
                ' third; for "ABCDEFG" that is G or C. The entry is kept if that character appears
                ' anywhere in Label20's text.
                If InStr(Me.Label26.Text, "平") >= 1 Then
                    moe = Mid(SH, Len(SH), 1)
                Else
                    moe = Mid(SH, 3, 1)
                End If

                If InStr(DZ, moe) >= 1 Then
                    js = js + 1
                    SS(js) = SH
                End If
            Next
        Else
            ' Without the filter every entry of both groups is copied; SS has room for 500000
            ' entries from index 1.
            For g = 1 To Examplen(LL) + Examplen(xh)
                If g <= Examplen(LL) Then
                    SH = Example(LL, g)
                Else
                    SH = Example(xh, g - Examplen(LL))
                End If
                js = js + 1
                SS(js) = SH
            Next
        End If


        Dim HZS0 As String = ""
        If CheckBox3.Checked Then
            ' Only the first character of the trimmed box is used, so "AB" searches for A. An
            ' empty box skips straight to joining the still-empty buckets.
            Dim HZS As String = Mid(Trim(TextBox20.Text), 1, 1)

            If Len(HZS) <> 1 Then GoTo 564554
            For g = 1 To js
                SH = SS(g)
                kl = InStr(SH, HZS)
                If kl < 1 Then GoTo 5647
                kl = InStr(SH, HZS)

                ' For "ABCDEFG" this appends "ABC ←--→ EFG", and a 3-character entry shows the
                ' same text on both sides. Buckets 1 to 14 are joined in order afterwards.
                ss1(kl) = ss1(kl) + Mid(SH, 1, 3) & " ←--→ " & Mid(SH, Len(SH) - 2, 3) & vbCrLf & vbCrLf

5647:
            Next
564554:
            For g = 1 To 14
                HZS0 = HZS0 + ss1(g)
            Next
        Else
            ' Without CheckBox3 every collected entry is listed in collection order, with group 12
            ' before group 11.
            For g = 1 To js
                SH = SS(g)
                HZS0 = HZS0 & Mid(SH, 1, 3) & " ←--→ " & Mid(SH, Len(SH) - 2, 3) & vbCrLf & vbCrLf
            Next
        End If
        TextBox22.Text = HZS0

    End Sub
    ''' <summary>
    ''' Looks up the first character of TextBox21 through Button9Click and uses the Label7 result to
    ''' set CheckBox4 and Label26.
    ''' </summary>
    Private Sub TextBox21TextChanged()
        ' TextBox5 is set before Button9Click runs, and Label7 is read only after it.
        Me.TextBox5.Text = Mid(Trim(Me.TextBox21.Text), 1, 1)
        Call Button9Click()
        Dim FZHS As String = Label7.Text : Dim wanzhen As String
        ' A "+" in Label7 turns off the Label20 filter in Button35_Click and shows a message
        ' instead. Otherwise the filter is turned on and Label26 shows Label7's text after a
        ' prefix.
        If InStr(FZHS, "+") >= 1 Then
            wanzhen = "选到多音字了，换吧！"
            CheckBox4.Checked = False
        Else
            CheckBox4.Checked = True
            wanzhen = "韵部：" + Label7.Text
        End If
        ' Cuts the box down to the one character that was looked up.
        Me.TextBox21.Text = Mid(Trim(Me.TextBox21.Text), 1, 1)
        Label26.Text = wanzhen
    End Sub
    ''' <summary>
    ''' Passes the box's text changes on to TextBox21TextChanged, which Button35_Click also calls
    ''' directly.
    ''' </summary>
    Private Sub TextBox21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call TextBox21TextChanged()
    End Sub

End Class
