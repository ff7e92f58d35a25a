''' <summary>The window opens with its load run, and a lesson button writes its lesson.</summary>
Public Class WindowTests
    <Fact>
    Public Sub LessonButtonFillsText2WithTheLessonsFirstLine()
        Using f = OpenForm()
            ClickOn(f.Button6)
            Assert.StartsWith("关于诗、词、联的基本知识", f.Text2.Text)
            ClickOn(f.Button129)
            Assert.Contains("天对地，雨对风。", f.TextBox22.Text)
        End Using
    End Sub
End Class
