Namespace Horseshoe_Scoreboard_for_League_Doubles
Public Class frmSplash

    Private Sub frmSplash_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        tmrClose.Start()
    End Sub

    ''' <summary>
    ''' The splash closes by itself after the timer's interval, or at once on a click or a key.
    ''' </summary>
    Private Sub CloseSplash(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClose.Tick, lblTitle.Click, Me.Click, Me.KeyDown
        tmrClose.Stop()
        Me.Close()
    End Sub
End Class
End Namespace
