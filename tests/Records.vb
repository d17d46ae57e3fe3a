Imports System.IO

''' <summary>
''' Builds plain pkm records for the tests: a level 20 female Pikachu from Black, 136 or 220 bytes.
''' </summary>
Module Records
    ''' <summary>
    ''' Fields are written little-endian at fixed offsets, through a writer over the array itself;
    ''' everything before the size check ends by &amp;H86, so it fits a 136-byte record, and writing
    ''' past the array's end would throw.
    ''' </summary>
    Function Make(size As Integer, Optional formbyte As Byte = &H2, Optional species As UShort = 25, Optional origin As Byte = 21) As Byte()
        Dim data(size - 1) As Byte
        Dim w As New BinaryWriter(New MemoryStream(data))
        w.Write(&HABCD1234UI)
        w.Seek(8, SeekOrigin.Begin) : w.Write(species) : w.Write(CUShort(1)) : w.Write(CUShort(12345)) : w.Write(CUShort(54321))
        w.Write(8000UI) : w.Write(CByte(70)) : w.Write(CByte(9)) : w.Write(CByte(0)) : w.Write(CByte(2))
        w.Write(New Byte() {1, 2, 3, 4, 5, 6})
        w.Seek(&H24, SeekOrigin.Begin) : w.Write(CUShort(1)) : w.Write(CUShort(2))
        w.Write(CUShort(85)) : w.Write(CUShort(98)) : w.Write(CUShort(0)) : w.Write(CUShort(0))
        w.Write(New Byte() {15, 30, 0, 0, 1, 0, 0, 0})
        ' Six 5-bit fields, lowest first: 31, 30, 29, 28, 27, 26.
        w.Write(31UI Or 30UI << 5 Or 29UI << 10 Or 28UI << 15 Or 27UI << 20 Or 26UI << 25)
        ' The &H2 bit and the form number times 8 share this byte, so form 2 with that bit gives
        ' &H12.
        w.Seek(&H40, SeekOrigin.Begin) : w.Write(formbyte) : w.Write(CByte(3))
        w.Seek(&H48, SeekOrigin.Begin)
        For Each unit In {&H50US, &H49US, &H4BUS, &H41US, &HFFFFUS, 0US, 0US, 0US, 0US, 0US, 0US}
            w.Write(unit)
        Next
        w.Seek(&H5F, SeekOrigin.Begin) : w.Write(origin)
        w.Seek(&H68, SeekOrigin.Begin)
        For Each unit In {&H41US, &H53US, &H48US, &HFFFFUS, 0US, 0US, 0US, 0US}
            w.Write(unit)
        Next
        w.Write(New Byte() {0, 0, 0, 12, 3, 7}) : w.Write(CUShort(0)) : w.Write(CUShort(4))
        w.Write(New Byte() {0, 4, 5 Or &H80, 2})
        ' Only the 220-byte size gets the bytes from &H88 on.
        If size = 220 Then
            w.Seek(&H88, SeekOrigin.Begin) : w.Write(CByte(3))
            w.Seek(&H8C, SeekOrigin.Begin) : w.Write(CByte(20))
            w.Seek(&H8E, SeekOrigin.Begin)
            For Each value In {40US, 50US, 30US, 31US, 32US, 33US, 34US}
                w.Write(value)
            Next
        End If
        Dim sum As Integer = 0
        ' The 64 words from offset 8 to &H87 are added, and the low 16 bits go to offset 6; the
        ' 220-byte extras lie outside this range, so both sizes get the same checksum for the same
        ' first 136 bytes.
        For i = 8 To &H86 Step 2
            sum += BitConverter.ToUInt16(data, i)
        Next
        w.Seek(6, SeekOrigin.Begin) : w.Write(CUShort(sum And &HFFFF))
        Return data
    End Function

    ' Writes a record to a new file in the temp folder and returns its path.
    Function Save(data As Byte(), Optional name As String = "test.pkm") As String
        Dim folder = Path.Combine(Path.GetTempPath(), "pdc-tests")
        ' CreateDirectory does nothing when the folder already exists, and a file of the same name
        ' is overwritten.
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    ' A path in the data of the site stand-in that stubs/start.sh starts.
    Function SiteData(ParamArray parts As String()) As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        ' This walks up from the test binaries until it finds a folder holding stubs; the trailing
        ' slash is trimmed because GetDirectoryName would otherwise return the same folder.
        While Not Directory.Exists(Path.Combine(folder, "stubs"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        End While
        Return Path.Combine({folder, "stubs", "data"}.Concat(parts).ToArray())
    End Function

    ' Shows the main window, which fills its lists, and loads a file into it.
    Sub Load(file As String)
        If Not Form1.Visible Then Form1.Show()
        Form1.OpenFileDialog1.FileName = file
        Loadpkm.loadpkm()
    End Sub
End Module
