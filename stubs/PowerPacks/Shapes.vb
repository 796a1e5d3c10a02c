' Stand-in for the shapes of Microsoft.VisualBasic.PowerPacks, which no registry here serves. It
' holds only the members that GALRARIX.Common.Stretch reads and writes, as plain values: it draws
' nothing, and no form of the scoreboard places a shape.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' The control that carries shapes on a form.
    ''' </summary>
    Public Class ShapeContainer
        Inherits System.Windows.Forms.Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub
    End Class

    ''' <summary>
    ''' The shapes of one container; a shape added here takes the container as its Parent.
    ''' </summary>
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly m_Owner As ShapeContainer

        Public Sub New(ByVal Owner As ShapeContainer)
            m_Owner = Owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = m_Owner
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderWidth As Integer = 1
        Public Property Parent As ShapeContainer
    End Class

    Public MustInherit Class SimpleShape
        Inherits Shape

        Public Property Bounds As Rectangle

        Public Property Location As Point
            Get
                Return Bounds.Location
            End Get
            Set(ByVal value As Point)
                Bounds = New Rectangle(value, Bounds.Size)
            End Set
        End Property
    End Class

    Public Class RectangleShape
        Inherits SimpleShape

        Public Property CornerRadius As Integer
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Public Property StartPoint As Point
            Get
                Return New Point(X1, Y1)
            End Get
            Set(ByVal value As Point)
                X1 = value.X
                Y1 = value.Y
            End Set
        End Property

        Public Property EndPoint As Point
            Get
                Return New Point(X2, Y2)
            End Get
            Set(ByVal value As Point)
                X2 = value.X
                Y2 = value.Y
            End Set
        End Property
    End Class

End Namespace
