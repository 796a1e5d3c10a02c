Namespace GALRARIX.Options

''' <summary>
''' A label and a box that shows a key's name. A click on the box makes it BackColorActive, and the
''' next key pressed becomes its KeyCode unless a KeyCodeChanging handler cancels it.
''' </summary>
Public Class KeySelect
    Inherits LabelledBoxSelect

    Public Event KeyCodeChanging(ByVal sender As KeySelect, ByVal NewKey As Keys, ByRef Cancel As Boolean)

    Private WithEvents m_Box As TextBox
    Private m_KeyCode As Keys
    Private m_Active As Boolean

    Public Property BackColorActive As Color = Color.Yellow

    ''' <summary>
    ''' What the key does, as the refusal of a reserved key names it.
    ''' </summary>
    Public Property KeyName As String

    Public Sub New()
        MyBase.New(New TextBox With {.ReadOnly = True, .BackColor = SystemColors.Window})
        m_Box = Box
    End Sub

    Public Property KeyLabel As String
        Get
            Return Caption.Text
        End Get
        Set(ByVal value As String)
            Caption.Text = value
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
