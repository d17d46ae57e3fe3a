Module PIDgen
    Public Function genpid(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        Dim blah As String
        pid = ""
        ' Next excludes its upper bound, so this gives 0 to 4094, padded to three hex digits so
        ' that the ability digit is the fourth of eight.
        blah = Hex(randnum.Next(0, 4095)).PadLeft(3, "0"c)
        blah = blah & Hex(CObj(ability))
        ' Gives 0 to 254, padded to two hex digits, as is the gender byte.
        blah = blah & Hex(randnum.Next(0, 255)).PadLeft(2, "0"c)
        blah = blah & Hex(CObj(ratio)).PadLeft(2, "0"c)
        pid = blah
        Return pid
    End Function

    Public Function pids(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        Dim blah As String
        pid = ""
        blah = Hex(randnum.Next(0, 4095)).PadLeft(3, "0"c)
        blah = blah & Hex(CObj(ability))
        blah = blah & "/"
        blah = blah & Hex(randnum.Next(0, 255)).PadLeft(2, "0"c)
        blah = blah & Hex(CObj(ratio)).PadLeft(2, "0"c)
        pid = blah
        Return pid
    End Function
End Module
