' Handles tone checking and rhyme lookup for a classical-poetry editor, based on a chosen rhyme
' book and a chosen poem form. Opt names the rhyme book. Button9Click reads that book's table to
' show the group of one rhyme character, and T2PZ reads the same table to turn text into ○●⊙◎
' marks that Check_PZ and Check_DL_PZ compare with a form's pattern. Each edit of TextBox1
' recomputes the caret's line and puts that line's pattern into TextBox10. Button34 uses that
' pattern and the group characters left in Label20 to suggest three-character endings from
' libraries that ReadLIB loads on first use, guarded by Examplen(8) being zero.
Imports System.IO
Imports System.Text
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buttons at indexes 0 to 30. ShowPZwords shows one for each poem character that has both
    ''' tones and hides the rest.
    ''' </summary>
    Dim But() As Button
    Private T1_change2 As Boolean '第2行主标题框发生改变   2018-6-7
    ''' <summary>
    ''' The caret's line in TextBox1, counted from 1 and recomputed on each text change. ShowT14T16
    ''' picks the couplet pattern from it.
    ''' </summary>
    Dim Txt1POSLine As Integer  '定位具体行
    ''' <summary>
    ''' The TextBox1 text at the last handled change. Comparing with it skips rebuilding the buttons
    ''' when the text is the same, and emptying it forces the next rebuild.
    ''' </summary>
    Dim Txt1_old As String   '前一次定位的结果


    ''' <summary>
    ''' Selects the rhyme table for both Button9Click and T2PZ. Any name no case matches falls back
    ''' to the 精23韵 table in T2PZ.
    ''' </summary>
    Dim Opt     As String
    ''' <summary>
    ''' Set to 自定格律 when a button rewrites the pattern in RichTextBox2, and emptied when a form is
    ''' picked from ComboBox1.
    ''' </summary>
    Dim Oppz As String '平仄选项
    ''' <summary>
    ''' Shared by two routines: ShowPZwords leaves the number of buttons shown here, and Button34
    ''' leaves the number of fitting endings.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' Indexed as (library, row), with rows starting at 1. Examplen holds each library's last
    ''' filled row, so a zero count means the library is not loaded.
    ''' </summary>
    Dim Example(,) As String '韵词库
    Dim Examplen() As Integer   '韵词库长度
    ''' <summary>
    ''' (0, n) holds a form's name and (1, n) its pattern, with lines joined by CRLF; n is also the
    ''' ComboBox1 item index.
    ''' </summary>
    Dim Lst1(,) As String '0词牌 1句式
    ''' <summary>
    ''' Each entry starts with the character it explains. ShowPZwords uses the text from the third
    ''' character on as the tooltip.
    ''' </summary>
    Dim hlp1() As String
    ''' <summary>
    ''' Rhyme tables are read from index 1. Each entry holds a group header, a separator and the
    ''' group's characters, and Button9Click and T2PZ read the tone words in the header.
    ''' </summary>
    Dim Yun14() As String
    Dim Yun18() As String
    Dim YunPS() As String        '平水韵        不动
    Dim Yun21() As String
    Dim YunCLzy() As String
    Dim TxK() As String
    Dim Yunold As String
    ''' <summary>
    ''' Line patterns of the chosen form, with Sgz(1) holding the first line.
    ''' </summary>
    Dim Sgz() As String

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Protected WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label

   
    ''' <summary>
    ''' Looks up the single character in TextBox5 in the chosen book. The group label goes to Label7
    ''' and the group's characters to TextBox4 and Label20; for books with paired tones, the
    ''' matching group of the other tone goes to TextBox8. Any text other than exactly one character
    ''' leaves TextBox4 and Label20 unchanged.
    ''' </summary>
    Private Sub Button9Click()
        Dim di As Integer, [of] As Integer, S As String, tmp1 As String, tmp2 As String, tmp3 As String
        Dim i As Integer, tmp As String, tmp0 As String, n As Integer, bh As String, bh2 As String

        tmp = Trim(TextBox5.Text)
        TextBox8.Text = ""
        tmp0 = ""
        If Len(tmp) = 1 Then
            TextBox4.Text = ""
            ' An empty Opt becomes 精23韵 here, which is the same table T2PZ falls back to.
            If Opt = "" Then Opt = "精23韵"
            Select Case Opt
                Case "民国18韵"
                    tmp0 = ""
                    For i = 1 To 54
                        tmp1 = Yun18(i)
                        ' Only the characters after 】 are searched, so a header never matches the
                        ' input.
                        di = InStr(tmp1, "】")
                        S = Mid(tmp1, di + 1)
                        [of] = InStr(S, tmp)
                        If [of] >= 1 Then
                            Label7.Text = Mid(tmp1, 1, di)
                            tmp0 = tmp0 + S + vbCrLf

                            ' The two characters before 】 are the tone. For an entry 【A上声】…, bh is
                            ' 上声, S becomes 【A去声, and each entry starting with 【A去声 is appended to
                            ' TextBox8. Tones other than 上声 and 去声 get ** instead.
                            bh = Mid(tmp1, di - 2, 2)
                            bh2 = "**"
                            If bh = "上声" Then bh2 = "去声"
                            If bh = "去声" Then bh2 = "上声"
                            S = Mid(tmp1, 1, di - 3) + bh2

                            For n = 1 To 54
                                If Mid(Yun18(n), 1, Len(S)) = S Then TextBox8.Text = TextBox8.Text + vbCrLf + Yun18(n)
                            Next n
                        End If

                    Next i
                Case "新14韵"
                    tmp0 = ""
                    For i = 1 To 56
                        tmp1 = Yun14(i)
                        di = InStr(tmp1, "】")
                        S = Mid(tmp1, di + 1)
                        [of] = InStr(S, tmp)
                        If [of] >= 1 Then
                            Label7.Text = Mid(tmp1, 1, di)

                            tmp0 = tmp0 + S + vbCrLf
                            bh = Mid(tmp1, di - 2, 2)
                            bh2 = "**"
                            ' Works as in 民国18韵, but 阴平 and 阳平 are also swapped. The Ifs test bh,
                            ' not bh2, so the next line never undoes a swap.
                            If bh = "阳平" Then bh2 = "阴平"
                            If bh = "阴平" Then bh2 = "阳平"
                            If bh = "上声" Then bh2 = "去声"
                            If bh = "去声" Then bh2 = "上声"
                            S = Mid(tmp1, 1, di - 3) + bh2

                            For n = 1 To 56
                                If Mid(Yun14(n), 1, Len(S)) = S Then TextBox8.Text = TextBox8.Text + vbCrLf + Yun14(n)
                            Next n
                        End If

                    Next i
                Case "平水韵"
                    tmp0 = ""
                    ' Every group containing the character is listed in Label7, joined by +. No
                    ' partner group is looked up, so TextBox8 stays as cleared above.
                    Label7.Text = ""
                    For i = 1 To 106

                        tmp1 = YunPS(i)
                        di = InStr(tmp1, "*/")
                        S = Mid(tmp1, di + 2)

                        [of] = InStr(S, tmp)
                        If [of] >= 1 Then
                            If Label7.Text = "" Then
                                Label7.Text = Mid(tmp1, 1, di - 1)
                            Else
                                Label7.Text = Label7.Text + "  +  " + Mid(tmp1, 1, di - 1)
                            End If


                            tmp0 = tmp0 + S + vbCrLf

                        End If

                    Next i

                Case "词林正韵"
                    tmp0 = ""
                    For i = 1 To 33

                        tmp1 = YunCLzy(i)

                        di = InStr(tmp1, "\")
                        ' Groups whose headers share their first two characters are treated as
                        ' companions. Each companion overwrites TextBox8, so only the last one
                        ' remains, and tmp0 and Label7 likewise keep only the last group
                        ' containing the character.
                        tmp3 = Mid(tmp1, 1, 2)

                        S = Mid(tmp1, di + 1)

                        [of] = InStr(S, tmp)
                        If [of] >= 1 Then
                            Label7.Text = Mid(tmp1, 1, di - 1)
                            tmp0 = S + vbCrLf
                            For n = 1 To 33
                                tmp2 = YunCLzy(n)

                                If n <> i Then
                                    If Mid(tmp2, 1, 2) = tmp3 Then
                                        TextBox8.Text = tmp2
                                    End If
                                End If

                            Next n
                        End If

                    Next i


                Case "精23韵"
                    ' xwk2 marks that a first group was found. The first match replaces TextBox8
                    ' with its partner group, and later matches append their label, characters and
                    ' partners.
                    Dim xwk2 As Boolean
                    tmp0 = ""
                    xwk2 = False

                    For i = 1 To 92
                        tmp1 = Yun21(i)
                        '【东】dōng*东潦钟闳空
                        di = InStr(tmp1, "】")
                        S = Mid(tmp1, di + 1)
                        [of] = InStr(S, tmp)
                        If [of] >= 1 Then
                            bh2 = ""

                            If xwk2 = False Then
                                Label7.Text = Mid(tmp1, 1, di)
                                tmp0 = S + vbCrLf + vbCrLf
                                xwk2 = True

                                ' Here the tone sits right after 【 as characters 2 and 3. S
                                ' rebuilds the header with the opposite tone: 【上声X】 becomes 【去声X】,
                                ' since Mid from position 4 runs through the closing 】.
                                bh = Mid(tmp1, 2, 2)
                                If bh = "阳平" Then bh2 = "阴平"
                                If bh = "阴平" Then bh2 = "阳平"
                                If bh = "上声" Then bh2 = "去声"
                                If bh = "去声" Then bh2 = "上声"
                                S = "【" + bh2 + Mid(tmp1, 4, di - 3)

                                For n = 1 To 92

                                    If Mid(Yun21(n), 1, Len(S)) = S Then

                                        TextBox8.Text = Yun21(n)
                                    End If


                                Next n
                            Else

                                Label7.Text = Label7.Text + "+" + Mid(tmp1, 1, di)
                                tmp0 = tmp0 + S + vbCrLf + vbCrLf

                                xwk2 = True

                                bh = Mid(tmp1, 2, 2)
                                If bh = "阳平" Then bh2 = "阴平"
                                If bh = "阴平" Then bh2 = "阳平"
                                If bh = "上声" Then bh2 = "去声"
                                If bh = "去声" Then bh2 = "上声"
                                S = "【" + bh2 + Mid(tmp1, 4, di - 3)

                                For n = 1 To 92

                                    If Mid(Yun21(n), 1, Len(S)) = S Then

                                        TextBox8.Text = TextBox8.Text + vbCrLf & vbCrLf + Yun21(n)
                                    End If

                                Next n

                            End If


                        End If
                    Next i


            End Select

            TextBox4.Text = tmp0
            ' Button34 reads Label20 as the set of rhyme characters.
            Label20.Text = tmp0 'Label 隐藏  同TB4 为了代码后面通用的设计

        End If
        If Opt <> "平水韵" Then Yunold = Opt
        Label6.Text = Opt
     
    End Sub
    ''' <summary>
    ''' Changing the book also changes how T2PZ marks every later text, because both read Opt.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) '选择韵书
        Opt = ComboBox4.Text
        Button9Click()
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) '选择韵部
        Button9Click()
    End Sub
    ''' <summary>
    ''' Every edit re-runs the lookup, but only single-character text changes the results.
    ''' </summary>
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) '修改韵脚文字
        Button9Click()
    End Sub
    ''' <summary>
    ''' Swaps each mark with its twin (○ and ●, △ and ▲, ◎ and ⊙) and keeps every other character.
    ''' Each If tests the original character, so a swapped mark is never swapped back.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) '平仄反转
        Dim ik As Integer, tmp0 As String, tmp As String, tmp1 As String, S As String
        tmp0 = "" : Oppz = "自定格律"
        tmp = RichTextBox2.Text
        For ik = 1 To Len(tmp)
            tmp1 = Mid(tmp, ik, 1)
            S = tmp1
            If tmp1 = "○" Then S = "●"
            If tmp1 = "●" Then S = "○"
            If tmp1 = "△" Then S = "▲"
            If tmp1 = "▲" Then S = "△"
            If tmp1 = "◎" Then S = "⊙"
            If tmp1 = "⊙" Then S = "◎"

            tmp0 = tmp0 + S
        Next ik

        RichTextBox2.Text = tmp0
    End Sub


    ''' <summary>
    ''' Replaces the form pattern with marks derived from the poem text itself, under the current
    ''' rhyme book.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) '替换
        RichTextBox2.Text = T2PZ(TextBox1.Text)
        Oppz = "自定格律"
    End Sub

    ''' <summary>
    ''' Clears the poem and hides the character buttons. Emptying Txt1_old makes the next text in
    ''' TextBox1 count as a change.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs)
        Dim i As Integer
        For i = 0 To 30
            But(i).Visible = False
        Next i
        TextBox1.Text = ""
        Txt1_old = ""
        CloseAllFrames()
    End Sub
    Private Sub ShowPZwords()
        Dim str1 As String, i As Integer, pz As String, tmp As String, J As Integer, str2 As String, tmp1 As String, tmp2 As String


        For i = 0 To 30
            But(i).Visible = False
        Next i

        pz = T2PZ(TextBox1.Text)
        tmp = ""
        tmp1 = TextBox1.Text
        J = 0
        ' T2PZ gives exactly one mark per character, so position i in pz refers to position i in
        ' the text.
        For i = 1 To Len(pz)
            If Mid(pz, i, 1) = "◎" Or Mid(pz, i, 1) = "⊙" Then
                J = J + 1
                tmp = tmp + Mid(tmp1, i, 1)
            End If
        Next i

        If J > 21 Then J = 21

        str1 = tmp
        If Len(str1) >= 1 Then


            k = Len(str1)
            For i = 0 To k - 1
                ' For the text 行路 with only 行 marked ⊙, str1 is 行, so But(0) shows 行 and every
                ' other button stays hidden.
                But(i).Text = Mid(str1, i + 1, 1)
                But(i).Visible = True


                str2 = Mid(str1, i + 1, 1)
                tmp2 = "本字暂缺"
                ' Scans hlp1 rows 1 to 1000. If several rows start with the character, the last
                ' one supplies the tooltip; if none does, the tooltip stays 本字暂缺.
                For J = 1 To 1000
                    If str2 = Mid(hlp1(J), 1, 1) Then
                        tmp2 = Mid(hlp1(J), 3)
                        tmp2 = str2 + " " + tmp2
                        ' Each circled number from ② to ⑥ starts its own indented line, so
                        ' numbered senses show one per line.
                        tmp2 = Replace(tmp2, "②", vbCrLf + "   ②")
                        tmp2 = Replace(tmp2, "③", vbCrLf + "   ③")
                        tmp2 = Replace(tmp2, "④", vbCrLf + "   ④")
                        tmp2 = Replace(tmp2, "⑤", vbCrLf + "   ⑤")
                        tmp2 = Replace(tmp2, "⑥", vbCrLf + "   ⑥")
                    End If
                Next J


                ToolTip1.SetToolTip(But(i), tmp2)

            Next i
        Else

        End If
    End Sub

    ''' <summary>
    ''' Loads seventeen libraries into Example: the J-th name fills library J+1 from row 1. It then
    ''' extends libraries 3, 4, 5 and 7 from other sources.
    ''' </summary>
    Private Sub ReadLIB()
        Dim FilePath As String, tmp As String, i As Integer, J As Integer
        Dim aline As String
        Dim sArray() As String
        Dim stmp As String, lent As Integer
        Dim bj0 As Byte, bj1 As Byte, bj3 As Byte, bj4 As Byte


        tmp = "S5/S7/C3/C4/C5/C6/C7/Z5/Z7/Z2/Z3a/Z3b/Lok/C3Pw/Z3c/Z2a/Z2b"
        sArray = Split(tmp, "/")

        lent = UBound(sArray)


        ' Each file is XORed with fixed byte values at offsets 0, 1, 3 and 4 of every six-byte
        ' block, written to a temporary file, and read back line by line in the system's default
        ' encoding.
        bj0 = Asc("s") : bj1 = 135 : bj3 = Asc("X") : bj4 = Asc("O")

        For J = 0 To 16
            FilePath = "C:\gartetec\" + Trim(sArray(J)) + ".dbf"
            stmp = ""

            Dim arr() As Byte = My.Computer.FileSystem.ReadAllBytes(FilePath)
            lent = UBound(arr)
            ' The bound lent - 4 keeps i + 4 inside the array, so a trailing block of fewer than
            ' five bytes is left unchanged.
            For i = 0 To lent - 4 Step 6
                arr(i) = arr(i) Xor bj0
                arr(i + 1) = arr(i + 1) Xor bj1
                arr(i + 3) = arr(i + 3) Xor bj3
                arr(i + 4) = arr(i + 4) Xor bj4
            Next i

            My.Computer.FileSystem.WriteAllBytes("C:\gartetec\tmp.tmp", arr, False)
            arr = Nothing


            Dim sr As New StreamReader("C:\gartetec\tmp.tmp", System.Text.Encoding.Default)
            i = 0
            Do While sr.Peek() >= 0
                i = i + 1
                aline = sr.ReadLine()
                Example(J + 1, i) = aline
            Loop

            ' The line count becomes the library's last row; an empty file gives 0.
            Examplen(J + 1) = i

            sr.Close()
            sr.Dispose()

        Next J

        My.Computer.FileSystem.DeleteFile("C:\gartetec\tmp.tmp")

        ' TxK(4) holds four-character items, each followed by one separator character, so Step 5
        ' with length 4 splits it. For example, ABCD/EFGH appends ABCD and EFGH after the file
        ' rows. ReadTxk runs first when TxK(4) has at most one character.
        If Len(TxK(4)) <= 1 Then
            ReadTxk()

        End If
        i = Examplen(4)
        For J = 1 To Len(TxK(4)) Step 5
            i = i + 1
            Example(4, i) = Mid(TxK(4), J, 4)
        Next J
        Examplen(4) = i


        If Len(TxK(3)) <= 1 Then
            ReadTxk()
        End If
        i = Examplen(3)
        ' Same as above for TxK(3), using three-character items and Step 4, appended to library 3.
        For J = 1 To Len(TxK(3)) Step 4
            i = i + 1
            Example(3, i) = Mid(TxK(3), J, 3)
        Next J
        Examplen(3) = i

        ' Library 5 gets every row of library 1 appended, and library 7 every row of library 2,
        ' after their own file rows.
        i = Examplen(5)
        For J = 1 To Examplen(1)
            i = i + 1
            Example(5, i) = Example(1, J)
        Next J
        Examplen(5) = i

        i = Examplen(7)
        For J = 1 To Examplen(2)
            i = i + 1
            Example(7, i) = Example(2, J)
        Next J
        Examplen(7) = i
    End Sub


    ''' <summary>
    ''' One mark per character, from the rhyme table of the system in Opt (精23韵 while Opt is
    ''' empty): ○ found only in 平 groups, ● only in 仄 groups, ⊙ in both with a 平 group listed
    ''' first, ◎ in both with a 仄 group first, ？ for a Chinese character the table lacks. Any
    ''' other character is kept, so a poem's pattern keeps its lines and punctuation.
    ''' </summary>
    Public Function T2PZ(ByVal text As String) As String
        Dim tbl() As String, sep As String, i, n, di As Integer
        Dim c As String, ping, ze As Boolean, first As String
        Select Case Opt
            Case "民国18韵" : tbl = Yun18 : sep = "】"
            Case "新14韵" : tbl = Yun14 : sep = "】"
            Case "平水韵" : tbl = YunPS : sep = "*/"
            Case "词林正韵" : tbl = YunCLzy : sep = "\"
            Case Else : tbl = Yun21 : sep = "*"
        End Select
        Dim sb As New System.Text.StringBuilder()
        For i = 1 To Len(text)
            c = Mid(text, i, 1)
            ' Only characters from U+3400 to U+9FFF are looked up. All others, such as line
            ' breaks, punctuation and the marks themselves, pass through unchanged.
            If AscW(c) < &H3400 Or AscW(c) > &H9FFF Then
                sb.Append(c)
                Continue For
            End If
            ping = False : ze = False : first = ""
            If tbl IsNot Nothing Then
                ' Index 0 of each table is skipped, and the search starts after the separator so
                ' headers never match. A character found first in a 平 group and later in a 仄 group
                ' ends with ping and ze both set and first set to ⊙.
                For n = 1 To UBound(tbl)
                    di = InStr(tbl(n), sep)
                    If di > 0 AndAlso InStr(di + Len(sep), tbl(n), c) > 0 Then
                        If InStr(Mid(tbl(n), 1, di - 1), "平") > 0 Then ping = True Else ze = True
                        ' first is fixed at the first matching group, when ping reflects that
                        ' group alone.
                        If first = "" Then first = IIf(ping, "⊙", "◎")
                    End If
                Next n
            End If
            If ping And ze Then
                sb.Append(first)
            ElseIf ping Then
                sb.Append("○")
            ElseIf ze Then
                sb.Append("●")
            Else
                sb.Append("？")
            End If
        Next i
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' For single characters, the result is true when either one can take both tones, or when one
    ''' is ○ and the other ●; ○ against ○ gives false. Longer inputs produce multi-mark strings that
    ''' match none of the tests, so they give false.
    ''' </summary>
    Public Function Check_DL_PZ(tmp1 As String, tmp2 As String) As Boolean
        Dim tmpPZ As String, tmpPZ2 As String
        Check_DL_PZ = False
        tmpPZ = T2PZ(tmp1)
        tmpPZ2 = T2PZ(tmp2)
        If tmpPZ = "◎" Or tmpPZ = "⊙" Then Check_DL_PZ = True  '不论选择哪种韵脚，红调必须用
        If tmpPZ2 = "◎" Or tmpPZ2 = "⊙" Then Check_DL_PZ = True
        If tmpPZ = "●" And tmpPZ2 = "○" Then Check_DL_PZ = True
        If tmpPZ = "○" And tmpPZ2 = "●" Then Check_DL_PZ = True

    End Function

    ''' <summary>
    ''' tmp1 is a pattern and tmp2 a set of marks; they must have equal length. A position passes
    ''' when the marks are equal, when either is ◎ or ⊙, or when tmp1 has △ against ○ or ▲ against
    ''' ●. For example, ○△● against ○○● builds 111 and gives true, while ○●● against ○○● builds 101
    ''' and gives false. Two empty strings pass.
    ''' </summary>
    Public Function Check_PZ(tmp1 As String, tmp2 As String) As Boolean
        Dim pz1 As String, pz2 As String, lastpz As String, n As Integer, ik As String
        Check_PZ = False

        If Len(tmp1) = Len(tmp2) Then
            lastpz = ""
            For n = 1 To Len(tmp1)
                ik = "0"
                pz1 = Mid(tmp1, n, 1) : pz2 = Mid(tmp2, n, 1)
                If pz1 = pz2 Then ik = "1"
                If pz1 = "◎" Or pz1 = "⊙" Then ik = "1"      '不论选择哪种韵脚，红调必须用
                If pz2 = "◎" Then ik = "1"
                If pz2 = "⊙" Then ik = "1"
                If pz1 = "△" And pz2 = "○" Then ik = "1"
                If pz1 = "▲" And pz2 = "●" Then ik = "1"
                lastpz = lastpz + ik
            Next n
            If InStr(lastpz, "0") <= 0 Then   '不含未通过
                Check_PZ = True
            End If

        End If

    End Function
    ''' <summary>
    ''' Suggests three-character endings for the current line from library 14: one random pick per
    ''' rhyme character, with the character having the most matches listed first.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs)
        Dim J As Integer
        Dim QZ As Integer, sign As String
        Dim i As Integer, tmp1 As String, tmp2 As String, str2 As String
        Dim tmp(300000) As String, dl2(30000) As String
        Dim sarray3(400, 4000) As String, sarray5(2, 4000) As Integer
        Dim N1 As Integer, M1 As Integer, L1 As Integer, str33 As String, M As Integer

        Dim i2 As Integer, i3 As Integer, tmp3 As String
        Dim tmp4 As String, tmp5 As String
        If Examplen(8) = 0 Then  '第0行置空不用
            ReadLIB()
        End If

        ' Button9Click fills Label20. When it is empty, the built-in character list is used
        ' instead.
        sign = Trim(Label20.Text)
        If sign = "" Then
            sign = "东同童僮铜桐峒筒瞳中衷忠盅虫冲终忡崇嵩菘戎绒弓充隆窿空公功工攻蒙朦瞢"
        End If

        If Len(TextBox10.Text) < 3 Then
            Exit Sub
        End If
        ' Only the last three marks of the line pattern are compared, to match the three-character
        ' entries.
        str2 = Mid(TextBox10.Text, Len(TextBox10.Text) - 2)


        QZ = 14
        tmp2 = ""
        N1 = 0
        For J = 1 To Examplen(QZ)
            tmp1 = Example(QZ, J)
            ' An entry is kept when its third character is in the rhyme set; tmp stores the kept
            ' entries from index 1.
            If InStr(sign, Mid(tmp1, 3, 1)) >= 1 Then
                N1 = N1 + 1
                tmp(N1) = tmp1

            End If
        Next J

        k = 0
        For J = 1 To N1
            tmp1 = tmp(J)
            tmp3 = T2PZ(tmp1)

            If Check_PZ(str2, tmp3) Then
                k = k + 1
                dl2(k) = tmp1
            End If

        Next J

        TextBox17.Text = ""
        For i = 1 To Len(sign)
            M1 = 0
            tmp4 = Mid(sign, i, 1)


            For J = 1 To k
                tmp5 = dl2(J)
                If Mid(tmp5, Len(tmp5), 1) = tmp4 Then
                    M1 = M1 + 1
                    sarray3(i, M1) = dl2(J)
                End If
            Next J
            ' Column 0 holds the count, stored as text with Str and read back with Val; the
            ' matching entries fill columns from 1.
            sarray3(i, 0) = Str(M1)

        Next i

        ' Row 1 of sarray5 holds the index into sign and row 2 the count. L1 starts at zero
        ' because it is an uninitialized local Integer.
        N1 = 0
        For i = 1 To Len(sign)
            M1 = Val(sarray3(i, 0))
            If M1 > 0 Then
                L1 = L1 + 1
                sarray5(1, L1) = i
                sarray5(2, L1) = M1

            End If
        Next i

        ' An exchange sort on the count, which puts the largest count first.
        For J = 1 To L1 - 1  ''增加按字词数排序 
            For i = J + 1 To L1
                If sarray5(2, i) > sarray5(2, J) Then
                    i2 = sarray5(2, J)
                    i3 = sarray5(1, J)
                    sarray5(2, J) = sarray5(2, i)
                    sarray5(1, J) = sarray5(1, i)
                    sarray5(2, i) = i2
                    sarray5(1, i) = i3
                End If
            Next i
        Next J

        For i = 1 To L1
            M = Val(sarray3(sarray5(1, i), 0))

            ' Characters with exactly one fitting ending are left out. The others each add one
            ' entry chosen with Rnd, followed by a blank line.
            If M > 1 Then
                str33 = sarray3(sarray5(1, i), CInt(0.5 + Rnd() * M))
                tmp2 = tmp2 + str33 + vbCrLf + vbCrLf
            End If
        Next i

        TextBox17.Text = tmp2
    End Sub

    ''' <summary>
    ''' Mirrors the line pattern to TextBox15. When the pattern has at least three marks and ends in
    ''' △ or ▲, its last three marks go to TextBox18.
    ''' </summary>
    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs)
        Dim ik2 As Integer, str2 As String, S As String

        str2 = TextBox10.Text
        TextBox15.Text = TextBox10.Text
        If str2 = "" Then
            Exit Sub
        End If
        If Len(str2) < 3  Then
            Exit Sub
        End If

        ik2 = Len(str2)

        S = Mid(str2, ik2, 1)
        If S = "△" Or S = "▲" Then
            TextBox18.Text = Mid(TextBox10.Text, Len(TextBox10.Text) - 2)
        Else

        End If
    End Sub


    ''' <summary>
    ''' The refresh needs GroupBox8 visible and T1_change2 already set before the call. When
    ''' T1_change2 is false, the call only sets it, and the refresh waits for the next call.
    ''' </summary>
    Private Sub Button20Click()
        Dim str2 As String

        If Examplen(8) = 0 Then  ' 第0行置空不用
            ReadLIB()
        End If


        If GroupBox8.Visible And T1_change2 = True Then '第2行 Click 2018-6-6
            str2 = TextBox10.Text
            TextBox15.Text = TextBox10.Text

            If str2 <> "" Then

                ShowT14T16()    ''调用相关过程 显示 T14 T16
                ShowSingleEXP()
            End If

        End If
        T1_change2 = True

    End Sub


    ''' <summary>
    ''' 诗 or 词: Opd takes the checked radio button's type, and Lst1 and ComboBox1 take that type's
    ''' forms from Gelv.dbf (type*name*pattern, the pattern's lines joined by /).
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        ' Unchecking a button also raises CheckedChanged, so only the newly checked button
        ' rebuilds the list.
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        Dim L() As String = ReadDbfLines("Gelv.dbf")
        Dim f() As String, n As Integer = 0
        Opd = CType(sender, RadioButton).Text
        ComboBox1.Items.Clear()
        ' Reading starts at index 1. Only lines with exactly three *-separated fields and a type
        ' equal to the checked button's text are kept, and ComboBox1 items and Lst1 columns grow
        ' together so their indexes match.
        For i As Integer = 1 To UBound(L)
            f = Split(L(i), "*")
            If UBound(f) = 2 AndAlso f(0) = Opd Then
                Lst1(0, n) = f(1)
                Lst1(1, n) = Replace(f(2), "/", vbCrLf)
                ComboBox1.Items.Add(f(1))
                n += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' The chosen form's pattern goes to RichTextBox2 and its lines to Sgz (Sgz(1) the first, as
    ''' Txt1POSLine counts); Oppz is cleared so that the save header names the form.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        Dim L() As String = Split(Lst1(1, ComboBox1.SelectedIndex), vbCrLf)
        RichTextBox2.Text = Lst1(1, ComboBox1.SelectedIndex)
        ' A four-line pattern fills Sgz(1) to Sgz(4) and empties every later slot, so no lines
        ' from an earlier form remain.
        For i As Integer = 1 To UBound(Sgz)
            Sgz(i) = If(i <= L.Length, L(i - 1), "")
        Next
        Oppz = ""
    End Sub

    ''' <summary>
    ''' On every change and caret move of the editor: Txt1 takes its lines (Txt1(0) the first),
    ''' Txt1POSLine the caret's line (1 for the first) and TextBox10 that line's pattern. A change
    ''' of the text sets T1_change2 and shows the buttons for characters with two readings.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
        ' Removing carriage returns makes CRLF and bare LF split lines the same way.
        Dim t As String = Replace(TextBox1.Text, vbCr, "")
        Dim L() As String = Split(t, vbLf)
        For i As Integer = 0 To UBound(Txt1)
            Txt1(i) = If(i <= UBound(L), L(i), "")
        Next
        Dim before As String = Mid(TextBox1.Text, 1, TextBox1.SelectionStart)
        Txt1POSLine = Len(before) - Len(Replace(before, vbLf, "")) + 1
        Dim P() As String = Split(Replace(RichTextBox2.Text, vbCr, ""), vbLf)
        ' A caret line beyond the pattern's last line leaves TextBox10 empty.
        TextBox10.Text = If(Txt1POSLine <= P.Length, P(Txt1POSLine - 1), "")
        If TextBox1.Text <> Txt1_old Then
            Txt1_old = TextBox1.Text
            T1_change2 = True
            ShowPZwords()
        End If
    End Sub

    Private Sub ShowT14T16()

        If ComboBox1.SelectedIndex <> -1 Then
            If RadioButton1.Checked And InStr(Lst1(0, ComboBox1.SelectedIndex), "律") >= 1 Then
                Select Case Txt1POSLine
                    Case 2, 3
                        TextBox14.Text = Sgz(2)
                        Label18.Text = "【颔联】"
                        Label24.Text = "必须对仗"
                        Label22.Text = "按联"
                    Case 5, 6
                        TextBox14.Text = Sgz(5)
                        Label18.Text = "【颈联】"
                        Label24.Text = "必须对仗"
                        Label22.Text = "按联"
                    Case Else
                        Label18.Text = ""
                        Label24.Text = ""
                        Label22.Text = "按行"
                End Select


            Else
                Label18.Text = ""
                Label24.Text = ""
                Label22.Text = "按行"
            End If
        End If


        
    End Sub

    ''' <summary>
    ''' Runs only for non-empty text with CheckBox2 checked. DzcAll is loaded when its (60, 1) slot
    ''' is empty, Label23 shows at most 88 characters of the lookup for the first character, and
    ''' Button20Click then refreshes.
    ''' </summary>
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs)
        Dim tmp As String

        If Trim(TextBox13.Text) = "" Then
            Exit Sub
        End If

        If CheckBox2.Checked = True Then
            '2018-6-7 该代码内容转移至第2行时执行
            '2018-6-7 CheckBox2.Checked = True 保证第5行TextBox13有语句后才设置
            RadioButton4.Checked = False
            If DzcAll(60, 1) = "" Then
                readDzcall()
            End If
            '关联显示 T11 
            tmp = BK_w2w_dz(Mid(TextBox13.Text, 1, 1))

            Label23.Text = Mid(tmp, 1, 88)

            Button20Click()

            If Label22.Text = "按联" Then
            End If

        End If

    End Sub

End Class
