''' <summary>The rhyme tables, the rhyme-system choice and the tone marks (T2PZ and its checks).</summary>
Public Class RhymeTests
    <Fact>
    Public Sub LookupShowsGroupPartnerAndSystemInEachSystem()
        Using f = OpenForm()
            Dim expected = New Dictionary(Of String, String) From {
                {"精23韵", "【阴平东】"}, {"新14韵", "【十一庚阴平】"}, {"民国18韵", "【十八东平声】"},
                {"平水韵", "上平一东"}, {"词林正韵", "一部平声"}}
            For Each kv In expected
                ' For each rhyme system, Label6 shows its name, Label7 shows the group of 东, and
                ' TextBox4 lists the group.
                f.ComboBox4.SelectedItem = kv.Key
                f.TextBox5.Text = "东"
                Assert.Equal(kv.Key, f.Label6.Text)
                Assert.Equal(kv.Value, f.Label7.Text)
                Assert.Contains("东", f.TextBox4.Text)
                ' The box is cleared because setting the same text again raises no TextChanged,
                ' and then the next system would not be looked up.
                f.TextBox5.Text = ""
            Next
            f.ComboBox4.SelectedItem = "精23韵"
            f.TextBox5.Text = "东"
            Assert.StartsWith("【阳平东】", f.TextBox8.Text)
            f.TextBox5.Text = "看"
            ' A two-reading character gets a '+' in the group label.
            Assert.Contains("+", f.Label7.Text)
            f.ComboBox4.SelectedItem = "平水韵"
            f.TextBox5.Text = ""
            ' Clearing first makes the lookup run again under 平水韵. Label20 then lists both groups,
            ' 寒 and 汉.
            f.TextBox5.Text = "看"
            Assert.Contains("寒", f.Label20.Text)
            Assert.Contains("汉", f.Label20.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownCharacterLeavesBoxesEmptyAndTwoCharactersDoNothing()
        Using f = OpenForm()
            f.TextBox5.Text = "东"
            ' A two-character entry is ignored, so TextBox4 keeps the list for 东. An unknown
            ' character empties both boxes.
            f.TextBox5.Text = "东西"
            Assert.Contains("东", f.TextBox4.Text)
            f.TextBox5.Text = "龘"
            Assert.Equal("", f.TextBox4.Text)
            Assert.Equal("", f.TextBox8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewFourteenFindsThePartnerOfItsLastGroup()
        Using f = OpenForm()
            f.ComboBox4.SelectedItem = "新14韵"
            f.TextBox5.Text = "古"
            Assert.Equal("【十四姑上声】", f.Label7.Text)
            Assert.Contains("【十四姑去声】", f.TextBox8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MarksFollowTheChosenSystem()
        Using f = OpenForm()
            ' The default system marks 白国竹 as level tones, while 平水韵 marks the same three
            ' characters as oblique tones.
            Assert.Equal("○○○", f.T2PZ("白国竹"))
            Assert.Equal("●●", f.T2PZ("你略"))
            f.ComboBox4.SelectedItem = "平水韵"
            Assert.Equal("●●●", f.T2PZ("白国竹"))
            ClickOn(f.Button36)
            ' Button36 then Button78 must list 花 with a level mark under 平水韵.
            ClickOn(f.Button78)
            Assert.StartsWith("花○", f.TextBox31.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PatternFromThePoemFlipAndAnswerCouplet()
        Using f = OpenForm()
            f.TextBox1.Text = "白日依山尽，" & vbCrLf & "黄河入海流。"
            ' Button17 derives the marks from the poem and keeps its punctuation. Line breaks are
            ' normalised before comparing.
            ClickOn(f.Button17)
            Assert.Equal("○●○○●，" & vbCrLf & "○○●●○。", f.RichTextBox2.Text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
            ' Button16 flips each mark, and Button65 shows GroupBox9 with the flipped line.
            ClickOn(f.Button16)
            Assert.StartsWith("●○●●○，", f.RichTextBox2.Text)
            ClickOn(f.Button65)
            Assert.True(f.GroupBox9.Visible)
            Assert.Contains("●○●●○", f.RichTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub T2PZGivesFourMarksQuestionMarkAndKeepsOtherCharacters()
        Using f = OpenForm()
            SetField(f, "Opt", "")
            ' The tiny table lists 东 only under a level entry and 动 only under an oblique one. 中
            ' appears first under a level entry and 重 first under an oblique one, which gives ⊙
            ' and ◎. 猫 is absent and gets ？, and punctuation, line breaks and Latin letters pass
            ' through unchanged.
            SetField(f, "Yun21", New String() {"", "【阴平东】dōng*东中", "【去声东】dòng*动中重", "【阳平虫】chóng*重"})
            Assert.Equal("○●⊙◎？，" & vbCrLf & "a", f.T2PZ("东动中重猫，" & vbCrLf & "a"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckPZAcceptsRhymeAndOpenMarksAndRefusesLengthMismatch()
        Using f = OpenForm()
            ' △ accepts ○ and ◎ accepts ●. A shorter pattern fails, and so does ○ against ●.
            Assert.True(f.Check_PZ("△●◎", "○●●"))
            Assert.False(f.Check_PZ("○●", "○●●"))
            Assert.False(f.Check_PZ("○●○", "○○○"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckDLPZPassesOppositeOrTwoReadingCharacters()
        Using f = OpenForm()
            ' Opposite tones pass and equal tones fail. A two-reading character such as 看 passes
            ' even against a level tone.
            Assert.True(f.Check_DL_PZ("东", "动"))
            Assert.False(f.Check_DL_PZ("东", "红"))
            Assert.True(f.Check_DL_PZ("看", "红"))
        End Using
    End Sub
End Class
