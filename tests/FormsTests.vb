Imports System.IO

''' <summary>Forms and the editor: 诗/词, the form list, the pattern box, two-reading buttons, saving.</summary>
Public Class FormsTests
    <Fact>
    Public Sub ChoosingTypeAndFormShowsThePattern()
        Using f = OpenForm()
            ' Index 0 is the five-character quatrain. The pattern is compared with CR removed, so
            ' the RichTextBox line-break style does not matter.
            f.ComboBox1.SelectedIndex = 0
            Assert.Equal("◎●○○●" & vbLf & "○○●●△" & vbLf & "⊙○○●●" & vbLf & "◎●●○△", f.RichTextBox2.Text.Replace(vbCr, ""))
            ' RadioButton2 switches Opd to "词" and reloads ComboBox1 with lyric forms. The pattern
            ' box then follows the chosen form.
            f.RadioButton2.Checked = True
            Assert.Equal("词", GetField(f, "Opd"))
            Assert.Contains("浣溪沙", f.ComboBox1.Items.Cast(Of String)())
            f.ComboBox1.SelectedItem = "长相思"
            Assert.StartsWith("⊙○△", f.RichTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TwoReadingCharactersGetButtonsWithTheirHelpAndClearingHidesThem()
        Using f = OpenForm()
            f.TextBox1.Text = "看山"
            ' But holds the buttons for two-reading characters. 看 gets the first button, whose
            ' tooltip carries its reading, while 山 gets none, so the second button stays hidden.
            Dim but = CType(GetField(f, "But"), Button())
            Assert.True(but(0).Visible)
            Assert.Equal("看", but(0).Text)
            Assert.Contains("kàn", f.ToolTip1.GetToolTip(but(0)))
            Assert.False(but(1).Visible)
            ' An array of empty entries replaces hlp1, so no help text is found. The tooltip falls
            ' back to "本字暂缺".
            SetField(f, "hlp1", New String(1000) {})
            f.TextBox1.Text = "重山"
            Assert.Equal("本字暂缺", f.ToolTip1.GetToolTip(but(0)))
            ' Button10 clears the editor and must hide the buttons too.
            ClickOn(f.Button10)
            Assert.False(but(0).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CaretLineShowsItsPatternAndLushiCoupletLinesPickTheirPattern()
        Using f = OpenForm()
            f.ComboBox1.SelectedItem = "五言律诗·仄起首句不入韵"
            f.TextBox1.Text = "白日依山尽" & vbCrLf & "黄河入海流" & vbCrLf & "欲穷千里目" & vbCrLf & "更上一层楼"
            ' Index 19 is the end of the third line: 5 characters plus CRLF, then 5 more plus CRLF
            ' gives 14, and 14 + 5 = 19. Setting the caret by code raises no key event, so OnKeyUp
            ' is raised by hand to update Txt1POSLine.
            f.TextBox1.SelectionStart = 19
            Raise(f.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.Right))
            Assert.Equal(3, GetField(f, "Txt1POSLine"))
            ' Index 8 lies inside the second line, which starts at 7.
            f.TextBox1.SelectionStart = 8
            Raise(f.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.Right))
            Assert.Equal(2, GetField(f, "Txt1POSLine"))
            Assert.Equal("○○●●△", f.TextBox10.Text)
            ' On the second line, the answering line of a couplet, ShowT14T16 copies that line's
            ' pattern into _TextBox14 and labels the mode "按联". On the first line it shows "按行".
            CallMember(f, "ShowT14T16")
            Assert.Equal("○○●●△", CType(GetField(f, "_TextBox14"), TextBox).Text)
            Assert.Equal("按联", f.Label22.Text)
            f.TextBox1.SelectionStart = 0
            Raise(f.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.Left))
            CallMember(f, "ShowT14T16")
            Assert.Equal("按行", f.Label22.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAppendsThePoemWithAHeaderNamingFormOrCustomPattern()
        Dim path = "C:/gartetec/个人作品.txt"
        ' The file is deleted first, so the separator count covers only the three saves below.
        If File.Exists(path) Then File.Delete(path)
        Using f = OpenForm()
            f.TextBox1.Text = "白日依山尽"
            ' The three saves cover no form (index -1), form 0, and a pattern taken from the poem
            ' by Button17, which the header names "[自定格律]".
            f.ComboBox1.SelectedIndex = -1
            ClickOn(f.Button40)
            f.ComboBox1.SelectedIndex = 0
            ClickOn(f.Button40)
            ClickOn(f.Button17)
            ClickOn(f.Button40)
        End Using
        Dim saved = File.ReadAllText(path).Replace(vbCr, "")
        ' Splitting on the separator gives one more piece than there are separators.
        Assert.Equal(3, saved.Split(New String() {"*************************"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("(精23韵)" & vbLf & "白日依山尽", saved)
        Assert.Contains("(精23韵)[五言绝句·仄起首句不入韵]", saved)
        Assert.Contains("(精23韵)[自定格律]", saved)
        Assert.Contains("【诗】", saved)
    End Sub
End Class
