''' <summary>
''' The options dialog and the options it keeps.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub KeyBinding_ChangedInOptions_ScoresWithTheNewKey_AndRefusesReservedKeys()
        Program.Start()
        Try
            Ui.Messages.Clear()
            InOptions(Sub(o)
                          ' Z becomes the key for home player A +1.
                          PressOn(o.ksHomeScorePlayerAPlus1, Keys.Z)
                          ' Each reserved key must bring up a message, answered OK, and leave the
                          ' binding at Z; F1 opens help, and digits and Up are taken by a selected
                          ' counter.
                          For Each Reserved As Keys In {Keys.D5, Keys.F1, Keys.Tab, Keys.Up}
                              Ui.ExpectMessage("OK")
                              PressOn(o.ksHomeScorePlayerAPlus1, Reserved)
                          Next
                          Assert.Equal(Keys.Z, o.ksHomeScorePlayerAPlus1.KeyCode)
                      End Sub, "OK")
            ' Four messages: one for each reserved key and none for Z.
            Assert.Equal(4, Ui.Messages.Count)
            Ui.Run(Sub() Board.NewGame())
            Press(Keys.Q)
            ' After the change Q no longer scores, and Z adds 1.
            Assert.Equal({"0", "0"}, Shown("lednScoreHomePlayerA"))
            Press(Keys.Z)
            Assert.Equal({"1", "1"}, Shown("lednScoreHomePlayerA"))

            InOptions(Sub(o)
                          Ui.ExpectMessage("Yes")
                          Ui.Click(o, "Reset All Keys")
                      End Sub, "OK")
            Press(Keys.Q)
            ' Reset All Keys, confirmed with Yes, brings Q back, taking the score from 1 to 2.
            Assert.Equal({"2", "2"}, Shown("lednScoreHomePlayerA"))
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub Colours_ChangedInOptions_ReachBothScreens_AndResetBringsTheDefaultsBack()
        Program.Start()
        Try
            InOptions(Sub(o) o.csHomeLEDs.SelectedColor = Color.Blue, "OK")
            Assert.Equal(Color.Blue.ToArgb(), Ui.Get(Function() Board.lednScoreHomePlayerA.ForeColor.ToArgb()))
            ' One colour reaches a home score on the board and the home total on the control
            ' screen.
            Assert.Equal(Color.Blue.ToArgb(), Ui.Get(Function() Controller.lednTotalHome.ForeColor.ToArgb()))

            InOptions(Sub(o)
                          o.TabControl1.SelectedTab = o.TabPage2
                          Ui.ExpectMessage("Yes")
                          Ui.Click(o, "Reset All Colors")
                      End Sub, "OK")
            ' Reset All Colors, confirmed with Yes, gives the home LEDs back their default green,
            ' 0, 192, 0.
            Assert.Equal(Color.FromArgb(0, 192, 0).ToArgb(), Ui.Get(Function() Controller.lednScoreHomePlayerA.ForeColor.ToArgb()))
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub Names_ChangedInOptions_ShowOnBothScreens_AndCancelChangesAndSavesNothing()
        Program.Start()
        Try
            InOptions(Sub(o)
                          o.tsTitle.Text = "Monday Night League"
                          o.tsTeamNameHome.Text = "Ringers"
                          o.tsPlayerBNameVisitor.Text = "Pat"
                      End Sub, "OK")
            ' The first three values are the board's labels, the last three the control screen's,
            ' so each name must show on both.
            Assert.Equal({"Monday Night League", "Ringers", "Pat", "Monday Night League", "Ringers", "Pat"},
                         Ui.Get(Function() {Board.lblTitle.Text, Board.lblTeamNameHome.Text, Board.lblTeamPlayerNameVistorB.Text,
                                            Controller.lblTitle.Text, Controller.lblTeamNameHome.Text, Controller.lblTeamPlayerNameVistorB.Text}))

            InOptions(Sub(o) o.tsTitle.Text = "Not Kept", "Cancel")
            Assert.Equal("Monday Night League", Ui.Get(Function() Board.lblTitle.Text))
            ' Cancel discards the new title on screen and in the saved settings, which still hold
            ' the title saved by OK.
            Assert.Equal("Monday Night League", GetSetting(AppName, "Options", "Title"))
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub DigitType_ChosenInOptions_ReachesEveryLED()
        Program.Start()
        Try
            InOptions(Sub(o) o.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Font, "OK")
            Assert.All(Ui.Get(Function() AllOf(Of GALRARIX.LED.LEDNumber)(Board).Concat(AllOf(Of GALRARIX.LED.LEDNumber)(Controller)).Select(Function(n) n.DigitType).ToList()),
                       Sub(t) Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, t))
            ' Switching back to Segments must also reach the LEDs, checked on the control screen's
            ' court LED.
            InOptions(Sub(o) o.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Segments, "OK")
            Assert.Equal(GALRARIX.LED.LEDTypeEnum.Segments, Ui.Get(Function() Controller.lednCourt.DigitType))
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub SavedOptions_AreShownAgainAfterARestart()
        Program.Start()
        Try
            InOptions(Sub(o)
                          o.tsTeamNameVisitor.Text = "Horseshoers"
                          PressOn(o.ksNewGame, Keys.G)
                          o.csNumberBackground.SelectedColor = Color.Navy
                          o.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Font
                      End Sub, "OK")
            ' End then Start, unlike StartAfresh, keeps the saved settings, so the new forms must
            ' load all four changed options from them.
            Program.End()
            Program.Start()
            Assert.Equal("Horseshoers", Ui.Get(Function() Board.lblTeamNameVisitor.Text))
            Assert.Equal(Keys.G, Ui.Get(Function() SBOptions("NewGame")))
            Assert.Equal(Color.Navy.ToArgb(), Ui.Get(Function() Board.lednGame.BackColor.ToArgb()))
            Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, Ui.Get(Function() Board.lednGame.DigitType))
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub OptionStore_CopyIsIndependent_AndLoadDefaultKeepsOtherGroups()
        Dim Store As New GALRARIX.Options.OptionStore()
        Store.KeyAdd("Score", Keys.Q, "")
        Store.TextAdd("Name", "Home", "Names")
        Store.KeyDisallow(Keys.F1)
        Dim Page As New GALRARIX.Options.OptionStore()
        Page.Copy(Store)
        ' Changing Page leaves Store at Q, so Copy gives Page its own values, while the disallowed
        ' F1 comes across too.
        Page("Score") = Keys.Z
        Page.Text("Name") = "Away"
        Assert.Equal(Keys.Q, Store("Score"))
        Assert.False(Page.KeyAllowed(Keys.F1))
        ' LoadDefault resets only options of the group it is given: Score goes back to Q, while
        ' Name, added under Names, stays Away.
        Page.LoadDefault("Score", "")
        Page.LoadDefault("Name", "")
        Assert.Equal(Keys.Q, Page("Score"))
        Assert.Equal("Away", Page.Text("Name"))
    End Sub

End Class
