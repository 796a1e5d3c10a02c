Namespace GALRARIX.Handlers

''' <summary>
''' One counter: its Value stays between MinValue and MaxValue and shows on every LEDNumber given to
''' AddLEDNumber. Where UserEditable, the LEDNumber that has focus takes digits, Up and Down.
''' </summary>
Public Class NumberHandler

    Public Enum ValueChangedReason
        Code
        Keyboard
    End Enum

    Public Event ValueChanged(ByVal NewValue As String, ByVal Reason As ValueChangedReason)

    Private ReadOnly m_MinValue As Long
    Private ReadOnly m_MaxValue As Long
    Private ReadOnly m_UserEditable As Boolean
    Private ReadOnly m_LEDNumbers As New List(Of GALRARIX.LED.LEDNumber)
    Private m_Value As String
    ' The digits typed since one of the LEDNumbers took focus.
    Private m_Typed As String = ""

    Public Sub New(ByVal MinValue As Long, ByVal MaxValue As Long, ByVal RollOver As Boolean, ByVal UserEditable As Boolean, ByVal LeadingZeros As Boolean)
        m_MinValue = MinValue
        m_MaxValue = MaxValue
        m_UserEditable = UserEditable
        m_Value = CStr(MinValue)
    End Sub

    Public Property Value As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            SetValue(value, ValueChangedReason.Code)
        End Set
    End Property

    Private Sub SetValue(ByVal NewValue As String, ByVal Reason As ValueChangedReason)
        Dim Clamped As String = CStr(CLng(Math.Min(Math.Max(Val(NewValue), m_MinValue), m_MaxValue)))
        If Clamped = m_Value Then Exit Sub
        m_Value = Clamped
        For Each Number As GALRARIX.LED.LEDNumber In m_LEDNumbers
            Number.Text = m_Value
        Next
        RaiseEvent ValueChanged(m_Value, Reason)
    End Sub

    Public Sub AddLEDNumber(ByVal Number As GALRARIX.LED.LEDNumber)
        m_LEDNumbers.Add(Number)
        Number.Text = m_Value
        AddHandler Number.Enter, Sub() m_Typed = ""
        AddHandler Number.KeyDown, AddressOf Number_KeyDown
    End Sub

    Private Sub Number_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not m_UserEditable Then Exit Sub
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9, Keys.NumPad0 To Keys.NumPad9
                Dim Digit As Integer = If(e.KeyCode >= Keys.NumPad0, e.KeyCode - Keys.NumPad0, e.KeyCode - Keys.D0)
                ' The digit shifts in from the right, keeping as many digits as the cells hold.
                m_Typed = Right(m_Typed & CStr(Digit), DirectCast(sender, GALRARIX.LED.LEDNumber).Cells)
                SetValue(m_Typed, ValueChangedReason.Keyboard)
            Case Keys.Up, Keys.Add, Keys.Oemplus
                SetValue(CStr(Val(m_Value) + 1), ValueChangedReason.Keyboard)
            Case Keys.Down, Keys.Subtract, Keys.OemMinus
                SetValue(CStr(Val(m_Value) - 1), ValueChangedReason.Keyboard)
            Case Else
                Exit Sub
        End Select
        e.Handled = True
    End Sub

End Class

End Namespace
