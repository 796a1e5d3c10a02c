Namespace GALRARIX.Common

Public Module CommonFunctions

    ''' <summary>
    ''' Sets PropertyName to Value on every control of ControlType at any depth under Parent, leaving
    ''' out the controls in Skip.
    ''' </summary>
    Public Sub SetProperty(ByVal Parent As Control, ByVal ControlType As Type, ByVal PropertyName As String, ByVal Value As Object, ByVal Skip As Collection)
        Dim SkipNames As Collection = ControlCollectionToNameCollection(Skip)
        For Each c As Control In Parent.Controls
            If ControlType.IsInstanceOfType(c) AndAlso (SkipNames Is Nothing OrElse Not SkipNames.Contains(c.Name)) Then
                CallByName(c, PropertyName, CallType.Let, Value)
            End If
            SetProperty(c, ControlType, PropertyName, Value, Skip)
        Next
    End Sub

    Public Sub SetDigitType(ByVal Parent As Control, ByVal DigitType As GALRARIX.LED.LEDTypeEnum, ByVal Skip As Collection)
        SetProperty(Parent, GetType(GALRARIX.LED.LEDNumber), "DigitType", DigitType, Skip)
    End Sub

    ''' <summary>
    ''' The names of the controls, each keyed by itself so that Contains(name) finds it; Nothing for
    ''' Nothing.
    ''' </summary>
    Public Function ControlCollectionToNameCollection(ByVal Controls As Collection) As Collection
        If Controls Is Nothing Then Return Nothing
        ControlCollectionToNameCollection = New Collection
        For Each c As Control In Controls
            ControlCollectionToNameCollection.Add(c.Name, c.Name)
        Next
    End Function

End Module

End Namespace
