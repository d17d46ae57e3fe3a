Module PIDgen
    Public Function genpid(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        ' Next excludes its upper bound, so this gives 0 to 4094, padded to three hex digits so
        ' that the ability digit is the fourth of eight.
        pid = Hex(randnum.Next(0, 4095)).PadLeft(3, "0"c)
        pid = pid & Hex(ability)
        ' Gives 0 to 254, padded to two hex digits, as is the gender byte.
        pid = pid & Hex(randnum.Next(0, 255)).PadLeft(2, "0"c)
        pid = pid & Hex(ratio).PadLeft(2, "0"c)
        Return pid
    End Function

    Public Function pids(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        pid = Hex(randnum.Next(0, 4095)).PadLeft(3, "0"c)
        pid = pid & Hex(ability)
        pid = pid & "/"
        pid = pid & Hex(randnum.Next(0, 255)).PadLeft(2, "0"c)
        pid = pid & Hex(ratio).PadLeft(2, "0"c)
        Return pid
    End Function
End Module
