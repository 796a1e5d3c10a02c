''' <summary>
''' The start, closing, the splash and help.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_OpensTheScoreboardWithItsDefaults()
        Program.StartAfresh()
        ' The start: My Application makes this same window its main form.
        Dim MainForm As Object = Ui.Get(Function()
                                             ' The test builds the application object itself and
                                             ' calls its protected OnCreateMainForm by reflection,
                                             ' so the main form is chosen as at startup without
                                             ' running that object's message loop.
                                             Dim Start As New My.MyApplication()
                                             GetType(My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Start, Nothing)
                                             Return Part(Of Form)(Start, "MainForm")
                                         End Function)
        ' Same checks identity: startup picks the very form instance the tests use as Board, not
        ' another copy.
        Assert.Same(Board, MainForm)
        Assert.Equal({"Horseshoe Scoreboard for League Doubles", "Home Team", "Visitor Team", "Player A Home g"},
                     Ui.Get(Function() {Board.lblTitle.Text, Board.lblTeamNameHome.Text, Board.lblTeamNameVisitor.Text, Board.lblTeamPlayerNameHomeA.Text}))
        Assert.Equal({"0", "0"}, Shown("lednScoreHomePlayerA"))
        Assert.Equal({"1", "1"}, Shown("lednCourt"))
        Assert.Equal({"2", "2"}, Shown("lednGame"))
        Assert.Equal({"0", "0"}, Shown("lednTotalVisitor"))
    End Sub

    <Fact>
    Public Sub Close_AsksFirst_NoKeepsItOpen_YesEndsTheProgram()
        Program.Start()
        ' Clearing first makes the list hold only the three prompts from the close attempts below.
        Ui.Messages.Clear()
        ' Each answer is queued before the action that opens the box, because the Ui timer answers
        ' modal windows as they appear; otherwise the modal box would block Run.
        Ui.ExpectMessage("No")
        Ui.Run(Sub() Board.Close())
        Ui.ExpectMessage("No")
        Ui.Raise(Controller.btnExit, "OnClick", EventArgs.Empty)
        ' Cancel starts False, so the assertion below shows that answering No made the handler
        ' cancel the close.
        Dim Closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Ui.ExpectMessage("No")
        Ui.Raise(Controller, "OnFormClosing", Closing)
        Assert.True(Closing.Cancel, "cancel")
        Assert.Equal(Enumerable.Repeat("Would you like to close the scoreboard?", 3), Ui.Messages)
        Assert.True(Ui.Get(Function() Board.Visible), "visible")

        Ui.ExpectMessage("Yes")
        Ui.Run(Sub() Board.Close())
        ' Answering Yes must end the program, and WaitForEnd only returns once the forms' thread
        ' has left Application.Run.
        Ui.WaitForEnd()
        Assert.Equal(0, Ui.Pending)
        Program.Forget()
    End Sub

    <Fact>
    Public Sub Splash_ShowsOverTheScoreboardAndClosesByItself()
        Program.End()
        Dim Opened As Date
        ' The handler runs once the splash shows as a modal window; for a Board at Left 100 and
        ' Width 800 and a splash 400 wide, it expects Left 100 + 400 \ 2 = 300.
        Ui.Expect("frmSplash", Sub(Splash)
                                   Opened = Now
                                   Assert.Same(Board, Splash.Owner)
                                   Assert.Equal(Board.Left + (Board.Width - Splash.Width) \ 2, Splash.Left, 1)
                               End Sub)
        Program.Start()
        Assert.Equal(0, Ui.Pending)
        ' At least 2.5 seconds pass between the splash opening and Start returning.
        Assert.InRange((Now - Opened).TotalSeconds, 2.5, 5)
        Ui.Run(Sub() Board.NewGame())
        Press(Keys.Q)
        Assert.Equal({"1", "1"}, Shown("lednScoreHomePlayerA"))
    End Sub

    <Fact>
    Public Sub Help_IsCentredOnTheScoreboardAndListsTheKeysBoundNow()
        Program.Start()
        Try
            Press(Keys.F1)
            ' The pause pumps the forms' thread so the help window can open before it is read.
            Ui.Wait(300)
            Dim Help As frmHelp = Ui.Get(Function() My.MyProject.Forms.frmHelp)
            ' Here / with CInt rounds to even: Left 100, Width 800 and Help.Width 301 give 349.5,
            ' which becomes 350.
            Assert.Equal(Ui.Get(Function() New Point(CInt(Board.Left + (Board.Width - Help.Width) / 2), CInt(Board.Top + (Board.Height - Help.Height) / 2))),
                         Ui.Get(Function() Help.Location))
            Assert.Contains("Q" & vbTab & "Home score player A +1", Ui.Get(Function() Help.lblKeys.Text))
            Ui.Run(Sub() Help.Close())

            InOptions(Sub(o) PressOn(o.ksHomeScorePlayerAPlus1, Keys.Z), "OK")
            Press(Keys.F1)
            Assert.Contains("Z" & vbTab & "Home score player A +1", Ui.Get(Function() My.MyProject.Forms.frmHelp.lblKeys.Text))
        Finally
            ' Finally also runs when an assertion fails, so the next test starts afresh rather
            ' than with Z bound.
            Program.StartAfresh()
        End Try
    End Sub

End Class
