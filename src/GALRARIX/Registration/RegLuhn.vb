Namespace GALRARIX.Registration
Module RegLuhn
    ''' <summary>
    ''' Starts the multiplier at 2 because the appended check digit will take the weight-1 position.
    ''' For example, "1" gives sum 2, check 14, result "1E".
    ''' </summary>
    Function LuhnAddCheckDigit(ByRef InVal As String) As String
        Dim mult As Int64 = 2
        Dim sum As Int64
        Dim digit As String
        Dim num, val As Int64
        Dim n As Int64

        For n = Len(InVal) To 1 Step -1

            digit = Mid(InVal, n, 1)
            num = GALRARIX.Registration.HexStringValue(digit)
            num = num * mult
            ' Adds the base-16 digits of the product, so F doubled (30) adds 1+14=15.
            val = (num \ 16) + (num Mod 16)
            sum = sum + val
            mult = 3 - mult

        Next n

        Dim CheckVal As Int64 = sum Mod 16
        CheckVal = 16 - CheckVal
        ' Maps 16 back to 0 when the sum is already a multiple of 16.
        CheckVal = CheckVal Mod 16


        LuhnAddCheckDigit = InVal + Hex(CheckVal)

    End Function

    Function LuhnCheckValue(ByRef InVal As String) As Boolean
        ' Weights start at 1 so the check digit counts once, matching LuhnAddCheckDigit's doubling
        ' of the digit before it.
        Dim mult As Int64 = 1
        Dim sum As Int64
        Dim digit As String
        Dim num, val As Int64
        Dim n As Int64

        For n = Len(InVal) To 1 Step -1

            digit = Mid(InVal, n, 1)
            num = GALRARIX.Registration.HexStringValue(digit)
            num = num * mult
            val = (num \ 16) + (num Mod 16)
            sum = sum + val
            mult = 3 - mult

        Next n

        Dim CheckVal As Int64 = sum Mod 16

        LuhnCheckValue = (CheckVal = 0)

    End Function

    Function HexStringValue(ByRef HexString As String) As Int64
        Dim n As Int64

        ' Any character TryParse rejects leaves n at 0.
        Int64.TryParse(HexString, System.Globalization.NumberStyles.HexNumber, Nothing, n)
        HexStringValue = n

    End Function

End Module
End Namespace
