''' <summary>Character classes, line segmentation and the antithesis helper (对仗).</summary>
Public Class AntithesisTests
    <Fact>
    Public Sub HelperSegmentsOffersCounterpartsAndBuildsTheAnsweringLine()
        Using f = OpenForm()
            ' After Button12 and RadioButton8 are set, GroupBox14 must be visible and TextBox6
            ' must already hold the sample line, without any typing.
            ClickOn(f.Button12)
            f.RadioButton8.Checked = True
            Assert.True(f.GroupBox14.Visible, "GroupBox14")
            Assert.Equal("白日依山尽黄河入海流", f.TextBox6.Text)
            ' TextBox37 lists the units separated by '*'. Joining them must rebuild the line, so
            ' segmentation may not drop or repeat a character.
            Dim units = f.TextBox37.Text.Split("*"c)
            Assert.Equal("白日依山尽黄河入海流", String.Join("", units))
            ' Label29 starts with the current unit and its tone marks in brackets. The first unit
            ' is shown at once, before any click.
            Assert.StartsWith("【" & units(0) & f.T2PZ(units(0)) & "】", f.Label29.Text)
            For Each row In f.TextBox38.Text.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                ' Each candidate row holds its counterpart at character 2. Check_DL_PZ must pass
                ' it against the second character of the first unit, either by opposite tone or
                ' because one of the two has two readings.
                Assert.True(f.Check_DL_PZ(Mid(row, 2, 1), Mid(units(0), 2, 1)), row)
            Next
            ' The trailing '*' leaves an empty last element, so units.Length - 1 equals the number
            ' of real units and the loop clicks once per unit.
            For u = 1 To units.Length - 1
                Raise(f.TextBox38, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Next
            Assert.Equal("再点就重新对了！", f.Label29.Text)
            DoubleClickOn(f.TextBox39)
            Assert.StartsWith("白日依山尽黄河入海流" & vbCrLf, f.TextBox1.Text)
            Assert.False(f.GroupBox14.Visible)
            ' A click after the finished message starts over at the first unit.
            Raise(f.TextBox38, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.StartsWith("【" & units(0), f.Label29.Text)
            ' Units without counterparts (龘 is in no class) leave the candidate box empty.
            f.TextBox6.Text = "龘白日龘"
            ' Button121 segments again. The unknown character stays a unit of its own on each side
            ' of 白日.
            ClickOn(f.Button121)
            Assert.Equal("龘*白日*龘*", f.TextBox37.Text)
            Assert.Equal("", f.TextBox38.Text)
            ' Clicks step through the units: 白日 fills the candidate box, then the closing 龘
            ' empties it again.
            Raise(f.TextBox38, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.NotEqual("", f.TextBox38.Text)
            Raise(f.TextBox38, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.Equal("", f.TextBox38.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClassButtonsListTheirClassesWithMarks()
        Using f = OpenForm()
            Dim dz = CType(GetField(f, "DzcAll"), String(,))
            ' Each class button must write an entry that opens with one character, one tone mark
            ' and two spaces.
            For Each b In New Button() {f.Button54, f.Button57, f.Button59, f.Button87, f.Button123}
                ' The box is cleared first, so the anchored pattern sees only this button's
                ' output.
                f.TextBox31.Text = ""
                ClickOn(b)
                Assert.Matches("^\S[○●◎⊙]  ", f.TextBox31.Text)
            Next
            ClickOn(f.Button76)
            Assert.Contains("霓裳", f.TextBox31.Text)
            Assert.Contains("铁衣", f.TextBox31.Text)
            ClickOn(f.Button87)
            ' After the Button76 list, Button87 must again begin with the first character of row 9
            ' of DzcAll.
            Assert.StartsWith(Mid(CType(GetField(f, "DzcAll"), String(,))(9, 1), 1, 1), f.TextBox31.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyCharacterShowsItsCounterpartsAndTwoCharacterWordsFindTheirStructure()
        Using f = OpenForm()
            ClickOn(f.Button20)
            f.CheckBox2.Checked = True
            f.TextBox13.Text = "山"
            ' Once CheckBox2 is on, typing the key character alone fills Label23 with its
            ' counterparts, and the key itself is excluded.
            Assert.Contains("水", f.Label23.Text)
            Assert.DoesNotContain("山", f.Label23.Text)
            f.TextBox16.Text = "青山"
            ' Button66 looks up a two-character word. TextBox19 must offer the matching word and
            ' must not echo the input.
            ClickOn(f.Button66)
            Assert.Contains("绿水", f.TextBox19.Text)
            Assert.DoesNotContain("青山", f.TextBox19.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SegmentationSplitsNumeralsAndParticlesIntoTheirOwnUnits()
        Using f = OpenForm()
            ' Setting TextBox6 is enough to segment; no button is clicked. 之 becomes a unit
            ' between 明月 and 光.
            f.TextBox6.Text = "明月之光"
            Assert.Equal("明月*之*光*", f.TextBox37.Text)
            f.TextBox6.Text = "孤帆一片日边来"
            ' A '*' is put in front so that "*一*" also matches when 一 is the first unit.
            Assert.Contains("*一*", "*" & f.TextBox37.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StructureCodeTakesTheFirstMatchingRule()
        Using f = OpenForm()
            Dim dz(60, 1) As String
            For i = 1 To 60 : dz(i, 1) = "" : Next
            dz(5, 1) = "甲乙" : dz(8, 1) = "甲" : dz(3, 1) = "乙丙"
            dz(25, 1) = "丁" : dz(44, 1) = "丁" : dz(51, 1) = "戊" : dz(52, 1) = "戊" : dz(60, 1) = "己"
            SetField(f, "DzcAll", dz)
            Assert.Equal(505, CallMember(f, "GETsZcx", "甲乙"))
            Assert.Equal(803, CallMember(f, "GETsZcx", "甲丙"))
            Assert.Equal(5144, CallMember(f, "GETsZcx", "戊丁"))
            Assert.Equal(6000, CallMember(f, "GETsZcx", "己庚"))
        End Using
    End Sub
End Class
