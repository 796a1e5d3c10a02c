Namespace GALRARIX.Common

''' <summary>
''' A frame in its BackColor that sits just behind the selected control, Thickness x
''' ThicknessProportion pixels larger on every side. Stretch scales ThicknessProportion with the
''' window.
''' </summary>
Public Class Highlight
    Inherits System.Windows.Forms.Control

    Private m_Thickness As Long
    Private m_HideHighlight As Boolean
    Private m_Selected As Control

    Public Property ThicknessProportion As Single = 1

    Public Property Thickness As Long
        Get
            Return m_Thickness
        End Get
        Set(ByVal value As Long)
            m_Thickness = value
            Place()
        End Set
    End Property

    Public Property HideHighlight As Boolean
        Get
            Return m_HideHighlight
        End Get
        Set(ByVal value As Boolean)
            m_HideHighlight = value
            Place()
        End Set
    End Property

    ''' <summary>
    ''' Frames Element, or hides the frame when Element is Nothing.
    ''' </summary>
    Public Sub SelectedElement(ByVal Element As Control, ByVal KeepFocus As Boolean)
        m_Selected = Element
        Place()
    End Sub

    Private Sub Place()
        Dim Border As Integer = CInt(m_Thickness * ThicknessProportion)
        If m_Selected Is Nothing OrElse Border <= 0 OrElse m_HideHighlight OrElse Parent Is Nothing Then
            Visible = False
            Exit Sub
        End If
        Dim Frame As Rectangle = m_Selected.Bounds
        Frame.Inflate(Border, Border)
        Bounds = Frame
        ' Last in the z-order first, then just behind the selected control.
        SendToBack()
        Parent.Controls.SetChildIndex(Me, Parent.Controls.GetChildIndex(m_Selected) + 1)
        Visible = True
    End Sub

End Class

End Namespace
