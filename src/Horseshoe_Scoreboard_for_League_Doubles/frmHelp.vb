Namespace Horseshoe_Scoreboard_for_League_Doubles
Public Class frmHelp

    ''' <summary>
    ''' Each configurable key: what it does and the name of its option in SBOptions.
    ''' </summary>
    Private ReadOnly m_KeyOptions(,) As String = {
        {"Home score player A +1", "HomeScorePlayerAPlus1"},
        {"Home score player A +3", "HomeScorePlayerAPlus3"},
        {"Home ringers player A +1", "HomeRingersPlayerAPlus1"},
        {"Home score player B +1", "HomeScorePlayerBPlus1"},
        {"Home score player B +3", "HomeScorePlayerBPlus3"},
        {"Home ringers player B +1", "HomeRingersPlayerBPlus1"},
        {"Visitor score player A +1", "VisitorScorePlayerAPlus1"},
        {"Visitor score player A +3", "VisitorScorePlayerAPlus3"},
        {"Visitor ringers player A +1", "VisitorRingersPlayerAPlus1"},
        {"Visitor score player B +1", "VisitorScorePlayerBPlus1"},
        {"Visitor score player B +3", "VisitorScorePlayerBPlus3"},
        {"Visitor ringers player B +1", "VisitorRingersPlayerBPlus1"},
        {"Shoes pitched +2", "ShoesPitchedPlus2"},
        {"New game", "NewGame"}}

    ''' <summary>
    ''' The keys are read from SBOptions each time the window is shown, so a changed binding shows.
    ''' </summary>
    Private Sub frmHelp_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim Lines As String = "F1" & vbTab & "Help" & vbCrLf & "F2" & vbTab & "Options" & vbCrLf & "F11" & vbTab & "Full screen" & vbCrLf
        For n As Integer = 0 To m_KeyOptions.GetUpperBound(0)
            Lines &= vbCrLf & SBOptions(m_KeyOptions(n, 1)).ToString() & vbTab & m_KeyOptions(n, 0)
        Next
        lblKeys.Text = Lines
    End Sub
End Class
End Namespace
