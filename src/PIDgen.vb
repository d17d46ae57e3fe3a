Module PIDgen
    Public Function genpid(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        Dim blah As String
        pid = ""
        ' Next excludes its upper bound, so this gives 0 to 4094; Hex adds no leading zeros, so
        ' the result's length varies.
        blah = Hex(randnum.Next(0, 4095))
        blah = blah & Hex(CObj(ability))
        ' Gives 0 to 254, written as one or two hex digits.
        blah = blah & Hex(randnum.Next(0, 255))
        blah = blah & Hex(CObj(ratio))
        pid = blah
        Return pid
    End Function

    Public Function pids(ByVal ability As String, ByVal ratio As String)
        Dim pid As String
        Dim randnum As New Random
        Dim blah As String
        pid = ""
        blah = Hex(randnum.Next(0, 4095))
        blah = blah & Hex(CObj(ability))
        blah = blah & "/"
        blah = blah & Hex(randnum.Next(0, 255))
        blah = blah & Hex(CObj(ratio))
        pid = blah
        Return pid
    End Function
End Module
