' Converts 136- or 220-byte records between an encrypted layout and a plain one. Each record has
' an 8-byte header (a 32-bit key, two bytes that are written back as zero, and a 16-bit checksum),
' then four 32-byte blocks at offsets 8, 40, 72 and 104. Only when the file is exactly 220 bytes
' long is there also an 84-byte tail at 136. Bits 13 to 17 of the key pick one of 24 orderings of
' the four blocks, the checksum seeds a linear congruential keystream that is XORed over the 64
' block words in file order, and the key seeds a fresh keystream for the 42 tail words. decryptpkm
' and loadencrypted undo this, while encryptpkm and saveencrypted apply it; all four share the
' seed field through srand and rand, so each run must call srand before its rand calls, with no
' other run in between.
Imports System.IO

Module Decryptpkm
    ''' <summary>
    ''' Keystream state shared by every method here through srand and rand. Each rand call advances
    ''' it, so the value a word is XORed with depends on how many rand calls came before it since
    ''' the last srand.
    ''' </summary>
    Dim seed As UInt32
    ''' <summary>
    ''' Reads the header from path and decrypts the 64 block words in file order with the
    ''' checksum-seeded keystream. Each run of 16 words goes to the slot of newpath named by the
    ''' matching order letter, the tail is decrypted when path is 220 bytes long, and path is then
    ''' deleted. newpath must name another file, because path is read again after newpath is created
    ''' and is removed at the end.
    ''' </summary>
    Public Sub decryptpkm(ByVal path As String, ByVal newpath As String)
        ' This first stream only reads the 8-byte header and is closed before the output is
        ' created; the block data comes through a second stream opened further down.
        Dim inputStream As New FileStream(path, FileMode.Open)
        Dim inputReader As New BinaryReader(inputStream)

        Dim i As Integer = 0

        ' Nothing sets a UInt32 or UInt16 to zero, so both start at 0 until the header read
        ' overwrites them.
        Dim encryptionkey As New UInt32
        encryptionkey = Nothing

        Dim checksumvalue As New UInt16
        checksumvalue = Nothing


        Dim order As String
        Dim secondblockorder As String
        Dim thirdblockorder As String
        Dim fourthblockorder As String
        encryptionkey = inputReader.ReadUInt32()
        ' Header bytes 4 and 5 are skipped and not kept; the output gets two zero bytes in their
        ' place.
        inputReader.ReadByte()
        inputReader.ReadByte()
        checksumvalue = inputReader.ReadUInt16()
        ' Bits 13 to 17 of the key give 0 to 31, and Mod 24 folds 24 to 31 onto 0 to 7, so every
        ' key reaches one of the 24 cases and all four letters are always assigned. Example: key
        ' &H3C000 gives (&H3C000 >> 13) And 31 = 30, and 30 Mod 24 = 6, which is case 6: B, A, C,
        ' D. Key &HA000 gives 5, which is case 5: A, D, C, B.
        Select Case ((encryptionkey >> 13) And 31) Mod 24
            ' The k-th letter names the slot that the k-th block in file order belongs in. The 24
            ' cases are the 24 orderings of A to D, listed in alphabetical order.
            Case 0
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 1
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 2
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 3
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 4
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 5
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 6
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 7
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 8
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 9
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 10
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 11
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 12
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 13
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 14
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 15
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 16
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 17
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "A"
            Case 18
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 19
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 20
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 21
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 22
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 23
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "A"
        End Select
        i = 0
        ' The header values are now held in locals, so the first reader is no longer needed.
        inputStream.Dispose()
        inputReader.Dispose()

        Dim newFilestream As New FileStream(newpath, FileMode.Create)
        Dim newBinaryWriter As New BinaryWriter(newFilestream)

        ' Nothing gives a zero byte here; it is written twice in place of header bytes 4 and 5.
        Dim emptybyte As Byte
        emptybyte = Nothing


        ' Rebuilds the 8-byte header: the key and checksum are copied unchanged and the two
        ' skipped bytes become zeros.
        newBinaryWriter.Write(encryptionkey)

        newBinaryWriter.Write(emptybyte)

        newBinaryWriter.Write(emptybyte)

        newBinaryWriter.Write(checksumvalue)

        ' VB array bounds are inclusive, so this holds 65 words. Only indexes 0 to 63 are filled,
        ' one per 2-byte word of the four 32-byte blocks.
        Dim data As UInt16() = New UInt16(64) {}

        Dim datastream As New FileStream(path, FileMode.Open)
        Dim data_br As New BinaryReader(datastream)

        ' Skips the header so the first ReadUInt16 returns the word at offset 8. A file shorter
        ' than 136 bytes makes ReadUInt16 throw before all 64 words are read.
        datastream.Seek(8, SeekOrigin.Begin)

        ' The checksum seeds the block keystream. encryptpkm seeds with the same field, so both
        ' sides produce the same sequence of XOR words.
        srand(checksumvalue)

        ' Words are decrypted in file order, so the n-th word read is XORed with the n-th rand
        ' result, whichever block it later lands in. rand returns at most &HFFFF, so the XOR of
        ' two 16-bit values always fits CUShort.
        While (i < 64)
            data(i) = CUShort(data_br.ReadUInt16 Xor rand())
            i += 1
        End While

        ' i is not reset between the four write loops below. It runs on from 16 to 32 to 48 to 64,
        ' so each loop writes the next 16 decrypted words.
        i = 0

        ' Slot offsets are 8 + 32 × block index: A at 8, B at 40, C at 72, D at 104, with 136 just
        ' past the last block. With case 6 (B, A, C, D), file words 0 to 15 land at 40 and words
        ' 16 to 31 at 8.
        Select Case order
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                ' BinaryWriter.Seek moves the same underlying stream as the FileStream call above,
                ' so the next Write lands at the chosen offset.
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        ' Writes the block that was read from file offsets 8 to 39 into the slot picked by order.
        While (i < 16)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        ' The second block read (file offsets 40 to 71) goes to the slot named by the second
        ' letter.
        Select Case secondblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        ' Writes decrypted words 16 to 31.
        While (i < 32)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        ' The third block read (file offsets 72 to 103) goes to the slot named by the third
        ' letter.
        Select Case thirdblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        ' Writes decrypted words 32 to 47.
        While (i < 48)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        ' The fourth block read (file offsets 104 to 135) goes to the slot named by the last
        ' letter.
        Select Case fourthblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        ' Writes decrypted words 48 to 63, which completes bytes 8 to 135 of the output.
        While (i < 64)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        ' Only a length of exactly 220 has a tail. For any other length the output holds just the
        ' header and blocks, and input bytes past 136 are not copied.
        If (datastream.Length <> 220) Then
            newFilestream.Dispose()
            newBinaryWriter.Dispose()
            datastream.Dispose()
            data_br.Dispose()
        Else

            ' The tail uses a fresh keystream seeded from the full 32-bit key; it does not
            ' continue the checksum-seeded one.
            srand(encryptionkey)

            i = 0
            ' Input and output both start the tail at 136. That leaves 42 words × 2 bytes = 84,
            ' and 136 + 84 = 220, so the tail runs to the end of the file.
            datastream.Seek(136, SeekOrigin.Begin)
            newFilestream.Seek(136, SeekOrigin.Begin)
            newBinaryWriter.Seek(136, SeekOrigin.Begin)


            ' Holds 43 words; indexes 0 to 41 are used.
            Dim extradata As UInt16() = New UInt16(42) {}

            While (i < 42)
                extradata(i) = CUShort(data_br.ReadUInt16 Xor rand())
                i += 1
            End While

            i = 0

            While (i < 42)
                newBinaryWriter.Write(extradata(i))
                i += 1
            End While

            newFilestream.Dispose()
            newBinaryWriter.Dispose()
            datastream.Dispose()
            data_br.Dispose()
        End If
        ' Reached on both length branches, so after a decrypt that completes, the input file is
        ' always removed.
        My.Computer.FileSystem.DeleteFile(path)
    End Sub
    ''' <summary>
    ''' Resets the shared keystream; the next rand call starts from this seed.
    ''' </summary>
    Private Sub srand(ByVal newSeed As UInt32)
        seed = newSeed
    End Sub
    ''' <summary>
    ''' Linear congruential step: seed = (1103515245 × seed + 24691) mod 2^32, returning the upper
    ''' 16 bits, so results range from 0 to 65535. Integer times UInt32 is computed as Long, which
    ''' holds the largest product (about 4.7 × 10^18), and And &amp;HFFFFFFFF keeps the low 32 bits
    ''' before CUInt. Example: seed 1 becomes 1103539936, and 1103539936 &gt;&gt; 16 = 16838.
    ''' </summary>
    Private Function rand() As UInt32
        seed = CUInt((1103515245 * seed + 24691) And 4294967295L)
        Return seed >> 16
    End Function

    ''' <summary>
    ''' Runs the same decryption as decryptpkm, but reads the file named by
    ''' Form1.OpenFileDialog1.FileName and writes decrypted.pkm. It then points the dialog at that
    ''' copy, calls Loadpkm.loadpkm, and deletes the file the dialog names afterwards. Unlike
    ''' decryptpkm, it leaves the encrypted source file in place.
    ''' </summary>
    Public Sub loadencrypted()
        Dim inputStream As New FileStream(Form1.OpenFileDialog1.FileName, FileMode.Open)
        Dim inputReader As New BinaryReader(inputStream)

        Dim i As Integer = 0

        Dim encryptionkey As New UInt32
        encryptionkey = Nothing

        Dim checksumvalue As New UInt16
        checksumvalue = Nothing


        Dim order As String
        Dim secondblockorder As String
        Dim thirdblockorder As String
        Dim fourthblockorder As String
        ' Same header layout as in decryptpkm: key, two ignored bytes, checksum.
        encryptionkey = inputReader.ReadUInt32()
        inputReader.ReadByte()
        inputReader.ReadByte()
        checksumvalue = inputReader.ReadUInt16()
        ' Same 24-way table as the other three methods. A change to it has to be made in all four
        ' copies, or records written by one method will not read back through another.
        Select Case ((encryptionkey >> 13) And 31) Mod 24
            Case 0
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 1
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 2
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 3
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 4
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 5
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 6
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 7
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 8
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 9
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 10
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 11
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 12
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 13
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 14
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 15
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 16
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 17
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "A"
            Case 18
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 19
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 20
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 21
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 22
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 23
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "A"
        End Select
        ' Header stream is closed before the output file is created.
        i = 0
        inputStream.Dispose()
        inputReader.Dispose()

        ' A fixed relative name, so it resolves against the process's current directory and is
        ' overwritten on each call.
        Dim newFilestream As New FileStream("decrypted.pkm", FileMode.Create)
        Dim newBinaryWriter As New BinaryWriter(newFilestream)

        Dim emptybyte As Byte
        emptybyte = Nothing


        ' Header goes out with the key and checksum unchanged and zeros in bytes 4 and 5.
        newBinaryWriter.Write(encryptionkey)

        newBinaryWriter.Write(emptybyte)

        newBinaryWriter.Write(emptybyte)

        newBinaryWriter.Write(checksumvalue)

        ' 65 elements, of which 0 to 63 are used.
        Dim data As UInt16() = New UInt16(64) {}

        ' Reopens the source for the block words, since the header stream was closed above.
        Dim datastream As New FileStream(Form1.OpenFileDialog1.FileName, FileMode.Open)
        Dim data_br As New BinaryReader(datastream)

        datastream.Seek(8, SeekOrigin.Begin)

        ' Same checksum seed as decryptpkm, so the keystream matches what encryptpkm produced.
        srand(checksumvalue)

        ' Decrypts in file order; i then runs on across the four write loops below.
        While (i < 64)
            data(i) = CUShort(data_br.ReadUInt16 Xor rand())
            i += 1
        End While

        i = 0

        ' Same slot offsets as decryptpkm: A 8, B 40, C 72, D 104.
        Select Case order
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        While (i < 16)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        Select Case secondblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        While (i < 32)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        Select Case thirdblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        While (i < 48)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        Select Case fourthblockorder
            Case "A"
                newFilestream.Seek(8, SeekOrigin.Begin)
                newBinaryWriter.Seek(8, SeekOrigin.Begin)

            Case "B"
                newFilestream.Seek(40, SeekOrigin.Begin)
                newBinaryWriter.Seek(40, SeekOrigin.Begin)

            Case "C"
                newFilestream.Seek(72, SeekOrigin.Begin)
                newBinaryWriter.Seek(72, SeekOrigin.Begin)

            Case "D"
                newFilestream.Seek(104, SeekOrigin.Begin)
                newBinaryWriter.Seek(104, SeekOrigin.Begin)
        End Select

        While (i < 64)
            newBinaryWriter.Write(data(i))
            i += 1
        End While

        ' Only exactly 220 bytes has a tail; otherwise decrypted.pkm is 136 bytes long.
        If (datastream.Length <> 220) Then
            newFilestream.Dispose()
            newBinaryWriter.Dispose()
            datastream.Dispose()
            data_br.Dispose()
        Else

            ' Tail keystream restarts from the key.
            srand(encryptionkey)

            i = 0
            datastream.Seek(136, SeekOrigin.Begin)
            newFilestream.Seek(136, SeekOrigin.Begin)
            newBinaryWriter.Seek(136, SeekOrigin.Begin)


            ' 43 elements, of which 0 to 41 are used for the 84 tail bytes.
            Dim extradata As UInt16() = New UInt16(42) {}

            While (i < 42)
                extradata(i) = CUShort(data_br.ReadUInt16 Xor rand())
                i += 1
            End While

            i = 0

            While (i < 42)
                newBinaryWriter.Write(extradata(i))
                i += 1
            End While

            newFilestream.Dispose()
            newBinaryWriter.Dispose()
            datastream.Dispose()
            data_br.Dispose()
        End If
        ' After this assignment the dialog no longer names the file the user picked. The delete
        ' below acts on whatever FileName holds once Loadpkm.loadpkm returns, which is
        ' decrypted.pkm unless that call changes it.
        Form1.OpenFileDialog1.FileName = "decrypted.pkm"
        Loadpkm.loadpkm()
        ' Removes the temporary copy; the user's encrypted file is not deleted here.
        My.Computer.FileSystem.DeleteFile(Form1.OpenFileDialog1.FileName)
    End Sub
    ''' <summary>
    ''' Does the inverse of decryptpkm. It reads a plain record from path into memory, then writes
    ''' newpath with each slot, in file order, filled from the block its order letter names and
    ''' XORed with the checksum-seeded keystream, adding the key-seeded tail when path is 220 bytes.
    ''' The input is fully read and closed before newpath is created, so path and newpath may be the
    ''' same file, and path is not deleted.
    ''' </summary>
    Public Sub encryptpkm(ByVal path As String, ByVal newpath As String)

        Dim pokemonfilestream As New FileStream(path, FileMode.Open)
        Dim breader As New BinaryReader(pokemonfilestream)

        Dim i As Integer = 0


        Dim encryptionkey As New UInt32
        encryptionkey = Nothing

        Dim checksumvalue As New UInt16
        checksumvalue = Nothing


        Dim order As String
        Dim secondblockorder As String
        Dim thirdblockorder As String
        Dim fourthblockorder As String
        ' The key picks the block order and seeds the tail; the checksum seeds the block
        ' keystream.
        encryptionkey = breader.ReadUInt32()
        breader.ReadByte()
        breader.ReadByte()
        checksumvalue = breader.ReadUInt16()
        ' Same table as decryptpkm, used in the other direction. Here the k-th letter names the
        ' block that goes into the k-th slot, which undoes decryptpkm writing the k-th slot into
        ' the block the letter names.
        Select Case ((encryptionkey >> 13) And 31) Mod 24
            Case 0
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 1
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 2
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 3
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 4
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 5
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 6
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 7
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 8
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 9
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 10
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 11
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 12
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 13
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 14
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 15
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 16
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 17
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "A"
            Case 18
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 19
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 20
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 21
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 22
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 23
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "A"
        End Select
        i = 0

        ' Pokemon_data1 to Pokemon_data4 hold blocks A to D as they sit in the plain file, at
        ' offsets 8, 40, 72 and 104. Each has 17 elements, with 0 to 15 used.
        Dim Pokemon_data1(16) As UInt16

        While (i < 16)
            ' After the header reads the reader is already at offset 8, so no Seek is needed.
            Pokemon_data1(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data2(16) As UInt16

        While (i < 16)
            Pokemon_data2(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data3(16) As UInt16

        While (i < 16)
            Pokemon_data3(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data4(16) As UInt16

        While (i < 16)
            Pokemon_data4(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        ' Stays all zero unless the file is exactly 220 bytes. The length is saved in filelength
        ' so it can still be tested after the stream is closed.
        Dim Pokemon_extendedbattledata(42) As UInt16
        Dim filelength As Integer = pokemonfilestream.Length

        ' Tail words at 136 to 219 are read only for length 220, matching the test in decryptpkm.
        If (pokemonfilestream.Length = 220) Then
            While (i < 42)
                Pokemon_extendedbattledata(i) = breader.ReadUInt16
                i += 1
            End While
        End If
        i = 0

        ' All input is now in memory, so closing here lets FileMode.Create below truncate the same
        ' file when path equals newpath.
        pokemonfilestream.Dispose()
        breader.Dispose()

        Dim newFilestream As New FileStream(newpath, FileMode.Create)
        Dim newBinaryWriter As New BinaryWriter(newFilestream)

        Dim nullvalue As Byte
        ' Zero bytes replace header bytes 4 and 5, as in decryptpkm.
        nullvalue = 0

        newBinaryWriter.Write(encryptionkey)

        newBinaryWriter.Write(nullvalue)

        newBinaryWriter.Write(nullvalue)

        ' The checksum is written back unchanged; nothing here recomputes it from the block data.
        newBinaryWriter.Write(checksumvalue)

        ' Seeding with the checksum and XORing slots in file order reproduces the keystream
        ' decryptpkm uses when reading those slots back.
        srand(checksumvalue)

        ' Reused as a 16-word buffer for each slot in turn; each fill is written out before the
        ' next slot overwrites it.
        Dim encrypted_data1(16) As UInt16

        i = 0
        ' Example with case 6 (B, A, C, D): this first slot, written at offset 8, takes
        ' Pokemon_data2, XORed with rand results 1 to 16.
        Select Case order
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        ' Written straight after the header, so these 32 bytes occupy offsets 8 to 39.
        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        ' rand is not reseeded, so the second slot takes keystream results 17 to 32. i restarts at
        ' 0 because here it indexes the source block, unlike the running index in decryptpkm.
        i = 0
        Select Case secondblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        ' Second slot: offsets 40 to 71.
        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        ' Third slot takes keystream results 33 to 48.
        i = 0
        Select Case thirdblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        ' Third slot: offsets 72 to 103.
        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        ' Fourth slot takes keystream results 49 to 64.
        i = 0
        Select Case fourthblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        ' Fourth slot: offsets 104 to 135.
        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        i = 0

        ' For any length other than 220 the output ends at 136 bytes, and the tail array is not
        ' used.
        If (filelength <> 220) Then
            newFilestream.Dispose()
            newBinaryWriter.Dispose()

        Else
            ' Tail keystream restarts from the key, as decryptpkm expects when it reads the tail.
            srand(encryptionkey)
            i = 0

            ' After 8 header bytes and 128 block bytes the writer already sits at 136; the Seek
            ' makes the tail's offset explicit.
            newFilestream.Seek(136, SeekOrigin.Begin)
            newBinaryWriter.Seek(136, SeekOrigin.Begin)

            ' 43 elements; 0 to 41 are encrypted and written.
            Dim encrypted_extendedbattledata(42) As UInt16

            While (i < 42)
                encrypted_extendedbattledata(i) = CUShort(Pokemon_extendedbattledata(i) Xor rand())
                i += 1
            End While

            i = 0
            While (i < 42)
                newBinaryWriter.Write(encrypted_extendedbattledata(i))
                i += 1
            End While
            newFilestream.Dispose()
            newBinaryWriter.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Encrypts the file named by Form1.SaveFileDialog1.FileName in place, with the same steps as
    ''' encryptpkm. It relies on the whole record being read and the reader closed before that name
    ''' is reopened with FileMode.Create, which empties it.
    ''' </summary>
    Public Sub saveencrypted()

        Dim pokemonfilestream As New FileStream(Form1.SaveFileDialog1.FileName, FileMode.Open)
        Dim breader As New BinaryReader(pokemonfilestream)

        Dim i As Integer = 0


        Dim encryptionkey As New UInt32
        encryptionkey = Nothing

        Dim checksumvalue As New UInt16
        checksumvalue = Nothing


        Dim order As String
        Dim secondblockorder As String
        Dim thirdblockorder As String
        Dim fourthblockorder As String
        ' Same header reads as encryptpkm.
        encryptionkey = breader.ReadUInt32()
        breader.ReadByte()
        breader.ReadByte()
        checksumvalue = breader.ReadUInt16()
        ' Same table as encryptpkm: the k-th letter names the block that fills the k-th slot.
        Select Case ((encryptionkey >> 13) And 31) Mod 24
            Case 0
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 1
                order = "A"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 2
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 3
                order = "A"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 4
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 5
                order = "A"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 6
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "D"
            Case 7
                order = "B"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "C"
            Case 8
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 9
                order = "B"
                secondblockorder = "C"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 10
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 11
                order = "B"
                secondblockorder = "D"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 12
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "D"
            Case 13
                order = "C"
                secondblockorder = "A"
                thirdblockorder = "D"
                fourthblockorder = "B"
            Case 14
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "D"
            Case 15
                order = "C"
                secondblockorder = "B"
                thirdblockorder = "D"
                fourthblockorder = "A"
            Case 16
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 17
                order = "C"
                secondblockorder = "D"
                thirdblockorder = "B"
                fourthblockorder = "A"
            Case 18
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "B"
                fourthblockorder = "C"
            Case 19
                order = "D"
                secondblockorder = "A"
                thirdblockorder = "C"
                fourthblockorder = "B"
            Case 20
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "A"
                fourthblockorder = "C"
            Case 21
                order = "D"
                secondblockorder = "B"
                thirdblockorder = "C"
                fourthblockorder = "A"
            Case 22
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "A"
                fourthblockorder = "B"
            Case 23
                order = "D"
                secondblockorder = "C"
                thirdblockorder = "B"
                fourthblockorder = "A"
        End Select
        i = 0

        ' Blocks A to D are read in plain order from offsets 8, 40, 72 and 104; the reader is
        ' already at 8.
        Dim Pokemon_data1(16) As UInt16

        While (i < 16)
            Pokemon_data1(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data2(16) As UInt16

        While (i < 16)
            Pokemon_data2(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data3(16) As UInt16

        While (i < 16)
            Pokemon_data3(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        Dim Pokemon_data4(16) As UInt16

        While (i < 16)
            Pokemon_data4(i) = breader.ReadUInt16
            i += 1
        End While

        i = 0

        ' All zero unless the file is exactly 220 bytes long.
        Dim Pokemon_extendedbattledata(42) As UInt16
        ' Saved before the stream is closed, because the same test is needed when writing the
        ' tail.
        Dim filelength As Integer = pokemonfilestream.Length

        If (pokemonfilestream.Length = 220) Then
            While (i < 42)
                Pokemon_extendedbattledata(i) = breader.ReadUInt16
                i += 1
            End While
        End If
        i = 0

        ' Must close before the same file name is recreated below.
        pokemonfilestream.Dispose()
        breader.Dispose()

        ' Truncates the file just read, so from here on its only copy is in the arrays above.
        Dim newFilestream As New FileStream(Form1.SaveFileDialog1.FileName, FileMode.Create)
        Dim newBinaryWriter As New BinaryWriter(newFilestream)


        Dim nullvalue As Byte
        nullvalue = 0

        ' Key and checksum are copied unchanged, with zeros in bytes 4 and 5.
        newBinaryWriter.Write(encryptionkey)

        newBinaryWriter.Write(nullvalue)

        newBinaryWriter.Write(nullvalue)

        newBinaryWriter.Write(checksumvalue)

        ' The checksum seed and file-order XOR match what decryptpkm expects.
        srand(checksumvalue)

        Dim encrypted_data1(16) As UInt16

        i = 0
        ' First slot at offset 8 takes the block named by order, with rand results 1 to 16.
        Select Case order
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        i = 0
        ' Second slot continues the keystream with results 17 to 32.
        Select Case secondblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        i = 0
        ' Third slot uses results 33 to 48.
        Select Case thirdblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        i = 0
        ' Fourth slot uses results 49 to 64, ending at offset 136.
        Select Case fourthblockorder
            Case "A"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data1(i) Xor rand())
                    i += 1
                End While
            Case "B"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data2(i) Xor rand())
                    i += 1
                End While
            Case "C"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data3(i) Xor rand())
                    i += 1
                End While
            Case "D"
                While (i < 16)
                    encrypted_data1(i) = CUShort(Pokemon_data4(i) Xor rand())
                    i += 1
                End While
        End Select

        i = 0
        While (i < 16)
            newBinaryWriter.Write(encrypted_data1(i))
            i += 1
        End While

        i = 0

        ' Any length other than 220 leaves a 136-byte file.
        If (filelength <> 220) Then
            newFilestream.Dispose()
            newBinaryWriter.Dispose()

        Else
            ' Tail keystream is reseeded from the key.
            srand(encryptionkey)
            i = 0

            ' Tail starts at 136 and its 42 words bring the file back to 220 bytes.
            newFilestream.Seek(136, SeekOrigin.Begin)
            newBinaryWriter.Seek(136, SeekOrigin.Begin)

            Dim encrypted_extendedbattledata(42) As UInt16

            While (i < 42)
                encrypted_extendedbattledata(i) = CUShort(Pokemon_extendedbattledata(i) Xor rand())
                i += 1
            End While

            i = 0
            While (i < 42)
                newBinaryWriter.Write(encrypted_extendedbattledata(i))
                i += 1
            End While
            newFilestream.Dispose()
            newBinaryWriter.Dispose()
        End If
    End Sub
End Module
