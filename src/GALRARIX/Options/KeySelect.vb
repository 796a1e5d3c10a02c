Namespace GALRARIX.Options

''' <summary>
''' A label and a box that shows a key's name. A click on the box makes it BackColorActive, and the
''' next key pressed becomes its KeyCode unless a KeyCodeChanging handler cancels it.
''' </summary>
Public Class KeySelect
    Inherits UserControl

    Public Event KeyCodeChanging(ByVal sender As KeySelect, ByVal NewKey As Keys, ByRef Cancel As Boolean)

    Private ReadOnly m_Label As New Label With {.TextAlign = ContentAlignment.MiddleLeft, .Height = 20}
    Private WithEvents m_Box As New TextBox With {.ReadOnly = True, .BackColor = SystemColors.Window}
    Private m_KeyCode As Keys
    Private m_Active As Boolean

    Public Property BackColorActive As Color = Color.Yellow

    ''' <summary>
    ''' What the key does, as the refusal of a reserved key names it.
    ''' </summary>
    Public Property KeyName As String

    Public Sub New()
        Controls.Add(m_Label)
        Controls.Add(m_Box)
        LabelWidth = 100
    End Sub

    Public Property KeyLabel As String
        Get
            Return m_Label.Text
        End Get
        Set(ByVal value As String)
            m_Label.Text = value
        End Set
    End Property

    Public Property LabelWidth As Integer
        Get
            Return m_Label.Width
        End Get
        Set(ByVal value As Integer)
            m_Label.Width = value
            m_Box.Left = value
        End Set
    End Property

    Public Property BoxWidth As Integer
        Get
            Return m_Box.Width
        End Get
        Set(ByVal value As Integer)
            m_Box.Width = value
        End Set
    End Property

    Public Property KeyCode As Keys
        Get
            Return m_KeyCode
        End Get
        Set(ByVal value As Keys)
            m_KeyCode = value
            m_Box.Text = value.ToString()
        End Set
    End Property

    Private Sub m_Box_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.Click
        m_Active = True
        m_Box.BackColor = BackColorActive
    End Sub

    Private Sub m_Box_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles m_Box.PreviewKeyDown
        ' While the box waits for a key, Tab and the arrows come to KeyDown too.
        If m_Active Then e.IsInputKey = True
    End Sub

    Private Sub m_Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles m_Box.KeyDown
        If Not m_Active Then Exit Sub
        e.SuppressKeyPress = True
        Dim Cancel As Boolean
        RaiseEvent KeyCodeChanging(Me, e.KeyCode, Cancel)
        If Not Cancel Then KeyCode = e.KeyCode
        Deactivate()
    End Sub

    Private Sub m_Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.Leave
        Deactivate()
    End Sub

    Private Sub Deactivate()
        m_Active = False
        m_Box.BackColor = SystemColors.Window
    End Sub

End Class

End Namespace
