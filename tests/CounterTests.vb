''' <summary>
''' The counters: LED digits driven by number handlers.
''' </summary>
Public Class CounterTests

    ''' <summary>
    ''' Each row is a key, the LEDNumber it raises and its Text after one press from a new game: +1
    ''' or +3 for a score, +1 for ringers, +2 for shoes pitched.
    ''' </summary>
    Public Shared ReadOnly ScoreKeys As Object()() = {
        New Object() {Keys.Q, "lednScoreHomePlayerA", "1"}, New Object() {Keys.W, "lednScoreHomePlayerA", "3"},
        New Object() {Keys.E, "lednRingersHomePlayerA", "1"},
        New Object() {Keys.A, "lednScoreHomePlayerB", "1"}, New Object() {Keys.S, "lednScoreHomePlayerB", "3"},
        New Object() {Keys.D, "lednRingersHomePlayerB", "1"},
        New Object() {Keys.I, "lednScoreVisitorPlayerA", "1"}, New Object() {Keys.O, "lednScoreVisitorPlayerA", "3"},
        New Object() {Keys.P, "lednRingersVisitorPlayerA", "1"},
        New Object() {Keys.J, "lednScoreVisitorPlayerB", "1"}, New Object() {Keys.K, "lednScoreVisitorPlayerB", "3"},
        New Object() {Keys.L, "lednRingersVisitorPlayerB", "1"},
        New Object() {Keys.Y, "lednShoesPitched", "2"}}

    <Theory, MemberData(NameOf(ScoreKeys))>
    Public Sub ScoreKey_AddsToItsCounterOnBothScreens(ByVal Key As Keys, ByVal LEDName As String, ByVal Expected As String)
        Program.Start()
        Ui.Run(Sub() Board.NewGame())
        Press(Key)
        ' Shown reads both forms, so the new value must reach the control screen too.
        Assert.Equal({Expected, Expected}, Shown(LEDName))
    End Sub

    <Fact>
    Public Sub Totals_AreBothScoresPlusHandicap_OnceEitherScoreIsAboveZero()
        Program.Start()
        Ui.Run(Sub()
                   Board.NewGame()
                   Board.hHandicapH.Value = "5"
                   Board.hHandicapV.Value = "0"
               End Sub)
        ' A home handicap of 5 is not yet counted while both home scores are 0.
        Assert.Equal({"0", "0"}, Shown("lednTotalHome"))
        Press(Keys.Q)
        Press(Keys.S)
        ' Q adds 1 to home player A and S adds 3 to home player B, so the total is 1 + 3 + 5 = 9.
        Assert.Equal({"9", "9"}, Shown("lednTotalHome"))
        Ui.Run(Sub() Board.hHandicapH.Value = "2")
        ' A new handicap of 2 recomputes the total at once: 1 + 3 + 2 = 6.
        Assert.Equal({"6", "6"}, Shown("lednTotalHome"))
        Press(Keys.J)
        ' With a visitor handicap of 0, J's point for visitor player B makes a total of 1.
        Assert.Equal({"1", "1"}, Shown("lednTotalVisitor"))
    End Sub

    <Fact>
    Public Sub Counters_StayBetweenTheirBounds()
        Program.Start()
        Ui.Run(Sub()
                   Board.NewGame()
                   Board.hScoreHA.Value = "98"
               End Sub)
        Press(Keys.W)
        ' 98 plus 3 would be 101, but the score stops at 99.
        Assert.Equal({"99", "99"}, Shown("lednScoreHomePlayerA"))
        Ui.Run(Sub() Board.NewGame())
        Ui.Raise(Controller.btnHAScoreMinus1, "OnClick", EventArgs.Empty)
        ' Minus 1 at 0 stays 0, and court and game, set to 1, stay 1 after minus 1, so their lower
        ' bound is 1.
        Assert.Equal({"0", "0"}, Shown("lednScoreHomePlayerA"))
        Ui.Run(Sub()
                   Board.hCourt.Value = "1"
                   Board.hGame.Value = "1"
                   Board.CourtMinus1()
                   Board.GameMinus1()
               End Sub)
        Assert.Equal({"1", "1"}, Shown("lednCourt"))
        Assert.Equal({"1", "1"}, Shown("lednGame"))
    End Sub

    <Fact>
    Public Sub SelectedCounter_TakesDigitsAndUp_ButATotalDoesNot()
        Program.Start()
        Ui.Run(Sub() Board.NewGame())
        Dim Court As Control = Ui.Get(Function() Board.lednCourt)
        Ui.Raise(Court, "OnEnter", EventArgs.Empty)
        Ui.Raise(Court, "OnKeyDown", New KeyEventArgs(Keys.D4))
        ' A digit from the main row or the number pad is appended to a selected counter: 4 then 2
        ' gives 42.
        Assert.Equal({"4", "4"}, Shown("lednCourt"))
        Ui.Raise(Court, "OnKeyDown", New KeyEventArgs(Keys.NumPad2))
        Assert.Equal({"42", "42"}, Shown("lednCourt"))

        Dim Game As Control = Ui.Get(Function() Board.lednGame)
        Dim Before As Integer = CInt(Shown("lednGame")(0))
        Ui.Raise(Game, "OnEnter", EventArgs.Empty)
        Ui.Raise(Game, "OnKeyDown", New KeyEventArgs(Keys.Up))
        ' Up adds 1 to the selected game number, read here from the control screen's copy.
        Assert.Equal(CStr(Before + 1), Shown("lednGame")(1))

        Dim Total As Control = Ui.Get(Function() Board.lednTotalVisitor)
        Ui.Raise(Total, "OnEnter", EventArgs.Empty)
        Ui.Raise(Total, "OnKeyDown", New KeyEventArgs(Keys.D7))
        ' A selected total takes no typed digit and stays 0.
        Assert.Equal({"0", "0"}, Shown("lednTotalVisitor"))
    End Sub

    <Fact>
    Public Sub NewGame_AfterYes_ClearsTheGameAndAdvancesItsNumber()
        Program.Start()
        Ui.Run(Sub()
                   Board.NewGame()
                   Board.hCourt.Value = "3"
                   Board.hHandicapV.Value = "4"
               End Sub)
        For Each Key As Keys In {Keys.Q, Keys.E, Keys.I, Keys.Y}
            Press(Key)
        Next
        Dim Game As Integer = CInt(Shown("lednGame")(0))

        Ui.ExpectMessage("No")
        ' Answering No leaves the game as it was, so player A's score is still 1.
        Press(Keys.N)
        Assert.Equal({"1", "1"}, Shown("lednScoreHomePlayerA"))

        Ui.ExpectMessage("Yes")
        Press(Keys.N)
        ' Pending must be 0, so the expected question was asked and answered Yes.
        Assert.Equal(0, Ui.Pending)
        For Each Name As String In {"lednScoreHomePlayerA", "lednRingersHomePlayerA", "lednScoreVisitorPlayerA", "lednShoesPitched", "lednTotalHome", "lednTotalVisitor"}
            Assert.Equal({"0", "0"}, Shown(Name))
        Next
        ' Yes clears scores, ringers, shoes and totals and adds 1 to the game, while the court, 3,
        ' and the visitor handicap, 4, are kept.
        Assert.Equal(CStr(Game + 1), Shown("lednGame")(0))
        Assert.Equal({"3", "3"}, Shown("lednCourt"))
        Assert.Equal({"4", "4"}, Shown("lednHandicapVisitor"))
    End Sub

    <Fact>
    Public Sub LEDNumber_SizeFollowsItsDigitSettings()
        Dim Number As New GALRARIX.LED.LEDNumber With {.FontSize = 100, .Spacing = 15, .PaddingHoriz = 10, .PaddingVertical = 10, .MaxValue = 99}
        ' Lowering FontSize by 10 lowers the height by 10, from 120 to 110, and the width by 12.
        Assert.Equal(New Size(147, 120), Number.Size)
        Number.FontSize = 90
        Assert.Equal(New Size(135, 110), Number.Size)
        Number.MaxValue = 9
        ' MaxValue 9 needs one digit instead of two, so the width drops from 135 to 70 while the
        ' height and font size stay.
        Assert.Equal(New Size(70, 110), Number.Size)
        Assert.Equal(90, Number.FontDigitFont.Size)
    End Sub

End Class
