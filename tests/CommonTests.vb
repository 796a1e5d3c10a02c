''' <summary>
''' Full screen, stretching, the highlight and the options that reach every control.
''' </summary>
Public Class CommonTests

    ''' <summary>
    ''' The board's border style and window state are recorded before the first F11, since the
    ''' second F11 must give back exactly those; full screen means no border and bounds equal to
    ''' those of the screen the board is on.
    ''' </summary>
    <Fact>
    Public Sub F11_SwitchesEachWindowAloneBetweenFullScreenAndItsWindow()
        Program.Start()
        Dim Style As FormBorderStyle = Ui.Get(Function() Board.FormBorderStyle)
        Dim State As FormWindowState = Ui.Get(Function() Board.WindowState)
        Press(Keys.F11)
        Assert.Equal(FormBorderStyle.None, Ui.Get(Function() Board.FormBorderStyle))
        Assert.Equal(Ui.Get(Function() Screen.FromControl(Board).Bounds), Ui.Get(Function() Board.Bounds))
        Press(Keys.F11)
        Assert.Equal(Style, Ui.Get(Function() Board.FormBorderStyle))
        Assert.Equal(State, Ui.Get(Function() Board.WindowState))

        ' The control screen is toggled through its own KeyDown while the board keeps its recorded
        ' style, so each window's full-screen state is kept apart; the control screen is then
        ' expected back at Sizable.
        Ui.Raise(Controller, "OnKeyDown", New KeyEventArgs(Keys.F11))
        Assert.Equal(FormBorderStyle.None, Ui.Get(Function() Controller.FormBorderStyle))
        Assert.Equal(Style, Ui.Get(Function() Board.FormBorderStyle))
        Ui.Raise(Controller, "OnKeyDown", New KeyEventArgs(Keys.F11))
        Assert.Equal(FormBorderStyle.Sizable, Ui.Get(Function() Controller.FormBorderStyle))
    End Sub

    <Fact>
    Public Sub Resize_ScalesDigitsFontsAndPlaces_AndCentresAWiderLayout()
        Program.Start()
        Try
            ' Both sizes are wider than the design's proportions, so the layout is centred.
            Dim Layout As Func(Of Integer()) = Function() {Board.lednScoreHomePlayerA.FontSize, Board.lednScoreHomePlayerA.Left,
                                                            Board.lednScoreHomePlayerA.Top, CInt(Board.lblTitle.Font.Size)}
            Ui.Run(Sub()
                       Board.WindowState = FormWindowState.Normal
                       Board.ClientSize = New Size(1000, 400)
                   End Sub)
            Dim Small As Integer() = Ui.Get(Layout)
            Ui.Run(Sub() Board.ClientSize = New Size(2000, 800))
            Dim Large As Integer() = Ui.Get(Layout)
            ' Doubling the client size from 1000×400 to 2000×800 must double each of the four
            ' values within 2 for rounding: a FontSize of 40, for example, must become 78 to 82.
            For n As Integer = 0 To Small.Length - 1
                Assert.InRange(Large(n), 2 * Small(n) - 2, 2 * Small(n) + 2)
            Next
            Dim Title As Rectangle = Ui.Get(Function() Board.lblTitle.Bounds)
            ' The title's left and right margins must match within 2 pixels and its left edge must
            ' lie over 100 pixels in, so the wider layout is centred, not left at the edge.
            Assert.InRange(Title.Left - (2000 - Title.Right), -2, 2)
            Assert.True(Title.Left > 100)
            Ui.Run(Sub() Board.ClientSize = New Size(1000, 400))
            ' Going back to 1000×400 must give exactly the first values, so repeated resizes let
            ' no rounding build up.
            Assert.Equal(Small, Ui.Get(Layout))
        Finally
            Program.End()
        End Try
    End Sub

    <Fact>
    Public Sub Highlight_FramesTheSelectedLED_JustBehindIt()
        Program.Start()
        Try
            InOptions(Sub(o) o.udSelectedThickness.Value = 3, "OK")
            Dim Court As Control = Ui.Get(Function() Board.lednCourt)
            Ui.Raise(Court, "OnEnter", EventArgs.Empty)
            Dim Frame As GALRARIX.Common.Highlight = Ui.Get(Function() Board.MyHighlight)
            ' The border is the chosen thickness, 3, times ThicknessProportion, and the frame is
            ' the court LED grown by it on every side: with a proportion of 2, a 100×50 LED gives
            ' a 112×62 frame.
            Dim Border As Integer = Ui.Get(Function() CInt(3 * Frame.ThicknessProportion))
            Dim Expected As Rectangle = Ui.Get(Function() Court.Bounds)
            Expected.Inflate(Border, Border)
            Assert.True(Ui.Get(Function() Frame.Visible))
            Assert.Equal(Expected, Ui.Get(Function() Frame.Bounds))
            ' A higher child index lies further back, so one above the LED's index puts the frame
            ' directly behind it.
            Assert.Equal(Ui.Get(Function() Board.Controls.GetChildIndex(Court) + 1), Ui.Get(Function() Board.Controls.GetChildIndex(Frame)))
            Assert.Equal(Color.Orange.ToArgb(), Ui.Get(Function() Frame.BackColor.ToArgb()))

            Ui.Run(Sub() Frame.HideHighlight = True)
            Assert.False(Ui.Get(Function() Frame.Visible))
        Finally
            ' StartAfresh, because OK saved the thickness and later tests expect the defaults.
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub Stretch_MovesAHighlightFromItsPlace_AndLeavesColumnsAddedAfterRecording()
        Dim Outer As New Panel With {.ClientSize = New Size(200, 100)}
        Dim Frame As New GALRARIX.Common.Highlight With {.Location = New Point(50, 30)}
        Dim List As New ListView()
        Outer.Controls.AddRange({Frame, List})
        Dim Layout As New GALRARIX.Common.Stretch(Outer)
        ' The column is added after recording, so it is not among the recorded properties and
        ' keeps its 40 pixels while the panel doubles.
        Layout.RecordProps()
        List.Columns.Add("Added", 40)
        Outer.ClientSize = New Size(400, 200)
        Layout.StretchProps()
        ' The panel doubles from 200×100 to 400×200, so the highlight at (50, 30) must move to
        ' (100, 60).
        Assert.Equal(New Point(100, 60), Frame.Location)
        Assert.Equal(40, List.Columns(0).Width)
    End Sub

    <Fact>
    Public Sub AppliedOptions_NumberBackgroundAndTextColourReachEveryLEDAndLabel()
        Program.Start()
        Try
            InOptions(Sub(o)
                          o.csNumberBackground.SelectedColor = Color.Navy
                          o.csText.SelectedColor = Color.Yellow
                      End Sub, "OK")
            For Each Screen As Form In {Board, Controller}
                ' Every LEDNumber and Label at any depth on both forms is checked, so one control
                ' the options miss fails the test.
                Assert.All(Ui.Get(Function() AllOf(Of GALRARIX.LED.LEDNumber)(Screen).Select(Function(n) n.BackColor.ToArgb()).ToList()), Sub(c) Assert.Equal(Color.Navy.ToArgb(), c))
                Assert.All(Ui.Get(Function() AllOf(Of Label)(Screen).Select(Function(l) l.ForeColor.ToArgb()).ToList()), Sub(c) Assert.Equal(Color.Yellow.ToArgb(), c))
            Next
        Finally
            Program.StartAfresh()
        End Try
    End Sub

    <Fact>
    Public Sub SetProperty_ReachesNestedControlsOfTheType_ExceptThoseSkipped()
        Dim Outer As New Panel()
        Dim Inner As New Panel()
        Dim Nested As New Label With {.Name = "Nested"}
        Dim Skipped As New Label With {.Name = "Skipped"}
        Dim Number As New GALRARIX.LED.LEDNumber()
        Outer.Controls.Add(Inner)
        Inner.Controls.AddRange({Nested, Skipped, Number})
        Dim Skip As New Collection From {Skipped}
        ' Nested sits inside Inner, so SetProperty must reach two levels down; Skipped is a Label
        ' but is listed in Skip, so it keeps its colour.
        GALRARIX.Common.CommonFunctions.SetProperty(Outer, GetType(Label), "ForeColor", Color.Red, Skip)
        GALRARIX.Common.CommonFunctions.SetDigitType(Outer, GALRARIX.LED.LEDTypeEnum.Font, Nothing)
        Assert.Equal(Color.Red, Nested.ForeColor)
        Assert.NotEqual(Color.Red, Skipped.ForeColor)
        Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, Number.DigitType)
        Assert.Null(GALRARIX.Common.CommonFunctions.ControlCollectionToNameCollection(Nothing))
    End Sub

End Class
