''' <summary>The sound of a line: five notes and four mouth shapes (五音, 四呼).</summary>
Public Class SoundTests
    <Fact>
    Public Sub LineShowsMouthShapesAndNotes()
        ' Each of the five characters adds one mouth-shape mark and a "|" before the "***|"
        ' divider, then one note and a "|" after it; TextBox25 gets the same notes run together
        ' with no dividers.
        Using f = OpenForm()
            ClickOn(f.Button36)
            f.TextBox23.Text = "白日依山尽"
            ClickOn(f.Button45)
            Assert.Equal("开|开|齐|开|齐|***|羽|商|宫|商|商|", f.TextBox24.Text)
            Assert.Equal("羽商宫商商", f.TextBox25.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoteButtonsAppendUpToFourAndClear()
        Using f = OpenForm()
            ' Button405 empties TextBox25 first. Five note buttons are then pressed, but only four
            ' notes remain, so a press that would add a fifth note is dropped.
            ClickOn(f.Button405)
            For Each b In New Button() {f.Button400, f.Button401, f.Button402, f.Button403, f.Button404}
                ClickOn(b)
            Next
            Assert.Equal("宫商角徽", f.TextBox25.Text)
            ClickOn(f.Button405)
            ClickOn(f.Button404)
            Assert.Equal("羽", f.TextBox25.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NotesComeInTheCodesOrderAndUnlistedIsQuestionMark()
        Using f = OpenForm()
            ' A character with two notes returns both together in the code's order, and a
            ' character on no list gives a full-width question mark.
            Assert.Equal("宫商", CallMember(f, "T25Y", "行"))
            Assert.Equal("？", CallMember(f, "T25Y", "龘"))
        End Using
    End Sub

    <Fact>
    Public Sub MouthShapePrecedenceIsQiOverKaiOverCuoOverHe()
        Using f = OpenForm()
            CallMember(f, "Read4H5Y")
            ' 甲 is on all four lists and shows 齐, 乙 is on three and shows 开, 丙 is on two and shows
            ' 撮, 丁 is on only HeKou and shows 合, and 戊 is on none and shows "??".
            SetField(f, "Qikou", "甲") : SetField(f, "Kaikou", "甲乙") : SetField(f, "CuoKou", "甲乙丙") : SetField(f, "HeKou", "甲乙丙丁")
            f.TextBox23.Text = "甲乙丙丁戊"
            ClickOn(f.Button45)
            Assert.StartsWith("齐|开|撮|合|??|***|", f.TextBox24.Text)
        End Using
    End Sub
End Class
