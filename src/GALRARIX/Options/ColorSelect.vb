Namespace GALRARIX.Options

''' <summary>
''' A label, a swatch of the selected colour and a button that opens a ColorDialog on it.
''' </summary>
Public Class ColorSelect
    Inherits UserControl

    Public Event SelectedColorChanged As EventHandler

    Private ReadOnly m_Label As New Label With {.AutoSize = True}
    ''' <summary>
    ''' The label sits at the top, with the swatch below it at x 0 and the button beside it at x 24.
    ''' </summary>
    Private ReadOnly m_Swatch As New Panel With {.BorderStyle = BorderStyle.FixedSingle, .Location = New Point(0, 16), .Size = New Size(20, 20)}
    Private WithEvents m_Button As New Button With {.Location = New Point(24, 15), .Size = New Size(60, 23)}
    Private m_SelectedColor As Color

    Public Sub New()
        Controls.Add(m_Label)
        Controls.Add(m_Swatch)
        Controls.Add(m_Button)
    End Sub

    Public Property ColorLabel As String
        Get
            Return m_Label.Text
        End Get
        Set(ByVal value As String)
            m_Label.Text = value
        End Set
    End Property

    Public Property ChangeButtonText As String
        Get
            Return m_Button.Text
        End Get
        Set(ByVal value As String)
            m_Button.Text = value
        End Set
    End Property

    Public Property SelectedColor As Color
        Get
            Return m_SelectedColor
        End Get
        Set(ByVal value As Color)
            ' An equal colour returns early, so loading a colour that is already shown raises no
            ' event. Color equality also compares how a colour was named, so a named colour and
            ' the same ARGB value from the dialog count as different.
            If value = m_SelectedColor Then Exit Property
            m_SelectedColor = value
            m_Swatch.BackColor = value
            RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Private Sub m_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Button.Click
        ' The dialog opens on the current colour. Cancel changes nothing, while OK goes through
        ' the SelectedColor setter, so the swatch and the event follow.
        Using Dialog As New ColorDialog With {.Color = m_SelectedColor}
            If Dialog.ShowDialog(Me) = DialogResult.OK Then SelectedColor = Dialog.Color
        End Using
    End Sub

End Class

End Namespace
