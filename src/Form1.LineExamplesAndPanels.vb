' Filters example lines held in Example(K, i), counted by Examplen(K), through up to three passes
' and writes the survivors to TextBox11, either as two-line couplets or as single lines. The
' passes are: last character in a rhyme set, required characters, and a T2PZ pattern checked by
' Check_PZ. Two large scratch arrays trade the kept entries back and forth and the count N shrinks
' each time, so each pass sees only what earlier passes kept. Panel handlers hide everything
' through CloseAllFrames and then show one panel at point (602, 0). Three label clicks list words
' from TxK(2) to TxK(4) that contain, end with or start with the first character of TextBox7.
Imports System.Drawing.Text
Imports System.IO.Directory
Imports Microsoft.Win32
Imports System.Management '此行需要添加System.Management的项目引用


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents midRBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents GroupBox7 As GroupBox

    ''' <summary>
    ''' TEXT3_BJ and TEXT3_BJ2 are set True by the three label clicks; Opd is compared with "诗" and
    ''' "词" to choose the example set, and t3 holds the text last built for TextBox11.
    ''' </summary>
    Dim TEXT3_BJ, TEXT3_BJ2 As Boolean
    Dim Opd, t3 As String

    ''' <summary>
    ''' Works on couplets and forces CheckBox1 on first. It runs only when Opd is "诗" and TextBox12
    ''' and Label20 are not blank. A 5- or 7-character pattern in TextBox14 picks example set 8 or
    ''' 9; any other length leaves N at 0, so TextBox11 is cleared.
    ''' </summary>
    Private Sub Button31Click()
        Dim Cj(300000) As String
        Dim TEXT7(300000) As String
        Dim I As Integer, A As Integer, N As Integer
        Dim L As Integer, L1 As Integer, K2 As Integer, K1 As Integer
        Dim A4(20) As String
        CheckBox1.Checked = True
        If Examplen(2) = 0 Then
            ReadLIB()
        End If
        Dim S1, S2, S3, S3j, S4, S5, X, Y As String
        S1 = Label20.Text
        S3j = Trim(Lst1(0, ComboBox1.SelectedIndex))
        If Opd <> "诗" Then Exit Sub
        If Trim(TextBox12.Text) = "" Or S1 = "" Then Exit Sub
        S4 = TextBox14.Text
        If Opd = "诗" And Len(S4) = 5 Then
            K2 = 8
            N = Examplen(K2)
        End If
        If Opd = "诗" And Len(S4) = 7 Then
            K2 = 9
            N = Examplen(K2)
        End If
        For A = 1 To N
            Cj(A) = Example(K2, A)
        Next A
        K1 = 0
        t3 = ""
        For A = 1 To N
            ' Rhyme pass: an entry is kept only if its final character occurs anywhere in
            ' Label20's text, so for a couplet this tests the end of the second line.
            Y = Mid(Cj(A), Len(Cj(A)), 1)
            If InStr(S1, Y) >= 1 Then
                K1 = K1 + 1
                TEXT7(K1) = Cj(A)
            End If
        Next A
        ' Only the first two characters of TextBox13 count, with X the first and Y the last; a
        ' single character makes X and Y the same. With CheckBox2 off this pass is skipped and
        ' every rhyme survivor goes on.
        S2 = Mid(Trim(TextBox13.Text), 1, 2)
        If S2 = "" Or CheckBox2.Checked = False Then
            For A = 1 To K1
                Cj(A) = TEXT7(A)
            Next A
            N = K1
        Else
            X = Mid(S2, 1, 1)
            Y = Mid(S2, Len(S2), 1)
            I = 0
            For A = 1 To K1
                If InStr(TEXT7(A), X) >= 1 And InStr(TEXT7(A), Y) >= 1 Then
                    I = I + 1
                    Cj(I) = TEXT7(A)
                End If
            Next A
            N = I
        End If
        K1 = 0
        For A = 1 To N
            S3 = Cj(A)
            ' The T2PZ result is cut to the pattern length before Check_PZ compares it with
            ' TextBox14, so a 5-character pattern tests only the first five positions.
            S5 = Mid(T2PZ(S3), 1, Len(S4))
            If Check_PZ(S4, S5) Then
                K1 = K1 + 1
                TEXT7(K1) = Cj(A)
            End If
        Next A
        For A = 1 To K1
            Cj(A) = TEXT7(A)
        Next A
        N = K1
        For A = 1 To N
            ' Each entry becomes two lines of Len \ 2 characters taken from each end; a
            ' 14-character entry gives characters 1 to 7, a line break, then 8 to 14.
            L = Len(Cj(A)) \ 2
            Cj(A) = Mid(Cj(A), 1, L) & vbCrLf & Mid(Cj(A), Len(Cj(A)) - L + 1, L)
        Next A
        ' With the character filter on, couplets are grouped by where the first required character
        ' sits, measured after the line break is inserted.
        If CheckBox2.Checked = True And Len(S2) >= 1 Then
            S2 = Mid(S2, 1, 1)
            ' Buckets are joined from 1 to 20, so couplets where the character comes earlier are
            ' listed first. Positions include the inserted line break, so in a 5+5 couplet the
            ' first character of the second line is at 8. Each couplet is followed by a blank
            ' line.
            For A = 1 To N
                S3 = Cj(A)
                L1 = InStr(S3, S2)
                K1 = K1 + 1
                A4(L1) = A4(L1) & S3 & vbCrLf & vbCrLf
            Next A
            For L = 1 To UBound(A4)
                t3 = t3 & A4(L)
            Next L
        Else
            For A = 1 To N
                t3 = t3 & Cj(A) & vbCrLf & vbCrLf
            Next A
        End If
        TextBox11.Text = t3
        Label21.Visible = True
    End Sub

    ''' <summary>
    ''' Runs the same passes on single lines shaped like TextBox10, which must be at least three
    ''' characters long, and needs CheckBox1 or CheckBox2 checked. Opd "词" picks the example set
    ''' numbered by the line length; "诗" picks set 1 or 2 for five or seven characters.
    ''' </summary>
    Private Sub ShowSingleEXP()
        Dim Cj(500000) As String
        Dim TEXT7(500000) As String
        Dim A As Integer, N As Integer
        Dim L As Integer, L1 As Integer, K2 As Integer, K1 As Integer
        Dim A4(20) As String
        Label21.Visible = False
        Dim S1, S2, S3, S3j, S4, X, Y As String
        S1 = TextBox10.Text
        S3j = S1
        If S1 = "" Or Len(S1) < 3 Or (CheckBox2.CheckState = CheckState.Unchecked And CheckBox1.CheckState = CheckState.Unchecked) Then Exit Sub
        S4 = Label20.Text
        ' With the character filter on but TextBox13 blank, a prompt replaces the result and focus
        ' moves to TextBox13 instead of running the passes.
        If CheckBox2.Checked = True And Trim(TextBox13.Text) = "" Then
            TextBox11.Text = "嗯？" & vbCrLf & "您得给个字" & vbCrLf & "小僮才能找。"
            TextBox13.Focus()
            Exit Sub
        End If
        If Opd = "词" Then
            K2 = Len(S3j)
            N = Examplen(K2)
        End If
        If Opd = "诗" And Len(S3j) = 5 Then
            K2 = 1
            N = Examplen(K2)
        End If
        If Opd = "诗" And Len(S3j) = 7 Then
            K2 = 2
            N = Examplen(K2)
        End If
        For A = 1 To N
            Cj(A) = Example(K2, A)
        Next A
        K1 = 0
        t3 = ""
        ' The rhyme pass runs only when CheckBox1 is checked. Otherwise every entry is copied over
        ' and K1 is set to N, so the later passes see the full set.
        If CheckBox1.Checked = True Then
            For A = 1 To N
                Y = Mid(Cj(A), Len(Cj(A)), 1)
                If InStr(S4, Y) >= 1 Then
                    K1 = K1 + 1
                    TEXT7(K1) = Cj(A)
                End If
            Next A
        Else
            For A = 1 To N
                TEXT7(A) = Cj(A)
            Next A
            K1 = N
        End If
        S2 = Trim(TextBox13.Text)
        S2 = Mid(S2, 1, 2)
        If S2 = "" Or CheckBox2.Checked = False Then
            For A = 1 To K1
                Cj(A) = TEXT7(A)
            Next A
            N = K1
        Else
            X = Mid(S2, 1, 1)
            Y = Mid(S2, Len(S2), 1)
            L1 = 0
            For A = 1 To K1
                If InStr(TEXT7(A), X) >= 1 And InStr(TEXT7(A), Y) >= 1 Then
                    L1 = L1 + 1
                    Cj(L1) = TEXT7(A)
                End If
            Next A
            N = L1
        End If
        K1 = 0
        For A = 1 To N
            S3 = Cj(A)
            ' S4 held the rhyme set and is free to reuse once the rhyme pass is done. The pattern
            ' compared here is the text of TextBox10 itself.
            S4 = Mid(T2PZ(S3), 1, Len(S3j))
            If Check_PZ(S3j, S4) Then
                K1 = K1 + 1
                TEXT7(K1) = Cj(A)
            End If
        Next A
        For A = 1 To K1
            Cj(A) = TEXT7(A)
        Next A
        N = K1
        t3 = ""
        ' Lines are grouped by the position of the first required character, one per text line
        ' with no blank line between, and only buckets 1 to 10 are joined into the output.
        If CheckBox2.Checked = True And Len(S2) >= 1 Then
            S2 = Mid(S2, 1, 1)
            For A = 1 To N
                S3 = Cj(A)
                L1 = InStr(S3, S2)
                K1 = K1 + 1
                A4(L1) = A4(L1) & S3 & vbCrLf
            Next A
            For L = 1 To 10
                t3 = t3 & A4(L)
            Next L
        Else
            For A = 1 To N
                t3 = t3 & Cj(A) & vbCrLf
            Next A
        End If
        TextBox11.Text = t3
    End Sub

    ''' <summary>
    ''' Sets CheckBox1 from the last character of TextBox15: checked when it is △ or ▲, unchecked
    ''' otherwise. An empty TextBox15 leaves the box as it is, including a change the user just
    ''' made.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Y As String
        Y = TextBox15.Text
        If Y <> "" Then
            Y = Mid(Y, Len(Y), 1)
            If Y = "△" Or Y = "▲" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button20Click()
    End Sub

    ''' <summary>
    ''' Copies the first character of the trimmed TextBox12 to TextBox5, calls Button9Click, then
    ''' reads Label7. A "+" in Label7 only puts a warning in Label19 and skips the refresh.
    ''' Otherwise Label19 shows Label7 after a prefix, and with CheckBox1 on the results are rebuilt
    ''' by Button31Click when Label22 reads "按联", or by Button20Click otherwise.
    ''' </summary>
    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs)
        Dim X As String
        TextBox12.Text = Trim(TextBox12.Text)
        TextBox5.Text = Mid(TextBox12.Text, 1, 1)
        Button9Click()
        X = Label7.Text
        Dim T As String
        If InStr(X, "+") >= 1 Then
            T = "选到多音字了，换吧！"
        Else
            T = "韵部：" + Label7.Text
            If CheckBox1.Checked = True Then
                If Label22.Text = "按联" Then
                    Button31Click()
                Else
                    Button20Click()
                End If
            End If
        End If
        ' Truncation to one character happens after the refresh, so Button31Click sees the whole
        ' trimmed text, for which it only checks that it is not blank.
        TextBox12.Text = Mid(Trim(TextBox12.Text), 1, 1)
        Label19.Text = T
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button31Click()
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Location As Point
        Location.X = 602
        Location.Y = 0
        ' CloseAllFrames hides GroupBox8 too, so it must be shown again after this call.
        CloseAllFrames()
        GroupBox8.Visible = True
        GroupBox8.Location = Location
        Button20Click()
    End Sub

    ''' <summary>
    ''' Shows midRBox1 at (602, 0) and hides every other panel listed here. Callers then show their
    ''' own panel at that same point.
    ''' </summary>
    Private Sub CloseAllFrames()
        Dim Location As Point
        Location.X = 602
        Location.Y = 0
        midRBox1.Visible = True
        midRBox1.Location = Location
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        GroupBox8.Visible = False
        GroupBox9.Visible = False
        GroupBox10.Visible = False
        GroupBox11.Visible = False
        GroupBox4.Visible = False
        GroupBox17.Visible = False
        GroupBox7.Visible = False
        TabControl1.Visible = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Location As Point
        Location.X = 602
        Location.Y = 0
        CloseAllFrames()
        If Examplen(8) = 0 Then
            ReadTxk()
        End If
        GroupBox3.Visible = True
        GroupBox3.Location = Location
    End Sub


    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Location As Point
        Location.X = 602
        Location.Y = 0
        CloseAllFrames()
        GroupBox11.Visible = True
        GroupBox11.Location = Location
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Location As Point
        Location.X = 602
        Location.Y = 0
        CloseAllFrames()
        GroupBox9.Visible = True
        GroupBox9.Location = Location
        RadioButton4.Checked = True
        ' Uses the same zero test on Examplen(8) that Button8_Click uses before ReadTxk, but calls
        ' ReadLIB.
        If Examplen(8) = 0 Then
            ReadLIB()
        End If
    End Sub

    ''' <summary>
    ''' Lists every word in TxK(2), TxK(3) and TxK(4) that contains the first character of TextBox7,
    ''' writing them to TextBox3 separated by spaces. Each TxK string is read as fixed-width words
    ''' each followed by one separator, so the loop steps one wider than the word: "AB CD " splits
    ''' at 1 and 4 into "AB" and "CD". A line break follows the two- and three-character groups only
    ''' if that group matched. With TextBox7 blank, InStr with an empty search string returns 1, so
    ''' every word is listed.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s1 As String
        Dim j As Integer, TOTAL As Integer
        Dim Cz(30000) As String
        Dim R3 As Boolean
        Dim ST1 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        ComboBox2.SelectedIndex = 30
        Dim S2, S3 As String
        R3 = False
        s1 = Mid(Trim(TextBox7.Text), 1, 1)
        ST1 = TxK(2)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 3
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 2)
        Next j
        S3 = ""
        For j = 1 To TOTAL
            S2 = Cz(j)
            If InStr(S2, s1) >= 1 Then
                R3 = True
                S3 = S3 & S2 & " "
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(3)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 4
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 3)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            If InStr(S2, s1) >= 1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(4)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 5
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 4)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            R3 = False
            If InStr(S2, s1) >= 1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        TextBox3.Text = S3
    End Sub

    ''' <summary>
    ''' Same scan as Label8_Click, but a word is kept only when its last character equals the first
    ''' character of TextBox7. A blank TextBox7 matches no non-empty word.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs)
        Dim s1 As String
        Dim j As Integer, TOTAL As Integer
        Dim Cz(30000) As String
        Dim R3 As Boolean
        Dim ST1 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        ComboBox2.SelectedIndex = 30
        Dim S2, S3 As String
        R3 = False
        s1 = Mid(Trim(TextBox7.Text), 1, 1)
        ST1 = TxK(2)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 3
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 2)
        Next j
        S3 = ""
        For j = 1 To TOTAL
            S2 = Cz(j)
            If Mid(S2, Len(S2), 1) = s1 Then
                R3 = True
                S3 = S3 & S2 & " "
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(3)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 4
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 3)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            If Mid(S2, Len(S2), 1) = s1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(4)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 5
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 4)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            R3 = False
            If Mid(S2, Len(S2), 1) = s1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        TextBox3.Text = S3
    End Sub

    ''' <summary>
    ''' Same scan again, keeping words whose first character equals the first character of TextBox7.
    ''' Label8, Label10 and Label1 thus give contains, ends-with and starts-with lists.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs)
        Dim s1 As String
        Dim j As Integer, TOTAL As Integer
        Dim Cz(30000) As String
        Dim R3 As Boolean
        Dim ST1 As String
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        ComboBox2.SelectedIndex = 30
        Dim S2, S3 As String
        R3 = False
        s1 = Mid(Trim(TextBox7.Text), 1, 1)
        ST1 = TxK(2)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 3
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 2)
        Next j
        S3 = ""
        For j = 1 To TOTAL
            S2 = Cz(j)
            If Mid(S2, 1, 1) = s1 Then
                R3 = True
                S3 = S3 & S2 & " "
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(3)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 4
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 3)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            If Mid(S2, 1, 1) = s1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        If R3 Then S3 = S3 & vbCrLf
        R3 = False
        ST1 = TxK(4)
        TOTAL = 0
        For j = 1 To Len(ST1) Step 5
            TOTAL = TOTAL + 1
            Cz(TOTAL) = Mid(ST1, j, 4)
        Next j
        For j = 1 To TOTAL
            S2 = Cz(j)
            R3 = False
            If Mid(S2, 1, 1) = s1 Then
                S3 = S3 & S2 & " "
                R3 = True
            End If
        Next j
        TextBox3.Text = S3
    End Sub

End Class
