Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does, and answers
''' the modal windows that the program opens while a test acts.
''' </summary>
Friend Module Ui

    Private m_Thread As Thread
    ' A window of the forms' thread, through which the tests reach that thread.
    Private m_Anchor As Control
    Private ReadOnly m_Answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private m_Watch As System.Windows.Forms.Timer
    Private ReadOnly m_LoopEnded As New AutoResetEvent(False)

    ''' <summary>
    ''' The text of every message box answered so far.
    ''' </summary>
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Runs Action on the forms' thread.
    ''' </summary>
    Friend Sub Run(ByVal Action As Action)
        If Thread.CurrentThread Is m_Thread Then
            Action()
            Exit Sub
        End If
        If m_Thread Is Nothing Then StartThread()
        Dim Failure As Exception = Nothing
        m_Anchor.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  Action()
                                              Catch ex As Exception
                                                  Failure = ex
                                              End Try
                                          End Sub))
        If Failure IsNot Nothing Then Throw New Exception("On the forms' thread: " & Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Waits until the forms' thread has left its message loop, after the program has ended.
    ''' </summary>
    Friend Sub WaitForEnd()
        Assert.True(m_LoopEnded.WaitOne(10000), "The program did not end.")
    End Sub

    Friend Function [Get](Of T)(ByVal Getter As Func(Of T)) As T
        Dim Result As T
        Run(Sub() Result = Getter())
        Return Result
    End Function

    ''' <summary>
    ''' The next modal window whose type is named TypeName gets Handler.
    ''' </summary>
    Friend Sub Expect(ByVal TypeName As String, ByVal Handler As Action(Of Form))
        SyncLock m_Answers
            m_Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(TypeName, Handler))
        End SyncLock
    End Sub

    ''' <summary>
    ''' The next message box is answered with the button whose text is ButtonText.
    ''' </summary>
    Friend Sub ExpectMessage(ByVal ButtonText As String)
        Expect("MessageBoxForm", Sub(Box)
                                     Messages.Add(CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)))
                                     Click(Box, ButtonText)
                                 End Sub)
    End Sub

    Friend ReadOnly Property Pending As Integer
        Get
            SyncLock m_Answers
                Return m_Answers.Count
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Clicks the button with that text anywhere on the window.
    ''' </summary>
    Friend Sub Click(ByVal Parent As Control, ByVal ButtonText As String)
        For Each c As Control In Parent.Controls
            If TypeOf c Is Button AndAlso c.Text = ButtonText Then
                DirectCast(c, Button).PerformClick()
                Exit Sub
            End If
            Click(c, ButtonText)
        Next
    End Sub

    ''' <summary>
    ''' Raises one of a control's events through its protected On method, as Windows does.
    ''' </summary>
    Friend Sub Raise(ByVal Target As Object, ByVal OnMethod As String, ByVal Args As EventArgs)
        Dim Method As Reflection.MethodInfo = Nothing
        Dim t As Type = Target.GetType()
        Do While Method Is Nothing
            Method = t.GetMethod(OnMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        Run(Sub() Method.Invoke(Target, New Object() {Args}))
    End Sub

    Friend Sub Wait(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Run(Sub() Application.DoEvents())
            Thread.Sleep(20)
        Loop
    End Sub

    Private Sub StartThread()
        Dim Ready As New ManualResetEvent(False)
        m_Thread = New Thread(Sub()
                                  m_Anchor = New Control()
                                  m_Anchor.CreateControl()
                                  m_Watch = New System.Windows.Forms.Timer With {.Interval = 10}
                                  AddHandler m_Watch.Tick, AddressOf Watch_Tick
                                  m_Watch.Start()
                                  Ready.Set()
                                  ' An ended program leaves its message loop; the next one starts a new loop.
                                  Do
                                      Application.Run()
                                      m_LoopEnded.Set()
                                  Loop
                              End Sub)
        m_Thread.SetApartmentState(ApartmentState.STA)
        m_Thread.IsBackground = True
        m_Thread.Start()
        Ready.WaitOne()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Handler As Action(Of Form) = Nothing
        Dim Found As Form = Nothing
        SyncLock m_Answers
            If m_Answers.Count = 0 Then Exit Sub
            For Each f As Form In Application.OpenForms
                If f.Visible AndAlso f.Modal AndAlso f.GetType().Name = m_Answers.Peek().Key Then Found = f
            Next
            If Found Is Nothing Then Exit Sub
            Handler = m_Answers.Dequeue().Value
        End SyncLock
        ' Handler runs after this tick, so the timer goes on ticking and answers the windows that
        ' Handler opens too.
        m_Anchor.BeginInvoke(Handler, Found)
    End Sub

End Module
