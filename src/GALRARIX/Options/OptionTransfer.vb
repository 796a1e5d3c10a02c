Namespace GALRARIX.Options

''' <summary>
''' Joins option controls to the options of a store: LoadFromStore shows the store's values in the
''' controls, a change in a control is written into the store, and LoadFromDefaults puts the
''' defaults of a group back into both.
''' </summary>
Public MustInherit Class OptionTransfer

    Protected ReadOnly Store As OptionStore
    ' Each added control, with the name of its option.
    Protected ReadOnly OptionNames As New Dictionary(Of Control, String)

    Protected Sub New(ByVal TheStore As OptionStore)
        Store = TheStore
    End Sub

    Public MustOverride Sub LoadFromStore()

    Public Sub LoadFromDefaults(ByVal Group As String)
        For Each Name As String In OptionNames.Values
            Store.LoadDefault(Name, Group)
        Next
        LoadFromStore()
    End Sub

End Class

Public Class KeyTransfer
    Inherits OptionTransfer

    Public Sub New(ByVal TheStore As OptionStore)
        MyBase.New(TheStore)
    End Sub

    Public Sub AddKeySelect(ByVal Selector As KeySelect, ByVal OptionName As String)
        OptionNames.Add(Selector, OptionName)
        AddHandler Selector.KeyCodeChanging, AddressOf Selector_KeyCodeChanging
    End Sub

    Public Overrides Sub LoadFromStore()
        For Each Pair As KeyValuePair(Of Control, String) In OptionNames
            DirectCast(Pair.Key, KeySelect).KeyCode = Store(Pair.Value)
        Next
    End Sub

    ''' <summary>
    ''' A key that the store disallows is refused, and the control keeps its old key.
    ''' </summary>
    Private Sub Selector_KeyCodeChanging(ByVal sender As KeySelect, ByVal NewKey As Keys, ByRef Cancel As Boolean)
        If Store.KeyAllowed(NewKey) Then
            Store(OptionNames(sender)) = NewKey
        Else
            MsgBox("The key " & NewKey.ToString() & " is reserved and cannot be used for " & sender.KeyName & ".", MsgBoxStyle.Exclamation, "Key not allowed")
            Cancel = True
        End If
    End Sub

End Class

Public Class ColorTransfer
    Inherits OptionTransfer

    Public Sub New(ByVal TheStore As OptionStore)
        MyBase.New(TheStore)
    End Sub

    Public Sub AddColorSelect(ByVal Selector As ColorSelect, ByVal OptionName As String)
        OptionNames.Add(Selector, OptionName)
        AddHandler Selector.SelectedColorChanged, AddressOf Selector_SelectedColorChanged
    End Sub

    Public Overrides Sub LoadFromStore()
        For Each Pair As KeyValuePair(Of Control, String) In OptionNames
            DirectCast(Pair.Key, ColorSelect).SelectedColor = Store.Color(Pair.Value)
        Next
    End Sub

    Private Sub Selector_SelectedColorChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Selector As ColorSelect = DirectCast(sender, ColorSelect)
        Store.Color(OptionNames(Selector)) = Selector.SelectedColor
    End Sub

End Class

End Namespace
