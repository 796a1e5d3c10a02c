' Runs a doubles horseshoe scoreboard whose values live in fifteen NumberHandler fields; Load
' binds each one to an LED control on this form and to its twin on frmController, so both screens
' show the same numbers. KeyDown maps the configured keys to small step methods that read a
' handler's string value, change it and write it back. The ValueChanged events of the four score
' handlers and two handicap handlers feed UpdateTotals, which keeps both team totals current.
' ApplyOptions copies colours, names, digit style and highlight settings from SBOptions onto both
' forms. It runs at load, after the splash, after an accepted options dialog and before a new
' game. Load must run in order: registration check, layout capture, option defaults, registry
' load, options, LED binding, then NewGame; a timer later repeats the registration check.
Option Explicit On
Option Infer Off

Imports GALRARIX.Common
Imports MD.LED
Imports MD.Options
Imports MD.Handlers

Namespace Horseshoe_Scoreboard_for_League_Doubles
''' <summary>
''' Main scoreboard form, which also pushes every display setting and value onto frmController so
''' the two forms stay mirrored.
''' </summary>
Public Class frmScoreboard

    ''' <summary>
    ''' Stays Nothing until Load creates it, which is why the resize and style handlers test it
    ''' before use.
    ''' </summary>
    Private m_oStretch As Stretch
    ''' <summary>
    ''' Built with this form at construction; KeyDown flips its IsFullScreen flag on F11.
    ''' </summary>
    Private m_oFullScreen As New FullScreen(Me)

    ''' <summary>
    ''' Each handler here is bound in Load to two LED controls, one on this form and one on
    ''' frmController, and its Value is kept as a string that the step methods convert with CDbl.
    ''' </summary>
    Friend WithEvents hScoreHA As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hRingersHA As New NumberHandler(0, 99, False, True, False)
    ''' <summary>
    ''' Court and game are built with 1 as the first argument where the other handlers use 0.
    ''' </summary>
    Friend WithEvents hCourt As New NumberHandler(1, 99, False, True, False)
    Friend WithEvents hScoreVA As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hRingersVA As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hScoreHB As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hRingersHB As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hGame As New NumberHandler(1, 99, False, True, False)
    Friend WithEvents hScoreVB As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hRingersVB As New NumberHandler(0, 99, False, True, False)
    ''' <summary>
    ''' The two total handlers differ from the rest only in the fourth constructor argument, and
    ''' they are written only by UpdateTotals and NewGame.
    ''' </summary>
    Friend WithEvents hTotalH As New NumberHandler(0, 99, False, False, False)
    Friend WithEvents hHandicapH As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hShoesPitched As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hHandicapV As New NumberHandler(0, 99, False, True, False)
    Friend WithEvents hTotalV As New NumberHandler(0, 99, False, False, False)

    ''' <summary>
    ''' Clears the per-game counters and advances the game number by one, for example from "3" to
    ''' "4". Court and both handicaps are not touched, so they carry over into the next game.
    ''' </summary>
    Friend Sub NewGame()
        hScoreHA.Value = "0"
        hRingersHA.Value = "0"
        hScoreHB.Value = "0"
        hRingersHB.Value = "0"
        hScoreVA.Value = "0"
        hRingersVA.Value = "0"
        ' Unlike the other lines, this one reads the current game number and adds one to it
        ' instead of resetting it.
        hGame.Value = CStr(CDbl(hGame.Value) + 1)
        hScoreVB.Value = "0"
        hRingersVB.Value = "0"
        hTotalH.Value = "0"
        hShoesPitched.Value = "0"
        hTotalV.Value = "0"
    End Sub

    ''' <summary>
    ''' Passes each key to KeyDisallow; Load calls this before any KeyAdd. The list includes F1, F2
    ''' and F11, which KeyDown handles itself ahead of the configured keys, as well as all top-row
    ''' and keypad digits.
    ''' </summary>
    Private Sub DisallowedKeys(ByVal SBOptionStore As OptionStore)

        SBOptionStore.KeyDisallow(Keys.Escape)
        SBOptionStore.KeyDisallow(Keys.F1)
        SBOptionStore.KeyDisallow(Keys.F2)
        SBOptionStore.KeyDisallow(Keys.F10)
        SBOptionStore.KeyDisallow(Keys.F11)

        SBOptionStore.KeyDisallow(Keys.CapsLock)
        SBOptionStore.KeyDisallow(Keys.Tab)
        SBOptionStore.KeyDisallow(Keys.Menu)
        SBOptionStore.KeyDisallow(Keys.Oemplus)
        SBOptionStore.KeyDisallow(Keys.OemMinus)
        SBOptionStore.KeyDisallow(Keys.Enter)
        SBOptionStore.KeyDisallow(Keys.Subtract)
        SBOptionStore.KeyDisallow(Keys.Add)
        SBOptionStore.KeyDisallow(Keys.OemPeriod)
        SBOptionStore.KeyDisallow(Keys.Decimal)
        SBOptionStore.KeyDisallow(Keys.NumLock)
        SBOptionStore.KeyDisallow(Keys.Scroll)
        SBOptionStore.KeyDisallow(Keys.LWin)
        SBOptionStore.KeyDisallow(Keys.RWin)
        SBOptionStore.KeyDisallow(Keys.Apps)

        'Disallow any normal number keys
        SBOptionStore.KeyDisallow(Keys.D0)
        SBOptionStore.KeyDisallow(Keys.D1)
        SBOptionStore.KeyDisallow(Keys.D2)
        SBOptionStore.KeyDisallow(Keys.D3)
        SBOptionStore.KeyDisallow(Keys.D4)
        SBOptionStore.KeyDisallow(Keys.D5)
        SBOptionStore.KeyDisallow(Keys.D6)
        SBOptionStore.KeyDisallow(Keys.D7)
        SBOptionStore.KeyDisallow(Keys.D8)
        SBOptionStore.KeyDisallow(Keys.D9)
        SBOptionStore.KeyDisallow(Keys.NumPad0)
        SBOptionStore.KeyDisallow(Keys.NumPad1)
        SBOptionStore.KeyDisallow(Keys.NumPad2)
        SBOptionStore.KeyDisallow(Keys.NumPad3)
        SBOptionStore.KeyDisallow(Keys.NumPad4)
        SBOptionStore.KeyDisallow(Keys.NumPad5)
        SBOptionStore.KeyDisallow(Keys.NumPad6)
        SBOptionStore.KeyDisallow(Keys.NumPad7)
        SBOptionStore.KeyDisallow(Keys.NumPad8)
        SBOptionStore.KeyDisallow(Keys.NumPad9)

        ' Arrow keys close out the list.
        SBOptionStore.KeyDisallow(Keys.Up)
        SBOptionStore.KeyDisallow(Keys.Down)
        SBOptionStore.KeyDisallow(Keys.Left)
        SBOptionStore.KeyDisallow(Keys.Right)

    End Sub

    ''' <summary>
    ''' Reads options from SBOptions and applies each one to this form and then to the matching
    ''' control on frmController, so the two forms always receive the same setting together.
    ''' </summary>
    Friend Sub ApplyOptions()

        'Show the control screen
        If Val(SBOptions.Text("ShowControlScreen")) = 1 _
        Then
            ' The controller form is shown only when the stored text evaluates to 1 under Val; any
            ' other value, including an empty one, hides it.
            frmController.Show()

        Else
            frmController.Hide()

        End If

        'Forms background
        Me.BackColor = SBOptions.Color("FormBackground")
        ' This and the SetProperty calls below act on every control of the given type on each
        ' form, not on single named controls.
        frmController.BackColor = SBOptions.Color("FormBackground")

        'General Number control background
        CommonFunctions.SetProperty(Me, GetType(MD.LED.LEDNumber), "BackColor", SBOptions.Color("NumberBackground"), Nothing)
        CommonFunctions.SetProperty(frmController, GetType(MD.LED.LEDNumber), "BackColor", SBOptions.Color("NumberBackground"), Nothing)

        ' Get text color
        CommonFunctions.SetProperty(Me, GetType(Label), "ForeColor", SBOptions.Color("Text"), Nothing)
        CommonFunctions.SetProperty(frmController, GetType(Label), "ForeColor", SBOptions.Color("Text"), Nothing)

        'HomeScores
        lednScoreHomePlayerA.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednScoreHomePlayerA.ForeColor = SBOptions.Color("HomeScores")

        lednRingersHomePlayerA.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednRingersHomePlayerA.ForeColor = SBOptions.Color("HomeScores")

        lednTotalHome.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednTotalHome.ForeColor = SBOptions.Color("HomeScores")

        lednHandicapHome.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednHandicapHome.ForeColor = SBOptions.Color("HomeScores")

        lednScoreHomePlayerB.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednScoreHomePlayerB.ForeColor = SBOptions.Color("HomeScores")

        lednRingersHomePlayerB.ForeColor = SBOptions.Color("HomeScores")
        frmController.lednRingersHomePlayerB.ForeColor = SBOptions.Color("HomeScores")

        'CourtGameShoes
        lednCourt.ForeColor = SBOptions.Color("CourtGameShoes")
        frmController.lednCourt.ForeColor = SBOptions.Color("CourtGameShoes")

        lednGame.ForeColor = SBOptions.Color("CourtGameShoes")
        frmController.lednGame.ForeColor = SBOptions.Color("CourtGameShoes")

        lednShoesPitched.ForeColor = SBOptions.Color("CourtGameShoes")
        frmController.lednShoesPitched.ForeColor = SBOptions.Color("CourtGameShoes")

        'VisitorScores
        lednScoreVisitorPlayerA.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednScoreVisitorPlayerA.ForeColor = SBOptions.Color("VisitorScores")

        lednRingersVisitorPlayerA.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednRingersVisitorPlayerA.ForeColor = SBOptions.Color("VisitorScores")

        lednScoreVisitorPlayerB.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednScoreVisitorPlayerB.ForeColor = SBOptions.Color("VisitorScores")

        lednRingersVisitorPlayerB.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednRingersVisitorPlayerB.ForeColor = SBOptions.Color("VisitorScores")

        lednTotalVisitor.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednTotalVisitor.ForeColor = SBOptions.Color("VisitorScores")

        lednHandicapVisitor.ForeColor = SBOptions.Color("VisitorScores")
        frmController.lednHandicapVisitor.ForeColor = SBOptions.Color("VisitorScores")

        ' Both highlight objects take the SelectedElement colour and the thickness stored under
        ' the key spelled "SelectedThicknes".
        MyHighlight.BackColor = SBOptions.Color("SelectedElement")
        frmController.MyHighlight.BackColor = SBOptions.Color("SelectedElement")

        ' Val gives 0 for non-numeric text, so a bad thickness entry becomes 0 instead of raising
        ' an error.
        MyHighlight.Thickness = CLng(Val(SBOptions.Text("SelectedThicknes")))
        frmController.MyHighlight.Thickness = CLng(Val(SBOptions.Text("SelectedThicknes")))

        ' Reads Visible after the Show or Hide call at the top of this method, so the main form's
        ' highlight follows the controller state just applied; moving this line above that block
        ' would use the old state.
        MyHighlight.HideHighlight = frmController.Visible
        MyHighlight.SelectedElement(Nothing, False)
        frmController.MyHighlight.SelectedElement(Nothing, False)

        ' Title
        lblTitle.Text = SBOptions.Text("Title")
        frmController.lblTitle.Text = SBOptions.Text("Title")

        ' TeamName_Home
        lblTeamNameHome.Text = SBOptions.Text("TeamNameHome")
        frmController.lblTeamNameHome.Text = SBOptions.Text("TeamNameHome")

        ' TeamName_Visitor
        lblTeamNameVisitor.Text = SBOptions.Text("TeamNameVisitor")
        frmController.lblTeamNameVisitor.Text = SBOptions.Text("TeamNameVisitor")

        ' PlayerA_Name_Home
        lblTeamPlayerNameHomeA.Text = SBOptions.Text("PlayerANameHome")
        frmController.lblTeamPlayerNameHomeA.Text = SBOptions.Text("PlayerANameHome")

        ' PlayerB_Name_Home
        lblTeamPlayerNameHomeB.Text = SBOptions.Text("PlayerBNameHome")
        frmController.lblTeamPlayerNameHomeB.Text = SBOptions.Text("PlayerBNameHome")

        ' PlayerA_Name_Visitor
        lblTeamPlayerNameVistorA.Text = SBOptions.Text("PlayerANameVisitor")
        frmController.lblTeamPlayerNameVistorA.Text = SBOptions.Text("PlayerANameVisitor")

        ' PlayerB_Name_Visitor
        lblTeamPlayerNameVistorB.Text = SBOptions.Text("PlayerBNameVisitor")
        frmController.lblTeamPlayerNameVistorB.Text = SBOptions.Text("PlayerBNameVisitor")

        ' Digit Type
        CommonFunctions.SetDigitType(Me, SBOptions.DigitType("DigitType"), Nothing)
        CommonFunctions.SetDigitType(frmController, SBOptions.DigitType("DigitType"), Nothing)

    End Sub

    ''' <summary>
    ''' Every close attempt on this form goes through CloseScoreboard, which may cancel it.
    ''' </summary>
    Private Sub frmScoreboard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        CloseScoreboard(e)

    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing unless the close came from Application.Exit. Answering
    ''' Yes calls Application.Exit, which raises FormClosing again with ApplicationExitCall, and the
    ''' reason check lets that second pass through without asking again.
    ''' </summary>
    Friend Sub CloseScoreboard(ByRef e As System.Windows.Forms.FormClosingEventArgs)

        'Check if the application is closing automatically
        If e.CloseReason <> CloseReason.ApplicationExitCall Then

            ' DefaultButton2 makes No the default, so pressing Enter on the prompt keeps the
            ' scoreboard open.
            If MsgBox("Would you like to close the scoreboard?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then

                ' Ends the whole application, including frmController and any other open forms,
                ' not just this form.
                Application.Exit()

            Else

                ' Setting Cancel on the event arguments stops the close that raised FormClosing.
                e.Cancel = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' All the step methods below follow one pattern: convert the string Value with CDbl, add or
    ''' subtract a fixed step, and write the result back with CStr. For example, "7" with Plus3
    ''' becomes "10". Only the Plus methods are reached from KeyDown.
    ''' </summary>
    Friend Sub ScoreHomePlayerAPlus1()
        hScoreHA.Value = CStr(CDbl(hScoreHA.Value) + 1)
    End Sub

    Friend Sub ScoreHomePlayerAMinus1()
        hScoreHA.Value = CStr(CDbl(hScoreHA.Value) - 1)
    End Sub

    ''' <summary>
    ''' The step of 3 applies only to scores; ringers and court move by 1.
    ''' </summary>
    Friend Sub ScoreHomePlayerAPlus3()
        hScoreHA.Value = CStr(CDbl(hScoreHA.Value) + 3)
    End Sub

    Friend Sub RingersHomePlayerAPlus1()
        hRingersHA.Value = CStr(CDbl(hRingersHA.Value) + 1)
    End Sub

    Friend Sub RingersHomePlayerAMinus1()
        hRingersHA.Value = CStr(CDbl(hRingersHA.Value) - 1)
    End Sub

    Friend Sub ScoreHomePlayerBPlus1()
        hScoreHB.Value = CStr(CDbl(hScoreHB.Value) + 1)
    End Sub

    Friend Sub ScoreHomePlayerBMinus1()
        hScoreHB.Value = CStr(CDbl(hScoreHB.Value) - 1)
    End Sub

    Friend Sub ScoreHomePlayerBPlus3()
        hScoreHB.Value = CStr(CDbl(hScoreHB.Value) + 3)
    End Sub

    Friend Sub RingersHomePlayerBPlus1()
        hRingersHB.Value = CStr(CDbl(hRingersHB.Value) + 1)
    End Sub

    Friend Sub RingersHomePlayerBMinus1()
        hRingersHB.Value = CStr(CDbl(hRingersHB.Value) - 1)
    End Sub

    Friend Sub ScoreVisitorPlayerAPlus1()
        hScoreVA.Value = CStr(CDbl(hScoreVA.Value) + 1)
    End Sub

    Friend Sub ScoreVisitorPlayerAMinus1()
        hScoreVA.Value = CStr(CDbl(hScoreVA.Value) - 1)
    End Sub

    Friend Sub ScoreVisitorPlayerAPlus3()
        hScoreVA.Value = CStr(CDbl(hScoreVA.Value) + 3)
    End Sub

    Friend Sub RingersVisitorPlayerAPlus1()
        hRingersVA.Value = CStr(CDbl(hRingersVA.Value) + 1)
    End Sub

    Friend Sub RingersVisitorPlayerAMinus1()
        hRingersVA.Value = CStr(CDbl(hRingersVA.Value) - 1)
    End Sub

    Friend Sub ScoreVisitorPlayerBPlus1()
        hScoreVB.Value = CStr(CDbl(hScoreVB.Value) + 1)
    End Sub

    Friend Sub ScoreVisitorPlayerBMinus1()
        hScoreVB.Value = CStr(CDbl(hScoreVB.Value) - 1)
    End Sub

    Friend Sub ScoreVisitorPlayerBPlus3()
        hScoreVB.Value = CStr(CDbl(hScoreVB.Value) + 3)
    End Sub

    Friend Sub RingersVisitorPlayerBPlus1()
        hRingersVB.Value = CStr(CDbl(hRingersVB.Value) + 1)
    End Sub

    Friend Sub RingersVisitorPlayerBMinus1()
        hRingersVB.Value = CStr(CDbl(hRingersVB.Value) - 1)
    End Sub

    ''' <summary>
    ''' Court and game change only through these methods and, for game, NewGame; KeyDown binds no
    ''' key to them.
    ''' </summary>
    Friend Sub CourtPlus1()
        hCourt.Value = CStr(CDbl(hCourt.Value) + 1)
    End Sub

    Friend Sub CourtMinus1()
        hCourt.Value = CStr(CDbl(hCourt.Value) - 1)
    End Sub

    Friend Sub GamePlus1()
        hGame.Value = CStr(CDbl(hGame.Value) + 1)
    End Sub

    Friend Sub GameMinus1()
        hGame.Value = CStr(CDbl(hGame.Value) - 1)
    End Sub

    ''' <summary>
    ''' Shoes pitched moves in steps of 2, from "0" to "2" to "4".
    ''' </summary>
    Friend Sub ShoesPitchedPlus2()
        hShoesPitched.Value = CStr(CDbl(hShoesPitched.Value) + 2)
    End Sub

    Friend Sub ShoesPitchedMinus2()
        hShoesPitched.Value = CStr(CDbl(hShoesPitched.Value) - 2)
    End Sub

    ''' <summary>
    ''' Recomputes each team total as both player scores plus that team's handicap, but only once
    ''' either player has scored. For example, home scores 5 and 0 with handicap 3 give a total of
    ''' 8, while scores 0 and 0 with handicap 3 give 0.
    ''' </summary>
    Friend Sub UpdateTotals()
        'Home Totals

        If Val(hScoreHA.Value) > 0 Or Val(hScoreHB.Value) > 0 Then

            ' Val turns each string into a Double, and CStr writes the sum back as a string.
            hTotalH.Value = CStr(Val(hScoreHA.Value) + Val(hScoreHB.Value) + Val(hHandicapH.Value))
        Else

            ' While both players are at zero, the handicap alone is not shown as a total.
            hTotalH.Value = "0"

        End If

        'Visitor Totals

        If Val(hScoreVA.Value) > 0 Or Val(hScoreVB.Value) > 0 Then

            hTotalV.Value = CStr(Val(hScoreVA.Value) + Val(hScoreVB.Value) + Val(hHandicapV.Value))

        Else

            hTotalV.Value = "0"

        End If

    End Sub

    ''' <summary>
    ''' Select Case runs only the first matching Case, so the fixed F1, F2 and F11 cases win over
    ''' any configured key that equals one of them. The remaining cases compare the key with the key
    ''' stored under each option name, and a key with no match does nothing.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' The Case expressions that use SBOptions are evaluated on each key press, so keys changed
        ' in the options dialog take effect at once.
        Select Case e.KeyCode

            Case Keys.F1
                frmHelp.Show()

                If Not frmController.Visible Then

                    ' Centres help over this form. For example, Left 100, Width 800 and help width
                    ' 400 give 100 + (800 - 400) / 2 = 300; the "/" gives a Double, which CInt
                    ' rounds.
                    frmHelp.Left = CInt(Me.Left + ((Me.Width - frmHelp.Width) / 2))
                    frmHelp.Top = CInt(Me.Top + ((Me.Height - frmHelp.Height) / 2))

                Else

                    frmHelp.Left = CInt(frmController.Left + ((frmController.Width - frmHelp.Width) / 2))
                    frmHelp.Top = CInt(frmController.Top + ((frmController.Height - frmHelp.Height) / 2))

                End If

            Case Keys.F2

                ' Options are reapplied only when the dialog returns OK; a cancelled dialog leaves
                ' both forms unchanged.
                If frmOptions.ShowDialog = Windows.Forms.DialogResult.OK _
                Then

                    ApplyOptions()

                End If

            Case Keys.F11

                ' Each F11 press switches between full-screen and normal.
                m_oFullScreen.IsFullScreen = Not m_oFullScreen.IsFullScreen

            ' After confirmation, options are reapplied and then NewGame resets the counters and
            ' adds one to the game number.
            Case SBOptions("NewGame")

                If MsgBox("Are you sure you want to clear all values and start a new game?", _
                MsgBoxStyle.YesNo, _
                "Start new game?") = MsgBoxResult.Yes Then

                    ApplyOptions()
                    NewGame()

                End If

            Case SBOptions("HomeScorePlayerAPlus1")

                ScoreHomePlayerAPlus1()

            Case SBOptions("HomeScorePlayerAPlus3")

                ScoreHomePlayerAPlus3()

            Case SBOptions("HomeRingersPlayerAPlus1")

                RingersHomePlayerAPlus1()

            Case SBOptions("HomeScorePlayerBPlus1")

                ScoreHomePlayerBPlus1()

            Case SBOptions("HomeScorePlayerBPlus3")

                ScoreHomePlayerBPlus3()

            Case SBOptions("HomeRingersPlayerBPlus1")

                RingersHomePlayerBPlus1()

            Case SBOptions("VisitorScorePlayerAPlus1")

                ScoreVisitorPlayerAPlus1()

            Case SBOptions("VisitorScorePlayerAPlus3")

                ScoreVisitorPlayerAPlus3()

            Case SBOptions("VisitorRingersPlayerAPlus1")

                RingersVisitorPlayerAPlus1()

            Case SBOptions("VisitorScorePlayerBPlus1")

                ScoreVisitorPlayerBPlus1()

            Case SBOptions("VisitorScorePlayerBPlus3")

                ScoreVisitorPlayerBPlus3()

            Case SBOptions("VisitorRingersPlayerBPlus1")

                RingersVisitorPlayerBPlus1()

            Case SBOptions("ShoesPitchedPlus2")

                ShoesPitchedPlus2()

        End Select

    End Sub

    ''' <summary>
    ''' Startup order matters here: the registration check can end the application before anything
    ''' else runs. The layout is captured before options change the controls. Defaults are added
    ''' before the registry load, options are applied, the handlers are bound to the LEDs, and
    ''' NewGame runs last.
    ''' </summary>
    Private Sub frmScoreboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyReg.AddLowerProgramCode(1009)
        MyReg.TrialUnlimited()
        MyReg.HideSerialReg = False
        MyReg.RegisterNowURL = "http://www.norrirex.com/register"

        ' Only the Quit result stops startup; any other result continues with the rest of Load.
        Select Case MyReg.VerifyRegStartUp

            Case GALRARIX.Registration.RegMain.VerifyRegReturn.Quit

                Application.Exit()
                Exit Sub

        End Select

        ' RecordProps is called once here, before ApplyOptions or any value changes; StretchProps
        ' in the resize and style handlers works from this captured state.
        m_oStretch = New Stretch(Me, Nothing)
        m_oStretch.RecordProps()

        ' The disallowed keys are registered before the default key assignments that follow.
        DisallowedKeys(SBOptions)
        SBOptions.KeyAdd("HomeScorePlayerAPlus1", Keys.Q, "")
        SBOptions.KeyAdd("HomeScorePlayerAPlus3", Keys.W, "")
        SBOptions.KeyAdd("HomeRingersPlayerAPlus1", Keys.E, "")
        SBOptions.KeyAdd("HomeScorePlayerBPlus1", Keys.A, "")
        SBOptions.KeyAdd("HomeScorePlayerBPlus3", Keys.S, "")
        SBOptions.KeyAdd("HomeRingersPlayerBPlus1", Keys.D, "")
        SBOptions.KeyAdd("VisitorScorePlayerAPlus1", Keys.I, "")
        SBOptions.KeyAdd("VisitorScorePlayerAPlus3", Keys.O, "")
        SBOptions.KeyAdd("VisitorRingersPlayerAPlus1", Keys.P, "")
        SBOptions.KeyAdd("VisitorScorePlayerBPlus1", Keys.J, "")
        SBOptions.KeyAdd("VisitorScorePlayerBPlus3", Keys.K, "")
        SBOptions.KeyAdd("VisitorRingersPlayerBPlus1", Keys.L, "")
        SBOptions.KeyAdd("ShoesPitchedPlus2", Keys.Y, "")
        SBOptions.KeyAdd("NewGame", Keys.N, "")

        ' Each ColorAdd and TextAdd call gives a named option its built-in value; ApplyOptions and
        ' KeyDown later read these same names.
        SBOptions.ColorAdd("FormBackground", Color.FromArgb(64, 64, 64), "")

        SBOptions.ColorAdd("NumberBackground", Color.Black, "")

        SBOptions.ColorAdd("HomeScores", Color.FromArgb(0, 192, 0), "")

        SBOptions.ColorAdd("CourtGameShoes", Color.Yellow, "")

        SBOptions.ColorAdd("VisitorScores", Color.Red, "")

        SBOptions.ColorAdd("Text", Color.White, "")

        SBOptions.ColorAdd("SelectedElement", Color.Orange, "")

        SBOptions.TextAdd("SelectedThicknes", "0", "")

        SBOptions.TextAdd("TeamNameHome", "Home Team", "")

        SBOptions.TextAdd("TeamNameVisitor", "Visitor Team", "")

        SBOptions.TextAdd("PlayerANameHome", "Player A Home g", "")

        SBOptions.TextAdd("PlayerBNameHome", "Player B Home g", "")

        SBOptions.TextAdd("PlayerANameVisitor", "Player A Visitor g", "")

        SBOptions.TextAdd("PlayerBNameVisitor", "Player B Visitor g", "")

        SBOptions.TextAdd("ShowControlScreen", CStr(0), "")

        SBOptions.TextAdd("Title", "Horseshoe Scoreboard for League Doubles", "")

        SBOptions.DigitTypeAdd("DigitType", MD.LED.LEDTypeEnum.Segments, "")

        ' Runs after every Add call, so each name already has its default in place when stored
        ' values are read.
        SBOptions.LoadFromRegistry("Horseshoe Scoreboard for League Doubles")

        'Check to see if we need to show the override screen
        If MyReg.ProgramCodeRequiresOverride(1010) Then

            'We've expired - hide controller - kiosk mode
            SBOptions.Text("ShowControlScreen") = CStr(0)

            SBOptions.SaveToRegistry("Horseshoe Scoreboard for League Doubles")

        End If

        ' Applies the options before the LEDs are bound to handlers and before the first NewGame.
        ApplyOptions()

        ' Each handler is given the LED on this form and then its twin on frmController.
        hScoreHA.AddLEDNumber(lednScoreHomePlayerA)
        hScoreHA.AddLEDNumber(frmController.lednScoreHomePlayerA)

        hRingersHA.AddLEDNumber(lednRingersHomePlayerA)
        hRingersHA.AddLEDNumber(frmController.lednRingersHomePlayerA)

        hCourt.AddLEDNumber(lednCourt)
        hCourt.AddLEDNumber(frmController.lednCourt)

        hRingersVA.AddLEDNumber(lednRingersVisitorPlayerA)
        hRingersVA.AddLEDNumber(frmController.lednRingersVisitorPlayerA)

        hScoreVA.AddLEDNumber(lednScoreVisitorPlayerA)
        hScoreVA.AddLEDNumber(frmController.lednScoreVisitorPlayerA)

        hTotalH.AddLEDNumber(lednTotalHome)
        hTotalH.AddLEDNumber(frmController.lednTotalHome)

        hScoreHB.AddLEDNumber(lednScoreHomePlayerB)
        hScoreHB.AddLEDNumber(frmController.lednScoreHomePlayerB)

        hRingersHB.AddLEDNumber(lednRingersHomePlayerB)
        hRingersHB.AddLEDNumber(frmController.lednRingersHomePlayerB)

        hGame.AddLEDNumber(lednGame)
        hGame.AddLEDNumber(frmController.lednGame)

        hRingersVB.AddLEDNumber(lednRingersVisitorPlayerB)
        hRingersVB.AddLEDNumber(frmController.lednRingersVisitorPlayerB)

        hScoreVB.AddLEDNumber(lednScoreVisitorPlayerB)
        hScoreVB.AddLEDNumber(frmController.lednScoreVisitorPlayerB)

        hTotalV.AddLEDNumber(lednTotalVisitor)
        hTotalV.AddLEDNumber(frmController.lednTotalVisitor)

        hHandicapH.AddLEDNumber(lednHandicapHome)
        hHandicapH.AddLEDNumber(frmController.lednHandicapHome)

        hShoesPitched.AddLEDNumber(lednShoesPitched)
        hShoesPitched.AddLEDNumber(frmController.lednShoesPitched)

        hHandicapV.AddLEDNumber(lednHandicapVisitor)
        hHandicapV.AddLEDNumber(frmController.lednHandicapVisitor)

        ' Resets the counters and adds one to the game number as Load's final step.
        NewGame()

    End Sub

    ''' <summary>
    ''' Sets the window state from the control-screen option, shows the splash modally, reapplies
    ''' options, and only then starts the registration timer.
    ''' </summary>
    Private Sub frmScoreboard_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' A value of 0 means no controller screen, so the main form takes the whole display; any
        ' other number leaves it at normal size.
        If CDbl(SBOptions.Text("ShowControlScreen")) = 0 Then

            Me.WindowState = FormWindowState.Maximized

        Else

            Me.WindowState = FormWindowState.Normal

        End If

        ' ShowDialog blocks here until the splash closes, so ApplyOptions and the timer wait for
        ' it.
        frmSplash.ShowDialog(Me)

        ApplyOptions()

        ' The timer starts only at this point, so its first check happens after startup has
        ' finished.
        tmrReg.Enabled = True

    End Sub

    ''' <summary>
    ''' Rescales the controls from the captured layout and passes Nothing to SelectedElement for the
    ''' highlight. The Nothing test skips both steps if the event fires before Load has created
    ''' m_oStretch.
    ''' </summary>
    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        If Not IsNothing(m_oStretch) Then

            m_oStretch.StretchProps(Nothing)

            MyHighlight.SelectedElement(Nothing, False)

        End If

    End Sub

    ''' <summary>
    ''' Applies the same rescale when the form style changes, such as a border change.
    ''' </summary>
    Private Sub frmScoreboard_StyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.StyleChanged

        If Not IsNothing(m_oStretch) Then

            m_oStretch.StretchProps(Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Handles ValueChanged from the four score and two handicap handlers only. Ringers, court,
    ''' game and shoes do not trigger a recount.
    ''' </summary>
    Private Sub NumberLED_ValueChanged(ByVal NewValue As String, ByVal Reason As MD.Handlers.NumberHandler.ValueChangedReason) Handles hHandicapH.ValueChanged, hHandicapV.ValueChanged, hScoreHA.ValueChanged, hScoreHB.ValueChanged, hScoreVA.ValueChanged, hScoreVB.ValueChanged

        UpdateTotals()

    End Sub

    Private Sub lednANY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednScoreHomePlayerA.Enter, lednRingersHomePlayerA.Enter, lednRingersHomePlayerB.Enter, lednScoreHomePlayerB.Enter, lednScoreVisitorPlayerB.Enter, lednRingersVisitorPlayerB.Enter, lednScoreVisitorPlayerA.Enter, lednRingersVisitorPlayerA.Enter, lednHandicapVisitor.Enter, lednHandicapHome.Enter, lednTotalVisitor.Enter, lednTotalHome.Enter, lednCourt.Enter, lednGame.Enter, lednShoesPitched.Enter

        ' Entering any of the listed digit controls moves the highlight to it.
        MyHighlight.SelectedElement(sender, False)

    End Sub

    ''' <summary>
    ''' Repeats the registration check on each tick, choosing the program code by whether the
    ''' control screen is enabled.
    ''' </summary>
    Private Sub tmrReg_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrReg.Tick

        ' Turn off timer and re-enable at the end, this is to prevent recursive calling of this tick event
        tmrReg.Enabled = False

        ' Build the Control Props Collection
        Dim oProps As Collection = New Collection
        ' 1009 is the same code given to AddLowerProgramCode in Load; 1010 is the code Load checks
        ' with ProgramCodeRequiresOverride.
        Dim lPC As Long
        ' This is an exact string comparison with "0", unlike the Val and CDbl checks used
        ' elsewhere. When the control screen is on, the code is 1010 and "Control Screen" is added
        ' to the property collection.
        If SBOptions.Text("ShowControlScreen") = "0" Then
            lPC = 1009
        Else
            lPC = 1010
            oProps.Add("Control Screen")
        End If

        ' Verify Registration with following properties
        MyReg.VerifyRegDuringRun(15, lPC, oProps, "")

        ' Re-Enable the timer for the next run
        tmrReg.Enabled = True

    End Sub
End Class
End Namespace
