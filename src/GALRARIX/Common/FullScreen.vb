Namespace GALRARIX.Common

''' <summary>
''' Switches a form between its own window and a borderless window that fills its screen.
''' </summary>
Public Class FullScreen

    Private ReadOnly m_Form As Form
    Private m_IsFullScreen As Boolean
    Private m_BorderStyle As FormBorderStyle
    Private m_WindowState As FormWindowState
    Private m_Bounds As Rectangle

    Public Sub New(ByVal TheForm As Form)
        m_Form = TheForm
    End Sub

    Public Property IsFullScreen As Boolean
        Get
            Return m_IsFullScreen
        End Get
        Set(ByVal value As Boolean)
            ' A repeat of the current value returns early, so a second switch to full screen does
            ' not overwrite the saved border, state and bounds with the full-screen ones.
            If value = m_IsFullScreen Then Exit Property
            m_IsFullScreen = value
            If value Then
                m_BorderStyle = m_Form.FormBorderStyle
                m_WindowState = m_Form.WindowState
                ' The state goes to Normal before Bounds is read, so the saved rectangle is the
                ' normal window's rather than a maximized one, and the screen bounds apply to a
                ' window that is not maximized.
                m_Form.WindowState = FormWindowState.Normal
                m_Bounds = m_Form.Bounds
                m_Form.FormBorderStyle = FormBorderStyle.None
                m_Form.Bounds = Screen.FromControl(m_Form).Bounds
            Else
                ' The border goes back first, then the saved normal rectangle, and the saved state
                ' last, so a form that was maximized opens maximized again over its old normal
                ' bounds.
                m_Form.FormBorderStyle = m_BorderStyle
                m_Form.Bounds = m_Bounds
                m_Form.WindowState = m_WindowState
            End If
        End Set
    End Property

    Public Sub FlipState()
        IsFullScreen = Not IsFullScreen
    End Sub

End Class

End Namespace
