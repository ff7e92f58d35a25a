' Handles the idiom-chain game and a few form buttons: one opens the word-library panel, one
' builds an opposed tone pattern, one looks up a word at the click point, and one appends the work
' to a text file. The chain lives in TextBox34, where user entries are joined with "|" and program
' replies with "/". TextBox32_TextChanged sets Button67's caption, and Button67_Click acts only on
' the accept caption, so that caption is the state shared between them. But69 reads the end of the
' chain, appends a random reply and lists every candidate in TextBox35.
Option Strict Off

Imports System.IO
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox





    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Button67.Text = "很好!点击发出." Then

            TextBox34.Text = TextBox34.Text & "|" & Trim(TextBox32.Text)
            TextBox32.Text = ""

            But69()

            TextBox35.Visible = False
        End If

    End Sub

    Private Sub TextBox32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim leftw As String

        leftw = TextBox32.Text
        ' Only an exact 4-character entry is checked; it must occur in TxK(4), by a substring
        ' search of the whole library text, and must not already be in the chain.
        If leftw <> "" And Len(leftw) = 4 Then

            If InStr(TxK(4), leftw) >= 1 Then

                If InStr(TextBox34.Text, leftw) < 1 Then
                    Button67.Text = "很好!点击发出."
                Else
                    Button67.Text = "抱歉!前边有了."
                End If

            Else

                Button67.Text = "再试,不算成语."

            End If


        Else
            Button67.Text = "[四字]成语接龙."
        End If


    End Sub

    Private Sub But69()
        Dim hzMc As String
        Dim i, j, endp As Integer

        ' TxKp is filled from index 1, so slot 0 is unused; ynum1 holds the candidates, also from
        ' 1.
        Dim TxKp(29600), ynum1() As String
        Dim ynum2 As String
        Dim tp As String

        ReDim ynum1(1000)

        TextBox35.Visible = True

        '取关键库
        j = 0
        ' Records sit every 5 characters, with 4 used per record, so record j starts at character
        ' 5*(j-1)+1, e.g. record 3 at character 11.
        For i = 1 To Len(TxK(4)) Step 5
            j += 1
            TxKp(j) = Mid(TxK(4), i, 4)
        Next

        endp = j

        ' Only the last 4 characters matter: for "ABCD|EFGH" tp is "EFGH" and hzMc becomes "H".
        If Len(TextBox34.Text) <= 4 Then
            tp = TextBox34.Text
        Else
            tp = Mid(TextBox34.Text, Len(TextBox34.Text) - 3, 4)
        End If

        ' If the chain is shorter than 4 characters, hzMc is empty, no record can match, and the
        ' no-reply message appears.
        hzMc = Mid(tp, 4, 1)


        j = 0

        For i = 1 To endp
            ' Candidates must start with the last character and must not already appear in the
            ' chain, so no entry is reused.
            If hzMc = Mid(TxKp(i), 1, 1) And InStr(TextBox34.Text, TxKp(i)) < 1 Then
                j += 1
                ynum1(j) = TxKp(i)
            End If
        Next

        ynum2 = ""
        If j = 0 Then
            TextBox35.Text = "哈哈,接不上了！！【重新开始】吧。"
        Else
            ' 1 + Int(Rnd() * j) yields 1 to j; with j = 3 and Rnd 0.7, Int(2.1) = 2, so ynum1(3)
            ' is chosen.
            TextBox34.Text = TextBox34.Text & "/" & ynum1(1 + Int(Rnd() * j))
            For i = 1 To j
                ynum2 = ynum2 & vbCrLf & ynum1(i)
            Next

            TextBox35.Text = ynum2
        End If


    End Sub

    Private Sub TextBox35_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        TextBox35.Visible = False

    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        TextBox35.Visible = False
        ' The seed is the current millisecond, from 0 to 999.
        Randomize(Date.Now.Millisecond)
        ' k runs from 1 to the count of 5-character records in TxK(4) less one, so k*5+1 starts a
        ' whole record from the second on (k=1 gives characters 6 to 9).
        k = 1 + Int(Rnd() * (Len(TxK(4)) \ 5 - 1))
        TextBox34.Text = Mid(TxK(4), k * 5 + 1, 4)

    End Sub


    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim x1 As String

        x1 = "不便别必嗤常才猝咚殆迭都呃凡甫非共刚呱更果概苟互很忽狠胡还亟仅决唧均将就极渐皆究竟绝谨较遽恐狂乱历另屡略咩弥猛莫蛮唔噗霹"
        x1 = x1 & "颇却岂恰确仍似始尚殊甚稍速遂太徒特突务勿唯妄宛惟未毋先呷咻唏旋相虚须也亦又尤已庸愈晏欲永犹约越预专乍再则只暂曾最正直真祗终骤"
        ShowWYc(x1)


    End Sub


    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myPoint As New Point

        myPoint.X = 602
        myPoint.Y = 0

        CloseAllFrames()

        GroupBox7.Visible = True
        GroupBox7.Location = myPoint
        If Examplen(8) = 0 Then
            ReadLIB()
        End If

    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim myPoint As New Point
        ' Each filled or hollow mark in the pattern is swapped with its partner; any other
        ' character is copied unchanged.
        Dim Str1, c, Str2 As String

        Str2 = ""
        ' Setting Oppz here means Button40_Click later writes this label rather than the combo-box
        ' entry.
        Oppz = "应联"
        Str1 = T2PZ(TextBox1.Text)

        For i = 1 To Len(Str1)
            c = Mid(Str1, i, 1)
            Select Case c
                Case "○"
                    Str2 = Str2 & "●"
                Case "●"
                    Str2 = Str2 & "○"
                Case "△"
                    Str2 = Str2 & "▲"
                Case "▲"
                    Str2 = Str2 & "△"
                Case "◎"
                    Str2 = Str2 & "⊙"
                Case "⊙"
                    Str2 = Str2 & "◎"
                Case Else
                    Str2 = Str2 & c
            End Select

        Next

        ' The first line shows the pattern and the second its swapped form.
        RichTextBox2.Text = Str1 & vbCrLf & Str2

        myPoint.X = 602
        myPoint.Y = 0

        CloseAllFrames()

        GroupBox9.Visible = True
        GroupBox9.Location = myPoint
        RadioButton4.Checked = True
        ' The library is loaded only while Examplen(8) is still 0.
        If Examplen(8) = 0 Then
            ReadLIB()
        End If

    End Sub

    Private Sub TextBox22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lvCaret As Integer = TextBox22.SelectionStart
        ' The caret position set by the click is what Get_Words2 receives.
        TextBox36.Text = Get_Words2(TextBox22.Text, lvCaret)
    End Sub

    Private Sub TextBox22_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Collapsing the selection on every move keeps a drag from turning into a selection.
        TextBox22.SelectionLength = 0
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim file_writer As StreamWriter
        Dim Str1 As String


            ' The heading with date and time is always written; a bracketed label is added only
            ' when ComboBox1 has a selection, from Oppz if it is set, otherwise from Lst1.
            If ComboBox1.SelectedIndex = -1 Then
                Str1 = "【" & Opd & "】" & Now & vbCrLf & "(" & Opt & ")"
            Else
                Str1 = "【" & Opd & "】" & Now & vbCrLf & "(" & Opt & ")"
                If Oppz = "" Then
                    Str1 = Str1 & "[" & Trim(Lst1(0, ComboBox1.SelectedIndex)) & "]"
                Else
                    Str1 = Str1 & "[" & Oppz & "]"
                End If
            End If

            ' True opens the file for appending, using the system default encoding.
            file_writer = New StreamWriter("C:\gartetec\个人作品.txt", True, System.Text.Encoding.Default)
            file_writer.WriteLine("*************************")
            file_writer.WriteLine(Str1)
            ' Write adds no line break, so the dashed line follows on the same line unless the
            ' text ends with one.
            file_writer.Write(TextBox1.Text)
            file_writer.WriteLine("------------------")
            file_writer.Close()
            file_writer.Dispose()




    End Sub


End Class
