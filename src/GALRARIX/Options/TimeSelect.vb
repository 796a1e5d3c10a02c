Namespace GALRARIX.Options

''' <summary>
''' A time setting. No form of the scoreboard places one; it holds the values that Stretch reads
''' and writes.
''' </summary>
Public Class TimeSelect
    Inherits System.Windows.Forms.Control

    Public Property BoxWidthHours As Integer
    Public Property BoxWidthMinutes As Integer
    Public Property BoxWidthSeconds As Integer
    Public Property LabelWidth As Integer
    Public Property LabelFont As Font
    Public Property TimeFont As Font
End Class

End Namespace
