Namespace GALRARIX.Options

''' <summary>
''' A label and a drop-down of the LEDTypeEnum choices; a choice raises DigitTypeChanged.
''' </summary>
Public Class DigitTypeSelect
    Inherits UserControl

    Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As GALRARIX.LED.LEDTypeEnum)

    Private ReadOnly m_Label As New Label With {.AutoSize = True}
    Private WithEvents m_Box As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Top = 16}

    Public Property DigitSize As Integer

    Public Sub New()
        ' The names are added in declaration order, so a list index equals the enum's value, with
        ' Segments at 0 and Font at 1. DigitTypeSetting relies on this when it casts the index in
        ' either direction.
        m_Box.Items.AddRange([Enum].GetNames(GetType(GALRARIX.LED.LEDTypeEnum)))
        ' A selection exists from the start, so DigitTypeSetting reads Segments until it is set.
        m_Box.SelectedIndex = 0
        Controls.Add(m_Label)
        Controls.Add(m_Box)
    End Sub

    Public Property DigitTypeLabel As String
        Get
            Return m_Label.Text
        End Get
        Set(ByVal value As String)
            m_Label.Text = value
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

    Public Property DigitTypeSetting As GALRARIX.LED.LEDTypeEnum
        Get
            Return CType(m_Box.SelectedIndex, GALRARIX.LED.LEDTypeEnum)
        End Get
        Set(ByVal value As GALRARIX.LED.LEDTypeEnum)
            ' The enum value is used directly as the index, and the ComboBox refuses a value
            ' outside its item range.
            m_Box.SelectedIndex = value
        End Set
    End Property

    Private Sub m_Box_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.SelectedIndexChanged
        RaiseEvent DigitTypeChanged(Me, DigitTypeSetting)
    End Sub

End Class

End Namespace
