Namespace GALRARIX.Common

' Stretch scales these controls too. No form of the scoreboard places one, so each holds only the
' values that Stretch reads and writes.

Public Class TriangleShape
    Inherits System.Windows.Forms.Control

    Public Property BorderWidth As Integer
End Class

Public Class DiamondField
    Inherits System.Windows.Forms.Control

    Public Property BaseSize As Long
    Public Property BaseSpacing As Long
End Class

Public Class ShapeList
    Inherits System.Windows.Forms.Control

    Public Property ShapeSize As Size
End Class

End Namespace
