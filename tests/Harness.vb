Imports System.Reflection

''' <summary>
''' Opens the program's own Form1 as the start does (constructor, then Show, which runs its load)
''' and raises events on its controls, so that each handler runs the way AddHandler joined it.
''' </summary>
Public Module Harness
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function OpenForm() As gartetec.Form1
        ' The runner starts in the test assembly's folder; the program runs from run/, which holds C:/gartetec/.
        Environment.CurrentDirectory = Environment.GetEnvironmentVariable("GARTETEC_WORK")
        Dim f As New gartetec.Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Raises an event through the control's own On... method (OnClick, OnMouseDoubleClick ...).</summary>
    Public Sub Raise(ByVal c As Control, ByVal onMethod As String, Optional ByVal e As EventArgs = Nothing)
        If e Is Nothing Then e = EventArgs.Empty
        Dim m = c.GetType().GetMethod(onMethod, Flags, Nothing, New Type() {e.GetType()}, Nothing)
        If m Is Nothing Then m = GetType(Control).GetMethod(onMethod, Flags)
        m.Invoke(c, New Object() {e})
        Application.DoEvents()
    End Sub

    Public Sub ClickOn(ByVal c As Control)
        Raise(c, "OnClick")
    End Sub

    Public Sub DoubleClickOn(ByVal c As Control)
        Raise(c, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
    End Sub

    Public Function GetField(ByVal f As Object, ByVal name As String) As Object
        Return GetType(gartetec.Form1).GetField(name, Flags).GetValue(f)
    End Function

    Public Sub SetField(ByVal f As Object, ByVal name As String, ByVal value As Object)
        GetType(gartetec.Form1).GetField(name, Flags).SetValue(f, value)
    End Sub

    Public Function CallMember(ByVal f As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(gartetec.Form1).GetMethod(name, Flags).Invoke(f, args)
    End Function
End Module
