Namespace Horseshoe_Scoreboard_for_League_Doubles
Module modGlobals

    ''' <summary>
    ''' Every setting of the scoreboard. The forms read it and frmOptions copies into and out of it.
    ''' </summary>
    Friend SBOptions As New GALRARIX.Options.OptionStore()

    ''' <summary>
    ''' The program's registration, checked at start, by the options and by tmrReg.
    ''' </summary>
    Friend MyReg As New GALRARIX.Registration.RegMain()

End Module
End Namespace
