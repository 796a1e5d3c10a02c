Namespace GALRARIX.Registration

''' <summary>
''' The program's licence check. A copy is registered when it holds a valid serial number, kept with
''' SaveSetting. Program codes added with AddLowerProgramCode run without registration; any other
''' code needs it.
''' </summary>
Public Class RegMain

    Public Enum VerifyRegReturn
        Run
        Quit
    End Enum

    Public Enum FeatureStateReturn
        Enable
        Disable
    End Enum

    Private Const RegistrySection As String = "Registration"

    Private ReadOnly m_LowerProgramCodes As New List(Of Long)
    Private m_TrialUnlimited As Boolean

    Public Property HideSerialReg As Boolean
    Public Property RegisterNowURL As String

    Public Sub AddLowerProgramCode(ByVal ProgramCode As Long)
        m_LowerProgramCodes.Add(ProgramCode)
    End Sub

    ''' <summary>
    ''' The trial never ends, so an unregistered copy starts.
    ''' </summary>
    Public Sub TrialUnlimited()
        m_TrialUnlimited = True
    End Sub

    ''' <summary>
    ''' A serial number is valid when it is not empty, is all hexadecimal digits and its check digit
    ''' is right.
    ''' </summary>
    Friend Shared Function SerialValid(ByVal Serial As String) As Boolean
        Return Serial <> "" AndAlso Not Serial Like "*[!0-9A-Fa-f]*" AndAlso RegLuhn.LuhnCheckValue(Serial)
    End Function

    Private ReadOnly Property IsRegistered As Boolean
        Get
            Return SerialValid(GetSetting(Application.ProductName, RegistrySection, "Serial", ""))
        End Get
    End Property

    Public Function ProgramCodeRequiresOverride(ByVal ProgramCode As Long) As Boolean
        Return Not IsRegistered AndAlso Not m_LowerProgramCodes.Contains(ProgramCode)
    End Function

    Public Function VerifyRegStartUp() As VerifyRegReturn
        If IsRegistered OrElse m_TrialUnlimited Then Return VerifyRegReturn.Run
        MsgBox("The trial period has ended. Please register at " & RegisterNowURL, MsgBoxStyle.Exclamation, "Registration")
        Return VerifyRegReturn.Quit
    End Function

    ''' <summary>
    ''' Enable when the program code needs no registration. Otherwise the user is told, and, unless
    ''' HideSerialReg, asked for a serial number: a valid one is kept and enables the feature.
    ''' </summary>
    Public Function FeatureEnable(ByVal ProgramCode As Long, ByVal FeatureName As String) As FeatureStateReturn
        If Not ProgramCodeRequiresOverride(ProgramCode) Then Return FeatureStateReturn.Enable
        MsgBox(FeatureName & " needs a registered copy. Please register at " & RegisterNowURL, MsgBoxStyle.Information, "Registration")
        If HideSerialReg Then Return FeatureStateReturn.Disable
        Dim Serial As String = Trim(InputBox("Serial number:", "Registration"))
        If Not SerialValid(Serial) Then
            MsgBox("The serial number is not valid.", MsgBoxStyle.Exclamation, "Registration")
            Return FeatureStateReturn.Disable
        End If
        SaveSetting(Application.ProductName, RegistrySection, "Serial", Serial)
        Return FeatureStateReturn.Enable
    End Function

    ''' <summary>
    ''' While running: when ProgramCode needs registration, tells the user that the features in
    ''' Props need a registered copy.
    ''' </summary>
    Public Sub VerifyRegDuringRun(ByVal CheckMinutes As Long, ByVal ProgramCode As Long, ByVal Props As Collection, ByVal Message As String)
        If Not ProgramCodeRequiresOverride(ProgramCode) Then Exit Sub
        Dim Features As String = ""
        For Each Feature As Object In Props
            Features &= vbCrLf & CStr(Feature)
        Next
        MsgBox("These features need a registered copy:" & Features & vbCrLf & "Please register at " & RegisterNowURL, MsgBoxStyle.Exclamation, "Registration")
    End Sub

End Class

End Namespace
