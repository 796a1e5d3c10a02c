Imports System.Threading

' The tests share one program and its saved settings, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as its start joins it: the default instance of the scoreboard, with the control
''' screen that it drives.
''' </summary>
Friend Module Program

    Friend Const AppName As String = "Horseshoe Scoreboard for League Doubles"

    ' A run starts from the defaults, whatever an earlier run left saved.
    Sub New()
        Try
            DeleteSetting(AppName)
        Catch ex As ArgumentException
        End Try
    End Sub

    ' Default instances belong to a thread, so they are fetched on the forms' thread.

    Friend ReadOnly Property Board As frmScoreboard
        Get
            Return Ui.Get(Function() My.MyProject.Forms.frmScoreboard)
        End Get
    End Property

    Friend ReadOnly Property Controller As frmController
        Get
            Return Ui.Get(Function() My.MyProject.Forms.frmController)
        End Get
    End Property

    ''' <summary>
    ''' Shows the scoreboard unless it is up. Its splash is modal, so this returns once the splash
    ''' has closed.
    ''' </summary>
    Friend Sub Start()
        Ui.Run(Sub() If Not Board.Visible Then Board.Show())
    End Sub

    ''' <summary>
    ''' Ends the program, forgets its saved options and starts it again with its defaults.
    ''' </summary>
    Friend Sub StartAfresh()
        [End]()
        Try
            DeleteSetting(AppName)
        Catch ex As ArgumentException
        End Try
        Start()
    End Sub

    Friend Sub [End]()
        Ui.Run(Sub() Application.Exit())
        Ui.WaitForEnd()
        Forget()
    End Sub

    ''' <summary>
    ''' After the program has ended, lets the next run make its forms anew, as a new process does.
    ''' </summary>
    Friend Sub Forget()
        Ui.Run(Sub()
                   My.MyProject.Forms.frmScoreboard = Nothing
                   My.MyProject.Forms.frmController = Nothing
               End Sub)
    End Sub

    Friend Sub Press(ByVal Key As Keys)
        Ui.Run(Sub() Board.frmScoreboard_KeyDown(Board, New KeyEventArgs(Key)))
    End Sub

    ''' <summary>
    ''' F2, Change on the options dialog, then the button named ButtonText.
    ''' </summary>
    Friend Sub InOptions(ByVal Change As Action(Of frmOptions), ByVal ButtonText As String)
        Ui.Expect("frmOptions", Sub(f)
                                    Change(DirectCast(f, frmOptions))
                                    Ui.Click(f, ButtonText)
                                End Sub)
        Press(Keys.F2)
        Assert.Equal(0, Ui.Pending)
    End Sub

    ''' <summary>
    ''' A click on the key box, then Key, as a user changes a binding.
    ''' </summary>
    Friend Sub PressOn(ByVal Selector As GALRARIX.Options.KeySelect, ByVal Key As Keys)
        Dim Box As TextBox = Selector.Controls.OfType(Of TextBox)().Single()
        Ui.Raise(Box, "OnClick", EventArgs.Empty)
        Ui.Raise(Box, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    ''' <summary>
    ''' The Text of the LEDNumber of that name on the scoreboard and on the control screen.
    ''' </summary>
    Friend Function Shown(ByVal LEDName As String) As String()
        Return Ui.Get(Function() New String() {Part(Of Control)(Board, LEDName).Text, Part(Of Control)(Controller, LEDName).Text})
    End Function

    ''' <summary>
    ''' The Friend member Name of Owner, such as a control of a form.
    ''' </summary>
    Friend Function Part(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return DirectCast(Owner.GetType().GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>
    ''' Every control of type T at any depth under Parent.
    ''' </summary>
    Friend Function AllOf(Of T As Control)(ByVal Parent As Control) As List(Of T)
        Dim Found As New List(Of T)
        For Each c As Control In Parent.Controls
            If TypeOf c Is T Then Found.Add(DirectCast(c, T))
            Found.AddRange(AllOf(Of T)(c))
        Next
        Return Found
    End Function

End Module
