Namespace GALRARIX.Options

''' <summary>
''' Named options of four kinds (key, colour, text and digit type), each with its default and its
''' group, and the keys that no binding may take. The values are kept with SaveSetting under the
''' name given to SaveToRegistry and LoadFromRegistry.
''' </summary>
Public Class OptionStore

    Private Class OptionValue
        Public DefaultValue As Object
        Public Value As Object
        Public Group As String
    End Class

    Private Const RegistrySection As String = "Options"

    Private m_Options As New Dictionary(Of String, OptionValue)
    Private m_DisallowedKeys As New List(Of Keys)

    Public Sub KeyDisallow(ByVal Key As Keys)
        m_DisallowedKeys.Add(Key)
    End Sub

    Public Function KeyAllowed(ByVal Key As Keys) As Boolean
        Return Not m_DisallowedKeys.Contains(Key)
    End Function

    Public Sub KeyAdd(ByVal Name As String, ByVal DefaultKey As Keys, ByVal Group As String)
        Add(Name, DefaultKey, Group)
    End Sub

    Public Sub ColorAdd(ByVal Name As String, ByVal DefaultColor As System.Drawing.Color, ByVal Group As String)
        Add(Name, DefaultColor, Group)
    End Sub

    Public Sub TextAdd(ByVal Name As String, ByVal DefaultText As String, ByVal Group As String)
        Add(Name, DefaultText, Group)
    End Sub

    Public Sub DigitTypeAdd(ByVal Name As String, ByVal DefaultType As GALRARIX.LED.LEDTypeEnum, ByVal Group As String)
        Add(Name, DefaultType, Group)
    End Sub

    Private Sub Add(ByVal Name As String, ByVal DefaultValue As Object, ByVal Group As String)
        m_Options(Name) = New OptionValue With {.DefaultValue = DefaultValue, .Value = DefaultValue, .Group = Group}
    End Sub

    ''' <summary>
    ''' The key bound to the option Name.
    ''' </summary>
    Default Public Property Item(ByVal Name As String) As Keys
        Get
            Return CType(m_Options(Name).Value, Keys)
        End Get
        Set(ByVal value As Keys)
            m_Options(Name).Value = value
        End Set
    End Property

    Public Property Color(ByVal Name As String) As System.Drawing.Color
        Get
            Return CType(m_Options(Name).Value, System.Drawing.Color)
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_Options(Name).Value = value
        End Set
    End Property

    Public Property Text(ByVal Name As String) As String
        Get
            Return CStr(m_Options(Name).Value)
        End Get
        Set(ByVal value As String)
            m_Options(Name).Value = value
        End Set
    End Property

    Public Property DigitType(ByVal Name As String) As GALRARIX.LED.LEDTypeEnum
        Get
            Return CType(m_Options(Name).Value, GALRARIX.LED.LEDTypeEnum)
        End Get
        Set(ByVal value As GALRARIX.LED.LEDTypeEnum)
            m_Options(Name).Value = value
        End Set
    End Property

    ''' <summary>
    ''' Takes over every option, default, value and disallowed key of Other, as copies.
    ''' </summary>
    Public Sub Copy(ByVal Other As OptionStore)
        m_Options = New Dictionary(Of String, OptionValue)
        For Each Pair As KeyValuePair(Of String, OptionValue) In Other.m_Options
            m_Options(Pair.Key) = New OptionValue With {.DefaultValue = Pair.Value.DefaultValue, .Value = Pair.Value.Value, .Group = Pair.Value.Group}
        Next
        m_DisallowedKeys = New List(Of Keys)(Other.m_DisallowedKeys)
    End Sub

    ''' <summary>
    ''' Puts the option Name back to its default when it is in Group.
    ''' </summary>
    Public Sub LoadDefault(ByVal Name As String, ByVal Group As String)
        With m_Options(Name)
            If .Group = Group Then .Value = .DefaultValue
        End With
    End Sub

    Public Sub SaveToRegistry(ByVal AppName As String)
        For Each Pair As KeyValuePair(Of String, OptionValue) In m_Options
            Dim Stored As Object = Pair.Value.Value
            If TypeOf Stored Is System.Drawing.Color Then Stored = DirectCast(Stored, System.Drawing.Color).ToArgb()
            ' Keys and digit types are kept as their numbers.
            SaveSetting(AppName, RegistrySection, Pair.Key, CStr(Stored))
        Next
    End Sub

    ''' <summary>
    ''' Reads back every option that is stored; the others keep their values.
    ''' </summary>
    Public Sub LoadFromRegistry(ByVal AppName As String)
        For Each Pair As KeyValuePair(Of String, OptionValue) In m_Options
            Dim Stored As String = GetSetting(AppName, RegistrySection, Pair.Key, "")
            If Stored = "" Then Continue For
            With Pair.Value
                If TypeOf .DefaultValue Is System.Drawing.Color Then
                    .Value = System.Drawing.Color.FromArgb(CInt(Stored))
                ElseIf TypeOf .DefaultValue Is String Then
                    .Value = Stored
                Else
                    .Value = [Enum].ToObject(.DefaultValue.GetType(), CInt(Stored))
                End If
            End With
        Next
    End Sub

End Class

End Namespace
