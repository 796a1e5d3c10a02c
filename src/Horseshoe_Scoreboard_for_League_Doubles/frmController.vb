' Operator panel for a doubles scoreboard that holds no scores itself. Each button click calls one
' method on the default frmScoreboard instance, and keys other than F11 go to that form's KeyDown
' handler. Closing goes through frmScoreboard.CloseScoreboard, whether it comes from the window or
' from btnExit. Layout state lives in two helpers: m_oStretch is set up once in Load and then used
' on every resize, while m_oFullScreen handles F11. After each layout change,
' MyHighlight.SelectedElement is called with Nothing.
Namespace Horseshoe_Scoreboard_for_League_Doubles
Public Class frmController
    ''' <summary>
    ''' Stays Nothing until the form's Load handler runs, so any code that uses it must check for
    ''' Nothing first.
    ''' </summary>
    Private m_oStretch As GALRARIX.Common.Stretch
    ''' <summary>
    ''' Created when the form object is constructed and bound to this form, so F11 can use it
    ''' without a null check.
    ''' </summary>
    Private m_oFullScreen As New GALRARIX.Common.FullScreen(Me)

    ''' <summary>
    ''' Passes the real event args to the scoreboard, so CloseScoreboard receives the same args
    ''' object that this close event uses.
    ''' </summary>
    Private Sub frmController_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmScoreboard.CloseScoreboard(e)
    End Sub

    Private Sub frmController_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' F11 is the only key this form handles itself and does not forward.
            Case Keys.F11 'Toggle between FullScreen
                m_oFullScreen.FlipState()
                ' Runs after the full-screen change, with Nothing as the element, the same call
                ' made after a resize.
                MyHighlight.SelectedElement(Nothing, False)

            Case Else
                ' Passes this form as the sender together with the original key args.
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
        End Select
    End Sub

    Private Sub frmController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The second argument is Nothing, as it is in every StretchProps call in this file.
        m_oStretch = New GALRARIX.Common.Stretch(Me, Nothing)
        ' Records the control properties at the layout they have when the form loads, which is the
        ' starting point for later StretchProps calls.
        m_oStretch.RecordProps()
    End Sub

    Private Sub frmController_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' SizeChanged can fire before Load has created m_oStretch, and this check skips the
        ' stretch step in that case.
        If Not IsNothing(m_oStretch) Then
            m_oStretch.StretchProps(Nothing)
            MyHighlight.SelectedElement(Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the 15 LED fields, so entering any of them passes that control to
    ''' MyHighlight.SelectedElement.
    ''' </summary>
    Private Sub lednANY_Enter(sender As Object, e As System.EventArgs) Handles lednShoesPitched.Enter, lednGame.Enter, lednCourt.Enter, lednTotalVisitor.Enter, lednTotalHome.Enter, lednHandicapVisitor.Enter, lednHandicapHome.Enter, lednScoreVisitorPlayerB.Enter, lednRingersVisitorPlayerB.Enter, lednScoreVisitorPlayerA.Enter, lednRingersVisitorPlayerA.Enter, lednRingersHomePlayerB.Enter, lednScoreHomePlayerB.Enter, lednRingersHomePlayerA.Enter, lednScoreHomePlayerA.Enter
        MyHighlight.SelectedElement(sender, False)
    End Sub

    ''' <summary>
    ''' Each Plus and Minus click handler below makes exactly one matching call on frmScoreboard,
    ''' such as ScoreHomePlayerAPlus3 for btnHAScorePlus3, and none of them checks the value first.
    ''' </summary>
    Private Sub btnHAScorePlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHAScorePlus1.Click
        frmScoreboard.ScoreHomePlayerAPlus1()
    End Sub

    Private Sub btnHAScorePlus3_Click(sender As System.Object, e As System.EventArgs) Handles btnHAScorePlus3.Click
        frmScoreboard.ScoreHomePlayerAPlus3()
    End Sub

    Private Sub btnHARingersPlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHARingersPlus1.Click
        frmScoreboard.RingersHomePlayerAPlus1()
    End Sub

    Private Sub btnHBScorePlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHBScorePlus1.Click
        frmScoreboard.ScoreHomePlayerBPlus1()
    End Sub

    Private Sub btnHBScorePlus3_Click(sender As System.Object, e As System.EventArgs) Handles btnHBScorePlus3.Click
        frmScoreboard.ScoreHomePlayerBPlus3()
    End Sub

    Private Sub btnHBRingersPlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHBRingersPlus1.Click
        frmScoreboard.RingersHomePlayerBPlus1()
    End Sub

    Private Sub btnVARingersPlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVARingersPlus1.Click
        frmScoreboard.RingersVisitorPlayerAPlus1()
    End Sub

    Private Sub btnVBRingersPlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVBRingersPlus1.Click
        frmScoreboard.RingersVisitorPlayerBPlus1()
    End Sub

    Private Sub btnVAScorePlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVAScorePlus1.Click
        frmScoreboard.ScoreVisitorPlayerAPlus1()
    End Sub

    Private Sub btnVAScorePlus3_Click(sender As System.Object, e As System.EventArgs) Handles btnVAScorePlus3.Click
        frmScoreboard.ScoreVisitorPlayerAPlus3()
    End Sub

    Private Sub btnVBScorePlus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVBScorePlus1.Click
        frmScoreboard.ScoreVisitorPlayerBPlus1()
    End Sub

    Private Sub btnVBScorePlus3_Click(sender As System.Object, e As System.EventArgs) Handles btnVBScorePlus3.Click
        frmScoreboard.ScoreVisitorPlayerBPlus3()
    End Sub

    Private Sub btnShoesPitchedPlus2_Click(sender As System.Object, e As System.EventArgs) Handles btnShoesPitchedPlus2.Click
        frmScoreboard.ShoesPitchedPlus2()
    End Sub

    Private Sub btnShoesPitchedMinus2_Click(sender As System.Object, e As System.EventArgs) Handles btnShoesPitchedMinus2.Click
        frmScoreboard.ShoesPitchedMinus2()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Nothing changes unless the user answers Yes.
        If MsgBox("Are you sure you want to clear all values and start a new game?", MsgBoxStyle.YesNo, "Start new game?") = MsgBoxResult.Yes Then
            ' ApplyOptions is called before NewGame, so the reset runs after the options have been
            ' applied.
            frmScoreboard.ApplyOptions()
            frmScoreboard.NewGame()
        End If
    End Sub

    Private Sub btnHAScoreMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHAScoreMinus1.Click
        frmScoreboard.ScoreHomePlayerAMinus1()
    End Sub

    Private Sub btnHBScoreMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHBScoreMinus1.Click
        frmScoreboard.ScoreHomePlayerBMinus1()
    End Sub

    Private Sub btnHARingersMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHARingersMinus1.Click
        frmScoreboard.RingersHomePlayerAMinus1()
    End Sub

    Private Sub btnHBRingersMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnHBRingersMinus1.Click
        frmScoreboard.RingersHomePlayerBMinus1()
    End Sub

    Private Sub btnVARingersMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVARingersMinus1.Click
        frmScoreboard.RingersVisitorPlayerAMinus1()
    End Sub

    Private Sub btnVBRingersMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVBRingersMinus1.Click
        frmScoreboard.RingersVisitorPlayerBMinus1()
    End Sub

    Private Sub btnVAScoreMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVAScoreMinus1.Click
        frmScoreboard.ScoreVisitorPlayerAMinus1()
    End Sub

    Private Sub btnVBScoreMinus1_Click(sender As System.Object, e As System.EventArgs) Handles btnVBScoreMinus1.Click
        frmScoreboard.ScoreVisitorPlayerBMinus1()
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Builds close args with reason UserClosing and Cancel set to False, so exiting by button
        ' reaches CloseScoreboard the same way as closing the window.
        frmScoreboard.CloseScoreboard(New FormClosingEventArgs(CloseReason.UserClosing, False))
    End Sub
End Class
End Namespace
