Namespace GALRARIX.Options

''' <summary>
''' A label and a text box; Text is the box's text, and TextChanged fires when the box changes.
''' </summary>
Public Class TextSelect
    Inherits UserControl

    Private ReadOnly m_Label As New Label With {.TextAlign = ContentAlignment.MiddleLeft, .Height = 20}
    Private WithEvents m_Box As New TextBox

    Public Sub New()
        Controls.Add(m_Label)
        Controls.Add(m_Box)
        LabelWidth = 100
    End Sub

    Public Property TextLabel As String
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
