''' <summary>
''' The licence check, always with an unregistered copy.
''' </summary>
Public Class RegistrationTests

    <Fact>
    Public Sub Start_Unregistered_RunsAsATrialWithTheControlScreenForcedOff()
        ' The program is ended first so the saved 1 is read at the next start, where an
        ' unregistered copy must turn it to 0 in SBOptions and in the saved settings.
        Program.End()
        SaveSetting(AppName, "Options", "ShowControlScreen", "1")
        Program.Start()
        Assert.Equal("0", Ui.Get(Function() SBOptions.Text("ShowControlScreen")))
        Assert.Equal("0", GetSetting(AppName, "Options", "ShowControlScreen"))
        Assert.False(Ui.Get(Function() Controller.Visible))
    End Sub

    <Fact>
    Public Sub ControlScreenBox_AsksForASerial_AndRefusesAnInvalidOne()
        Program.Start()
        Ui.Messages.Clear()
        InOptions(Sub(o)
                      o.TabControl1.SelectedTab = o.TabPage5
                      ' 12 is hexadecimal but fails the check digit, XYZ is not hexadecimal and
                      ' the last is empty; each attempt gives a notice before the serial box and a
                      ' refusal after it.
                      For Each Serial As String In {"12", "XYZ", ""}
                          Ui.ExpectMessage("OK")
                          Ui.Expect("Form", Sub(Ask)
                                                Ask.Controls.OfType(Of TextBox)().Single().Text = Serial
                                                Ui.Click(Ask, "OK")
                                            End Sub)
                          Ui.ExpectMessage("OK")
                          Ui.Raise(o.chkShowControlScreen, "OnClick", EventArgs.Empty)
                          Assert.Equal(CheckState.Unchecked, o.chkShowControlScreen.CheckState)
                      Next
                      ' Clearing a checked box asks nothing, so the count of 6 is two messages for
                      ' each of the three attempts.
                      o.chkShowControlScreen.CheckState = CheckState.Checked
                      Ui.Raise(o.chkShowControlScreen, "OnClick", EventArgs.Empty)
                      Assert.Equal(CheckState.Unchecked, o.chkShowControlScreen.CheckState)
                  End Sub, "OK")
        Assert.Equal(6, Ui.Messages.Count)
        Assert.StartsWith("Control Screen needs a registered copy", Ui.Messages(0))
        Assert.Equal("0", Ui.Get(Function() SBOptions.Text("ShowControlScreen")))
        Assert.False(Ui.Get(Function() Controller.Visible))
        ' No refused serial is saved.
        Assert.Equal("", GetSetting(Ui.Get(Function() Application.ProductName), "Registration", "Serial"))
    End Sub

    <Fact>
    Public Sub Serial_IsRefusedWhenEmptyNotHexadecimalOrWithAWrongCheckDigit()
        ' G0 is refused for its G; 12 and ABC are hexadecimal, so the check digit refuses them.
        For Each Serial As String In {"", "XYZ", "G0", "12", "ABC"}
            Assert.False(GALRARIX.Registration.RegMain.SerialValid(Serial), Serial)
        Next
    End Sub

    <Fact>
    Public Sub RunningCheck_PassesQuietlyWithTheControlScreenOff_AndNamesItWhenOn()
        Program.Start()
        Ui.Messages.Clear()
        Dim Timer As System.Windows.Forms.Timer = Ui.Get(Function() Board.tmrReg)
        ' With the control screen off, a tick shows no message and leaves the timer running.
        Ui.Raise(Timer, "OnTick", EventArgs.Empty)
        Assert.Empty(Ui.Messages)
        Assert.True(Ui.Get(Function() Timer.Enabled))
        Try
            Ui.Run(Sub() SBOptions.Text("ShowControlScreen") = "1")
            Ui.ExpectMessage("OK")
            ' Once ShowControlScreen is 1, the same tick must name the control screen in its one
            ' message.
            Ui.Raise(Timer, "OnTick", EventArgs.Empty)
            Assert.Contains("Control Screen", Ui.Messages.Single())
        Finally
            Ui.Run(Sub() SBOptions.Text("ShowControlScreen") = "0")
        End Try
    End Sub

    <Fact>
    Public Sub StartUp_WithoutAnUnlimitedTrial_QuitsAfterSayingWhereToRegister()
        Ui.Messages.Clear()
        ' A new RegMain has no unlimited trial, so with no valid serial saved VerifyRegStartUp
        ' shows the message with this URL and returns Quit.
        Dim Reg As New GALRARIX.Registration.RegMain With {.RegisterNowURL = "http://localhost/register"}
        Ui.ExpectMessage("OK")
        Assert.Equal(GALRARIX.Registration.RegMain.VerifyRegReturn.Quit, Ui.Get(Function() Reg.VerifyRegStartUp()))
        Assert.Contains("http://localhost/register", Ui.Messages.Single())
    End Sub

End Class
