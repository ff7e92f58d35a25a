' Counts down from 30 in Label35 on each Timer3 tick, then stops the timer and hides GroupBox17.
Imports System.Threading
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticks since the countdown began; reset to zero at the end so the next run restarts from 30.
    ''' </summary>
    Private kaddtime As Integer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label35 As System.Windows.Forms.Label

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '喀秋莎计时===================================================
        kaddtime = kaddtime + 1
        Dim kjs As Integer
        ' The 30th tick gives 30 - 30 = 0, which ends the countdown.
        kjs = 30 - kaddtime
        Label35.Text = Str(kjs)
        If kjs <= 0 Then
            Timer3.Enabled = False
            GroupBox17.Visible = False
            kaddtime = 0
        End If
    End Sub
End Class
