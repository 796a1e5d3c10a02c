Namespace GALRARIX.Options

''' <summary>
''' A label with a text box to its right: the common part of KeySelect and TextSelect.
''' </summary>
Public MustInherit Class LabelledBoxSelect
    Inherits UserControl

    Protected ReadOnly Caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft, .Height = 20}
    Protected ReadOnly Box As TextBox

    Protected Sub New(ByVal TheBox As TextBox)
        Box = TheBox
        Controls.Add(Caption)
        Controls.Add(Box)
        LabelWidth = 100
    End Sub

    Public Property LabelWidth As Integer
        Get
            Return Caption.Width
        End Get
        Set(ByVal value As Integer)
            Caption.Width = value
            Box.Left = value
        End Set
    End Property

    Public Property BoxWidth As Integer
        Get
            Return Box.Width
        End Get
        Set(ByVal value As Integer)
            Box.Width = value
        End Set
    End Property

End Class

End Namespace
