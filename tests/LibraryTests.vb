''' <summary>The example libraries: current-line examples, couplet examples and generated quatrains.</summary>
Public Class LibraryTests
    Private Shared Function Lines(ByVal t As String) As String()
        ' Both CRLF and LF are split, and empty entries are dropped, so blank spacer lines are not
        ' counted as results.
        Return t.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub CurrentLineExamplesFitThePatternAndRhymeAndKey()
        Using f = OpenForm()
            f.ComboBox1.SelectedIndex = 0
            f.TextBox1.Text = "白日依山尽" & vbCrLf & "黄河入海流"
            ' Index 8 puts the caret on the second line. OnKeyUp updates the current line, so the
            ' example search uses that line's pattern ○○●●△.
            f.TextBox1.SelectionStart = 8
            Raise(f.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.Right))
            ClickOn(f.Button20)
            f.CheckBox1.Checked = True
            ' TextBox12 sets the rhyme character. Label20 then lists the group's members, and each
            ' example must end in one of them and fit the pattern.
            f.TextBox12.Text = "流"
            Assert.Equal("韵部：【阳平侯】", f.Label19.Text)
            Dim found = Lines(f.TextBox11.Text)
            Assert.NotEmpty(found)
            For Each l In found
                Assert.Equal(5, l.Length)
                Assert.Contains(l.Substring(4), f.Label20.Text)
                Assert.True(f.Check_PZ("○○●●△", f.T2PZ(l)))
            Next
            ' CheckBox2 requires a key character. Without one, the box shows a prompt; with 山,
            ' every example must contain it.
            f.CheckBox2.Checked = True
            Assert.Contains("您得给个字", f.TextBox11.Text)
            f.TextBox13.Text = "山"
            Assert.All(Lines(f.TextBox11.Text), Sub(l) Assert.Contains("山", l))
            ' A two-reading rhyme character is refused with a message instead of a lookup.
            f.TextBox12.Text = "看"
            Assert.Equal("选到多音字了，换吧！", f.Label19.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CoupletsAndEndingsForThePatternAndRhyme()
        Using f = OpenForm()
            f.ComboBox1.SelectedIndex = 0
            f.TextBox5.Text = "流"
            ' _TextBox14 holds the first-line pattern for Button31. The second line of the first
            ' couplet must end in a character of the rhyme group.
            CType(GetField(f, "_TextBox14"), TextBox).Text = "◎●○○●"
            f.TextBox12.Text = "流"
            f.CheckBox2.Checked = False
            ClickOn(f.Button31)
            Dim pairs = Lines(f.TextBox11.Text)
            Assert.NotEmpty(pairs)
            Assert.Contains(pairs(1).Substring(4), f.Label20.Text)
            Dim all = f.TextBox11.Text
            ' With CheckBox2 off, the key character is ignored, so a second search gives exactly
            ' the same text.
            f.TextBox13.Text = "山"
            ClickOn(f.Button31)
            Assert.Equal(all, f.TextBox11.Text)
            f.TextBox10.Text = "○○●●△"
            ' Button34 lists endings for the pattern in TextBox10. From index 2 on, each entry
            ' must be found in the group list.
            ClickOn(f.Button34)
            Dim ends = Lines(f.TextBox17.Text)
            Assert.NotEmpty(ends)
            Assert.All(ends, Sub(l) Assert.Contains(l.Substring(2), f.Label20.Text))
            ' A seven-character couplet whose required character first stands in the last places of its second line.
            Dim ex = CType(GetField(f, "Example"), String(,))
            Dim n = CType(GetField(f, "Examplen"), Integer())
            ' This picks a 14-character entry of row 9 whose 13th character does not occur at
            ' positions 1 to 12, since InStr returns the first occurrence. The all-◎ pattern
            ' accepts any tones, so the couplet must come back split into two lines of 7.
            Dim c = Enumerable.Range(1, n(9)).Select(Function(i) ex(9, i)).First(Function(z) Len(z) = 14 AndAlso InStr(z, Mid(z, 13, 1)) = 13)
            f.TextBox5.Text = Mid(c, 14, 1)
            CType(GetField(f, "_TextBox14"), TextBox).Text = "◎◎◎◎◎◎◎"
            f.TextBox12.Text = Mid(c, 14, 1)
            f.CheckBox2.Checked = True
            f.TextBox13.Text = Mid(c, 13, 1)
            ClickOn(f.Button31)
            Assert.Contains(Mid(c, 1, 7) & vbCrLf & Mid(c, 8, 7), f.TextBox11.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CoupletExamplesByCharacterPosition()
        Using f = OpenForm()
            ' Button58 opens the lookup by character position. Typing 流 into TextBox21 must name a
            ' group containing 侯.
            ClickOn(f.Button58)
            f.TextBox21.Text = "流"
            Assert.Contains("侯", f.Label26.Text)
            f.TextBox20.Text = "山"
            f.CheckBox3.Checked = True
            ClickOn(f.Button41)
            Assert.Contains("山", f.TextBox22.Text)
            ClickOn(f.Button32)
            Assert.Contains("←--→", f.TextBox22.Text)
            ' A click just past the point of character index 9 must copy the characters at 8 and 9
            ' into TextBox36. A click at the top-left corner must copy the first two.
            Dim atEnd = f.TextBox22.GetPositionFromCharIndex(9)
            Raise(f.TextBox22, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, atEnd.X + 2, atEnd.Y + 2, 0))
            Assert.Equal(f.TextBox22.Text.Substring(8, 2), f.TextBox36.Text)
            f.TextBox22.SelectionStart = 1
            Raise(f.TextBox22, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.Equal(f.TextBox22.Text.Substring(0, 2), f.TextBox36.Text)
            ClickOn(f.Button35)
            Assert.Contains("山", f.TextBox22.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuatrainsNeedAPingGroupAndThenFillFourBoxes()
        Using f = OpenForm()
            ' Button49 refuses to generate both with no rhyme character and with 动. It only runs
            ' once TextBox5 holds a character of a ping group such as 东.
            ClickOn(f.Button46)
            ClickOn(f.Button49)
            Assert.Equal("必须先在模块[韵与韵尾]中指定韵。绝句，一定是平韵！", f.TextBox28.Text)
            f.TextBox5.Text = "动"
            ClickOn(f.Button49)
            Assert.Equal("必须先在模块[韵与韵尾]中指定韵。绝句，一定是平韵！", f.TextBox28.Text)
            f.TextBox5.Text = "东"
            ClickOn(f.Button49)
            Dim poem = Lines(f.TextBox27.Text)
            Assert.Equal(4, poem.Length)
            Assert.All(poem, Sub(l) Assert.Equal(5, l.Length))
            ' Double-clicking the result loads it into the editor and selects form index 3.
            DoubleClickOn(f.TextBox30)
            Assert.Equal(3, f.ComboBox1.SelectedIndex)
            Assert.Equal(f.TextBox30.Text, f.TextBox1.Text)
            ' Tails that all repeat the poem: first the only 11 tail, then the only 12 tail. The
            ' generator gives up after its rounds and shows the two couplets it has.
            Dim ex = CType(GetField(f, "Example"), String(,))
            Dim n = CType(GetField(f, "Examplen"), Integer())
            ' Each round fills rows 12, 16 and 17 with one entry. It adds a new row-13 entry built
            ' from the tail characters and lengthens the first row-13 entry.
            For Each tails In New String()() {New String() {"甲乙丙丁戊东"}, New String() {"甲乙丙丁戊东", "一二三四五空", "七八九十百松"}}
                n(11) = tails.Length : n(12) = 1 : n(16) = 1 : n(17) = 1
                ex(12, 1) = "子丑寅卯辰中" : ex(16, 1) = "天地玄黄" : ex(17, 1) = "宇宙洪荒"
                ' Raising n(13) before writing makes the second round add an entry instead of
                ' overwriting the first one.
                n(13) += 1 : ex(13, n(13)) = "宙寅荒中"
                For i = 1 To tails.Length
                    ex(11, i) = tails(i - 1)
                    ex(13, n(13)) &= "地" & tails(i - 1)(2) & "黄" & tails(i - 1)(5) & "宙" & tails(i - 1)(5)
                    ex(13, 1) &= "宇" & tails(i - 1)(3)
                Next
                ClickOn(f.Button49)
                ' The closing couplet joins the halves of the row-17 entry 宇宙洪荒 with the halves of
                ' the row-12 entry: 宇宙 + 子丑寅 and 洪荒 + 卯辰中.
                Assert.EndsWith(vbNewLine & vbNewLine & "宇宙子丑寅" & vbNewLine & "洪荒卯辰中", f.TextBox27.Text)
                Assert.StartsWith(vbNewLine, f.TextBox30.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ReadLIBAppendsWordsAndSingleLinesToTheLyricLibraries()
        Using f = OpenForm()
            CallMember(f, "ReadLIB")
            Dim ex = CType(GetField(f, "Example"), String(,))
            Dim n = CType(GetField(f, "Examplen"), Integer())
            Dim txk = CType(GetField(f, "TxK"), String())
            ' ReadLIB appends entries, so the appended block of row 4 begins Len(TxK(4)) \ 5
            ' entries before the end and starts with the first 4 characters of TxK(4). For a
            ' length of 50, that is 10 entries starting at n(4) - 9. Row 3 works the same way with
            ' steps of 4.
            Assert.Equal(Mid(txk(4), 1, 4), ex(4, n(4) - Len(txk(4)) \ 5 + 1))
            Assert.Equal(Mid(txk(3), 1, 3), ex(3, n(3) - Len(txk(3)) \ 4 + 1))
            ' Row 5 must end with row 1's last entry, and row 7 must end with all n(2) entries of
            ' row 2.
            Assert.Equal(ex(1, n(1)), ex(5, n(5)))
            Assert.Equal(ex(2, 1), ex(7, n(7) - n(2) + 1))
        End Using
    End Sub
End Class
