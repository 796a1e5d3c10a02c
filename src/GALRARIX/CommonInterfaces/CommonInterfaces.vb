Namespace GALRARIX.CommonInterfaces

''' <summary>
''' The values that Stretch records and scales for an IStretchControlStandard control.
''' </summary>
<Flags()>
Public Enum StretchControlProperties
    Width = 1
    Height = 2
    MarginLeft = 4
    MarginTop = 8
    MarginRight = 16
    MarginBottom = 32
    PaddingLeft = 64
    PaddingTop = 128
    PaddingRight = 256
    PaddingBottom = 512
    FontSize = 1024
End Enum

''' <summary>
''' A control that tells Stretch which of its values to scale.
''' </summary>
Public Interface IStretchControlStandard
    ReadOnly Property AutomaticProperties As StretchControlProperties
End Interface

''' <summary>
''' A control that records and scales its own values when Stretch does.
''' </summary>
Public Interface IStretchControlCustom
    Sub RecordProps()
    Sub StretchProps(ByVal SizeProportion As Double)
End Interface

''' <summary>
''' A control whose children Stretch leaves alone.
''' </summary>
Public Interface ISkipChildControls
End Interface

End Namespace
