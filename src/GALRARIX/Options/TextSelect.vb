Namespace GALRARIX.Options

''' <summary>
''' A label and a text box; Text is the box's text, and TextChanged fires when the box changes.
''' </summary>
Public Class TextSelect
    Inherits LabelledBoxSelect

    Private WithEvents m_Box As TextBox

    Public Sub New()
        MyBase.New(New TextBox)
        m_Box = Box
    End Sub

    Public Property TextLabel As String
        Get
            Return Caption.Text
        End Get
        Set(ByVal value As String)
            Caption.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return m_Box.MaxLength
        End Get
        Set(ByVal value As Integer)
            m_Box.MaxLength = value
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return m_Box.Text
        End Get
        Set(ByVal value As String)
            ' Only a change fires TextChanged; the designer's Nothing leaves the empty box as it is.
            If value <> m_Box.Text Then m_Box.Text = value
        End Set
    End Property

    Private Sub m_Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.TextChanged
        OnTextChanged(e)
    End Sub

End Class

End Namespace
