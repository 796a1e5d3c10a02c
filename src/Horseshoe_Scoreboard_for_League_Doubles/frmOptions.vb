' Runs the options dialog, which edits a private copy of the shared SBOptions store rather than
' SBOptions itself. On load the copy is filled from SBOptions, and the key and color selectors are
' registered by option name with two transfer helpers before those helpers fill them from the
' copy. While the dialog is open, each text box, the spinner, the digit-type selector and the
' checkbox write their value back into the copy as it changes. When the form closes with an OK
' result, the copy is written into SBOptions and saved to the registry, so any other close
' discards the edits.
Namespace Horseshoe_Scoreboard_for_League_Doubles
Public Class frmOptions

    ''' <summary>
    ''' Working copy of the options that every control on the page reads from and writes to, so
    ''' Cancel can drop all edits by never copying them back.
    ''' </summary>
    Dim PageOptionStore As New GALRARIX.Options.OptionStore()

    ''' <summary>
    ''' Both helpers receive the page copy at construction, so their LoadFromStore calls read the
    ''' copied values.
    ''' </summary>
    Dim KeyT As New GALRARIX.Options.KeyTransfer(PageOptionStore)
    Dim ColorT As New GALRARIX.Options.ColorTransfer(PageOptionStore)

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub tsTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTitle.Load

    End Sub

    ''' <summary>
    ''' Runs for every close, including the title-bar close box, but only the OK button sets
    ''' DialogResult to OK, so only that path commits. Copy must precede SaveToRegistry or the saved
    ''' values would be the old ones.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'if clicked OK

        If DialogResult = Windows.Forms.DialogResult.OK Then
            SBOptions.Copy(PageOptionStore)
            SBOptions.SaveToRegistry("Horseshoe Scoreboard for League Doubles")
        End If

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The Copy from SBOptions must come first, because everything below fills controls from
    ''' PageOptionStore.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'copy our main options in this page
        PageOptionStore.Copy(SBOptions)

        KeyT.AddKeySelect(Me.ksHomeScorePlayerAPlus1, "HomeScorePlayerAPlus1")
        KeyT.AddKeySelect(Me.ksHomeScorePlayerAPlus3, "HomeScorePlayerAPlus3")

        KeyT.AddKeySelect(Me.ksHomeRingersPlayerAPlus1, "HomeRingersPlayerAPlus1")

        KeyT.AddKeySelect(Me.ksHomeScorePlayerBPlus1, "HomeScorePlayerBPlus1")
        KeyT.AddKeySelect(Me.ksHomeScorePlayerBPlus3, "HomeScorePlayerBPlus3")

        KeyT.AddKeySelect(Me.ksHomeRingersPlayerBPlus1, "HomeRingersPlayerBPlus1")

        KeyT.AddKeySelect(Me.ksVisitorScorePlayerAPlus1, "VisitorScorePlayerAPlus1")
        KeyT.AddKeySelect(Me.ksVisitorScorePlayerAPlus3, "VisitorScorePlayerAPlus3")
        KeyT.AddKeySelect(Me.ksvisitorringersPlayerAPlus1, "VisitorRingersPlayerAPlus1")

        KeyT.AddKeySelect(Me.ksVisitorScorePlayerBPlus1, "VisitorScorePlayerBPlus1")
        KeyT.AddKeySelect(Me.ksVisitorScorePlayerBPlus3, "VisitorScorePlayerBPlus3")
        KeyT.AddKeySelect(Me.ksvisitorringersPlayerBPlus1, "VisitorRingersPlayerBPlus1")

        KeyT.AddKeySelect(Me.ksShoesPitchedPlus2, "ShoesPitchedPlus2")
        KeyT.AddKeySelect(Me.ksNewGame, "NewGame")

        ' Called after all AddKeySelect registrations, so every registered key selector gets its
        ' stored value.
        KeyT.LoadFromStore()

        ColorT.AddColorSelect(Me.csText, "Text")
        ColorT.AddColorSelect(Me.csFormBackground, "FormBackground")
        ColorT.AddColorSelect(Me.csNumberBackground, "NumberBackground")

        ColorT.AddColorSelect(Me.csHomeLEDs, "HomeScores")
        ColorT.AddColorSelect(Me.csVistorLEDs, "VisitorScores")
        ColorT.AddColorSelect(Me.csCourtGameLEDs, "CourtGameShoes")
        ColorT.AddColorSelect(Me.csSelectedElement, "SelectedElement")

        ' Same order as the keys: register every color selector, then fill them in one pass.
        ColorT.LoadFromStore()


        ' Assigning Value raises ValueChanged, which writes the same value straight back into the
        ' copy, so nothing changes. Text fields later in this method round-trip through their
        ' TextChanged handlers the same way.
        udSelectedThickness.Value = PageOptionStore.Text("SelectedThicknes")

        tsTitle.Text = PageOptionStore.Text("Title")
        tsTeamNameHome.Text = PageOptionStore.Text("TeamNameHome")
        tsTeamNameVisitor.Text = PageOptionStore.Text("TeamNameVisitor")
        tsPlayerANameHome.Text = PageOptionStore.Text("PlayerANameHome")
        tsPlayerBNameHome.Text = PageOptionStore.Text("PlayerBNameHome")
        tsPlayerANameVisitor.Text = PageOptionStore.Text("PlayerANameVisitor")
        tsPlayerBNameVisitor.Text = PageOptionStore.Text("PlayerBNameVisitor")

        ' Setting CheckState in code does not raise Click, so the feature check in
        ' chkShowControlScreen_Click is not run on load.
        chkShowControlScreen.CheckState = PageOptionStore.Text("ShowControlScreen")

        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing here lets FormClosed see Cancel and skip the copy back to SBOptions.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The OK result set here is what FormClosed tests before committing the page copy.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnResetKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click

        ' Asks first because the reset replaces every key assignment on the page at once;
        ' answering No leaves them as they are.
        If MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset All Keys?") = MsgBoxResult.Yes Then
            KeyT.LoadFromDefaults("")
        End If

    End Sub

    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click


        ' Same confirmation as for keys, applied to all registered color selectors.
        If MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset All Colors?") = MsgBoxResult.Yes Then
            ColorT.LoadFromDefaults("")
        End If


    End Sub

    Private Sub udSelectedThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        ' Stored under the same "SelectedThicknes" name that the Load handler reads, so the value
        ' survives the round trip.
        PageOptionStore.Text("SelectedThicknes") = udSelectedThickness.Value
    End Sub

    Private Sub tsTeamNameHome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameHome.TextChanged
        PageOptionStore.Text("TeamNameHome") = tsTeamNameHome.Text
    End Sub

    Private Sub tsTeamNameVisitor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameVisitor.TextChanged
        PageOptionStore.Text("TeamNameVisitor") = tsTeamNameVisitor.Text
    End Sub

    Private Sub tsTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTitle.TextChanged
        PageOptionStore.Text("Title") = tsTitle.Text
    End Sub

    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As GALRARIX.Options.DigitTypeSelect, ByVal NewSetting As GALRARIX.LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        ' Records the new LED digit type in the page copy as soon as the selector reports a
        ' change.
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub chkShowControlScreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.CheckedChanged

    End Sub

    Private Sub chkShowControlScreen_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.CheckStateChanged

    End Sub

    Private Sub chkShowControlScreen_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkShowControlScreen.Validating

    End Sub

    Private Sub chkShowControlScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.Click
        ' For an auto-check CheckBox the state has already toggled when Click fires, so Checked
        ' here means the user just turned the option on. Unchecking skips the feature check
        ' entirely.
        If chkShowControlScreen.CheckState = CheckState.Checked Then

            ' If feature 1010 reports Disable, the tick is reverted, so a disabled feature can
            ' never be saved as Checked.
            If MyReg.FeatureEnable(1010, "Control Screen") = GALRARIX.Registration.RegMain.FeatureStateReturn.Disable Then
                chkShowControlScreen.CheckState = CheckState.Unchecked
            End If

        End If
        ' Runs on every click, so the store always matches the box, including after a revert.
        PageOptionStore.Text("ShowControlScreen") = chkShowControlScreen.CheckState
    End Sub

    Private Sub ksHomeScorePlayerAPlus1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ksHomeScorePlayerAPlus1.Load

    End Sub

    Private Sub tsPlayerANameHome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPlayerANameHome.TextChanged
        ' Each player-name box updates its own key on every keystroke, matching the team-name and
        ' title handlers above.
        PageOptionStore.Text("PlayerANameHome") = tsPlayerANameHome.Text
    End Sub

    Private Sub tsPlayerBNameHome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPlayerBNameHome.TextChanged
        PageOptionStore.Text("PlayerBNameHome") = tsPlayerBNameHome.Text
    End Sub

    Private Sub tsPlayerANameVisitor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPlayerANameVisitor.TextChanged
        PageOptionStore.Text("PlayerANameVisitor") = tsPlayerANameVisitor.Text
    End Sub

    Private Sub tsPlayerBNameVisitor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPlayerBNameVisitor.TextChanged
        PageOptionStore.Text("PlayerBNameVisitor") = tsPlayerBNameVisitor.Text
    End Sub
End Class
End Namespace
