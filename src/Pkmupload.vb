Imports System.Net

Public Class Pkmupload
    ''' <summary>
    ''' Used for the FTP upload in Button2_Click; the call is synchronous, so the form waits until
    ''' the transfer ends or fails.
    ''' </summary>
    Private WithEvents Webbrowser1 As New Windows.Forms.WebBrowser
    Private WithEvents Webclient1 As New WebClient
    ''' <summary>
    ''' Used only by loadlist to download the shared list text over FTP.
    ''' </summary>
    Private WithEvents Webclient2 As New WebClient
    ''' <summary>
    ''' Holds the downloaded list after loadlist has unescaped it; updatelist writes it to disk and
    ''' parses it from there.
    ''' </summary>
    Dim publiclist As String = ""
    ''' <summary>
    ''' Plain-text description of the picked file, one item per line. Button1 clears it,
    ''' BackgroundWorker1_DoWork fills it for 136- or 220-byte files, and Button2 appends it to the
    ''' record with its line breaks turned into commas.
    ''' </summary>
    Public desc As String = ""
    ''' <summary>
    ''' Prefix for the record title: empty for files picked with filter 1, "[WC]" for any other
    ''' filter.
    ''' </summary>
    Dim wc As String = ""
    ''' <summary>
    ''' Checks that all five text boxes are filled, uploads the file, sends one tab-separated record
    ''' to the web script and then reloads the list. The upload is attempted before the record is
    ''' sent, so a failed upload never produces a record.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim user As String
        Dim information As String
        Dim pass As String
        Dim title As String
        user = TextBox1.Text
        ' Commas become "|" because commas are used as line separators in this field and
        ' updatelist turns them back into line breaks; tabs become spaces because tabs separate
        ' the record's fields. For example, "Shiny, calm" becomes "Shiny| calm".
        information = TextBox3.Text.Replace(",", "|").Replace(vbTab, " ")
        ' Each line break becomes a comma, and desc follows after one more comma. Example: lines
        ' "a" and "b" with desc "X" plus a line break plus "Y" give "a,b,X,Y". If desc is empty,
        ' the field ends in a trailing comma.
        information = information.Replace(Environment.NewLine, ",") + "," + desc.Replace(Environment.NewLine, ",")
        pass = TextBox4.Text.Replace(vbTab, " ")
        title = TextBox5.Text.Replace(vbTab, " ")
        ' The check uses the raw TextBox3 text, not the escaped copy. desc is not required, so
        ' files with other filters, or sizes the worker skips, can still be uploaded without a
        ' description.
        If user <> "" And TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox4.Text <> "" And TextBox5.Text <> "" Then
            Webclient1.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
            Try
                ' The remote name is the username, a space, then the dialog's SafeFileName (the
                ' name without its folder). TextBox2 supplies the local path.
                Webclient1.UploadFile("ftp://ftpuser@files.example/public_html/uploads/" + user + " " + OpenFileDialog1.SafeFileName, TextBox2.Text)

            Catch ex As Exception
                ' Any exception is reported as a connection failure. The method returns here, so
                ' no record is posted for a file that was not uploaded.
                MsgBox("Unable to connect to server", , "Error")
                Exit Sub
            End Try
            ' Record fields in order: prefix and title, the remote file path, "Username: " plus
            ' the escaped info, the username, and the password. The line ends with a literal
            ' backslash-n, because VB strings have no escape sequences. updatelist reads only the
            ' first three fields.
            Dim record As String = wc + title + vbTab + "ftp://ftpuser@files.example/public_html/uploads/" + user + " " + OpenFileDialog1.SafeFileName + vbTab + "Username: " + user + "," + information + vbTab + user + vbTab + pass + " \n"

            ' The whole record is percent-encoded into the w query parameter, so tabs travel as
            ' %09 and spaces as %20.
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create("http://files.example/post.php?w=" + Uri.EscapeDataString(record))
            request.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
            ' GetResponse is what actually sends the request. The response is closed without
            ' reading its body, and unlike the upload, failures here are not caught.
            request.GetResponse().Close()
            MsgBox("Upload complete, updating list", , "Upload")
            'update list
            loadlist()
        Else
            MsgBox("Missing info, add username, password, title, file and a description", , "Error")
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a file. For filter 1 it starts the background parse that builds desc;
    ''' otherwise it only sets the [WC] prefix.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim result As DialogResult
        result = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then

            TextBox2.Text = OpenFileDialog1.FileName
            ' Cleared so a previous file's description is never attached to a new upload. For
            ' files with other filters it stays empty.
            desc = ""
            ' FilterIndex counts from 1, so this is the first filter in the dialog's list.
            If OpenFileDialog1.FilterIndex = 1 Then
                ' Upload stays disabled until BackgroundWorker1_RunWorkerCompleted, so desc is
                ' never read while the worker is still writing it. RunWorkerAsync throws
                ' InvalidOperationException if the worker is still busy from an earlier pick.
                Button2.Enabled = False
                ' The path travels to the worker as e.Argument.
                BackgroundWorker1.RunWorkerAsync(TextBox2.Text)
                wc = ""
            Else
                wc = "[WC]"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the site's public.txt into Publicpkm's list.
    ''' </summary>
    Friend Sub loadlist()
        ' Uses the same account name and Form1.ftpass as the upload. DownloadString is
        ' synchronous, and its exceptions go back to the caller.
        Webclient2.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
        publiclist = Webclient2.DownloadString("ftp://ftpuser@files.example/public_html/public.txt")
        ' The three-character sequence backslash, backslash, n becomes a line break. This must run
        ' before the next line: otherwise the doubled backslash would collapse first and leave
        ' "\n" as text. Example: "A\\nB" becomes "A", a line break, then "B".
        publiclist = publiclist.Replace("\\n", Environment.NewLine)
        ' Any remaining doubled backslashes collapse to one, so nickname codes such as "\\FFFF"
        ' display as "\FFFF".
        publiclist = publiclist.Replace("\\", "\")
        updatelist()
    End Sub

    ''' <summary>
    ''' Round-trips publiclist through a local file so it can be read line by line. It builds three
    ''' tab-joined strings (titles, links, infos) whose entries line up by line. It then splits them
    ''' into Publicpkm's parallel arrays and fills its checked list with one item per title.
    ''' </summary>
    Private Sub updatelist()
        'save file
        Dim writer As System.IO.StreamWriter
        ' The relative path puts public.txt in the current working directory. Any existing copy is
        ' overwritten, and the file is deleted again once it has been read.
        writer = New System.IO.StreamWriter("public.txt")
        writer.Write(publiclist)
        writer.Close()
        'display, // code of public pkm
        Dim reader As System.IO.StreamReader
        reader = New System.IO.StreamReader("public.txt")
        Dim fields() As String
        Dim line As String
        Dim index As Integer
        Dim titles As String
        Dim links As String
        Dim infos As String
        index = 0
        Publicpkm.CheckedListBox1.Items.Clear()
        titles = ""
        links = ""
        infos = Nothing
        While reader.Peek <> -1
            line = reader.ReadLine
            ' Each line needs at least three tab-separated fields, since indexes 0 to 2 are read.
            ' A shorter line, such as an empty one, throws IndexOutOfRangeException.
            fields = line.Split(vbTab)
            ' Titles and links are joined with tabs, which are split again once the loop ends.
            If titles = "" Then
                titles = fields(0)
            Else
                titles = titles + vbTab + fields(0)
            End If
            If links = "" Then
                links = fields(1)
            Else
                links = links + vbTab + fields(1)
            End If
            ' Commas in the info field turn back into line breaks, reversing Button2. infos starts
            ' as Nothing so that "no entries yet" can be told apart from an empty first entry. An
            ' empty info still adds a tab, keeping its slot. Example: infos "a,b", "" and "c" give
            ' "a" line-break "b", a tab, another tab, then "c", which splits into three entries.
            If fields(2) <> "" Then
                If infos Is Nothing Then
                    infos = fields(2).Replace(",", Environment.NewLine)
                Else
                    infos = infos + vbTab + fields(2).Replace(",", Environment.NewLine)
                End If
            Else
                ' An empty first info becomes "" rather than Nothing, so the next entry is
                ' preceded by a tab and the indexes stay aligned.
                infos = If(infos Is Nothing, "", infos + vbTab)
            End If
        End While

        reader.Close()
        ' The reader is closed first because an open file cannot be deleted.
        My.Computer.FileSystem.DeleteFile("public.txt")
        ' The three arrays share indexes with the list items. With no lines at all, titles is "",
        ' and Split returns one empty string, so the list shows a single blank item.
        Publicpkm.titles = titles.Split(vbTab)
        Publicpkm.link = links.Split(vbTab)
        ' Appending "" turns a Nothing infos into an empty string, so Split does not fail when the
        ' list is empty.
        Publicpkm.info = (infos & "").Split(vbTab)
        index = 0
        While index < Publicpkm.titles.Length
            Publicpkm.CheckedListBox1.Items.Add(Publicpkm.titles(index))
            index += 1
        End While
        'end of code
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It parses only files of exactly 136 or 220 bytes, reading fields
    ''' in strict file order and discarding the ones it does not use, then builds desc as text.
    ''' Form1 controls are touched only through Me.Invoke. An exception here, for example a missing
    ''' file, ends up in RunWorkerCompleted's e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim nickname As String = ""
        Dim gamecode As String = ""
        Dim otname As String = ""
        Dim otchar As String = ""
        Dim metlevel As String = ""
        Dim condition As String = ""
        Dim pklevel As String = ""
        Dim currenthp As String = ""
        Dim maxhp As String = ""
        Dim atkstat As String = ""
        Dim defstat As String = ""
        Dim spdstat As String = ""
        Dim spatkstat As String = ""
        Dim spdefstat As String = ""
        Dim game As String = ""
        ' Most fields are Strings that receive numbers and are compared with numbers, relying on
        ' VB's implicit conversions. Each value holds its id first and its display name after a
        ' lookup.
        Dim pid, checksum, speciesid, species, item, otid, otsid, exp, friendship, ability, markings, language, languagecode As String
        Dim hpev, atkev, defev, spdev, spatkev, spdefev As String
        Dim move1, move2, move3, move4, move1pp, move2pp, move3pp, move4pp, ppup1, ppup2, ppup3, ppup4 As String
        Dim ivs, hpiv, atkiv, defiv, spdiv, spatkiv, spdefiv As String
        Dim isegg, isnicknamed As Boolean
        Dim formflags, fateful, encounter, form, gender, nature, hiddenabilityflag, nickchar, otcodes, fullnickname, fullotname As String
        Dim female, genderless As Boolean
        Dim count As Integer
        Dim eggyear, eggmonth, eggday, eggdate, yearmet, monthmet, daymet, metdate As String
        Dim egglocationid, metlocationid As Integer
        Dim noegglocation As Boolean
        Dim egglocation, metlocation, pokerus, pokerustext, ball, otgenderbit, metlevelbyte, otgendertext, rerollflag As String
        Dim status, sleepturns, ispoison, isburned, isitfrozen, isparalysed, isbadpoisoned As String
        Dim pkmfile As System.IO.FileStream
        Dim readpkm As System.IO.BinaryReader
        Dim filesize As String
        pkmfile = New System.IO.FileStream(e.Argument, IO.FileMode.Open)
        readpkm = New System.IO.BinaryReader(pkmfile)

        ' The length is held as a String. The test below compares strings, while the later "< 220"
        ' test converts it back to a number.
        filesize = pkmfile.Length
        If filesize = "136" Or filesize = "220" Then
            ' BinaryReader reads little-endian. The UInt16 after the first value is skipped.
            pid = readpkm.ReadUInt32
            readpkm.ReadUInt16()
            checksum = readpkm.ReadUInt16
            speciesid = readpkm.ReadUInt16
            ' The species name from Pokemonid.pkmid is reused below to choose form names.
            species = Pokemonid.pkmid(speciesid)
            item = readpkm.ReadUInt16
            item = Itemsid.itemidcard(item)
            otid = readpkm.ReadUInt16
            otsid = readpkm.ReadUInt16
            exp = readpkm.ReadUInt32
            friendship = readpkm.ReadByte
            ability = readpkm.ReadByte
            ability = abilityid.abid(ability)
            markings = readpkm.ReadByte
            languagecode = readpkm.ReadByte
            ' Codes 6 and 9 or above, and 0, fall through to "Data problem".
            Select Case languagecode
                Case 1
                    language = "Japan"
                Case 2
                    language = "English"
                Case 3
                    language = "French"
                Case 4
                    language = "Italian"
                Case 5
                    language = "German"
                Case 7
                    language = "Spanish"
                Case 8
                    language = "Korean"
                Case Else
                    language = "Data problem"
            End Select

            ' Six EV bytes in file order HP, Atk, Def, Spe, SpA, SpD. Ten bytes after them are
            ' skipped before the moves.
            hpev = readpkm.ReadByte
            atkev = readpkm.ReadByte
            defev = readpkm.ReadByte
            spdev = readpkm.ReadByte
            spatkev = readpkm.ReadByte
            spdefev = readpkm.ReadByte
            readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()
            ' All four move ids are read before any name lookup, so the lookups cannot disturb the
            ' read order.
            move1 = readpkm.ReadUInt16
            move2 = readpkm.ReadUInt16
            move3 = readpkm.ReadUInt16
            move4 = readpkm.ReadUInt16
            move1 = moveid.movefromid(move1)
            move2 = moveid.movefromid(move2)
            move3 = moveid.movefromid(move3)
            move4 = moveid.movefromid(move4)
            move1pp = readpkm.ReadByte.ToString
            move2pp = readpkm.ReadByte.ToString
            move3pp = readpkm.ReadByte.ToString
            move4pp = readpkm.ReadByte.ToString
            ppup1 = readpkm.ReadByte.ToString
            ppup2 = readpkm.ReadByte.ToString
            ppup3 = readpkm.ReadByte.ToString
            ppup4 = readpkm.ReadByte.ToString
            ' One UInt32 packs six 5-bit IVs plus two flags in bits 30 and 31. In VB, >> binds
            ' tighter than And, so each line is a shift followed by a mask. Example: 1057 has bits
            ' 0, 5 and 10 set, giving HP, Atk and Def of 1 and the rest 0.
            ivs = readpkm.ReadUInt32
            hpiv = ivs >> 0 And &H1F
            atkiv = ivs >> 5 And &H1F
            defiv = ivs >> 10 And &H1F
            spdiv = ivs >> 15 And &H1F
            spatkiv = ivs >> 20 And &H1F
            spdefiv = ivs >> 25 And &H1F
            isegg = (ivs >> 30 And &H1) <> 0
            isnicknamed = (ivs >> 31 And &H1) <> 0
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()

            ' Bit 0 is the fateful flag, bit 1 female, bit 2 genderless, and the upper five bits
            ' the form index.
            formflags = readpkm.ReadByte()


            fateful = formflags >> 0 And &H1
            female = (formflags >> 1 And &H1) <> 0
            genderless = (formflags >> 2 And &H1) <> 0
            ' VB converts True to -1, so adding (female)*2 and (genderless)*4 subtracts those
            ' bits. Together with removing fateful, this clears the low three bits and leaves the
            ' form index times 8. Example: 10 gives fateful 0 and female True, so 10 - 0 - 2 + 0 =
            ' 8, which selects Case 8.
            form = formflags << 0 And &HFF
            form = form - fateful + (female) * 2 + (genderless) * 4
            ' Each Case is a form index times 8. A species not named under a matching Case keeps
            ' the number as text, while unmatched values become "None".
            Select Case form
                Case 0
                    If species = "Unown" Then form = "Unown A"
                    If species = "Tornadus" Then form = "Tornadus Incarnate"
                    If species = "Thundurus" Then form = "Thundurus Incarnate"
                    If species = "Landorus" Then form = "Landorus Incarnate"
                    ' Me.Invoke runs the combo-box change on the UI thread and waits for it,
                    ' because this code runs on the worker thread.
                    If species = "Keldeo" Then form = "Keldeo Usual" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If species = "Shaymin" Then form = "Shaymin Land"
                    If species = "Giratina" Then form = "Giratina Altered" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If species = "Gastrodon" Or species = "Shellos" Then form = "Shellos/Gastrodon West"
                    If species = "Deoxys" Then form = "Deoxys Normal"
                    If species = "Burmy" Or species = "Wormadam" Then form = "Burmy/Wormadam Plant"
                    If species = "Rotom" Then form = "Rotom Normal"
                    If species = "Kyurem" Then form = "Kyurem Normal"
                Case 8
                    If species = "Kyurem" Then form = "White Kyurem"
                    If species = "Keldeo" Then form = "Keldeo Resolution" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If species = "Tornadus" Then form = "Tornadus Therian"
                    If species = "Thundurus" Then form = "Thundurus Therian"
                    If species = "Landorus" Then form = "Landorus Therian"
                    If species = "Unown" Then form = "Unown B"
                    If species = "Shaymin" Then form = "Shaymin Sky"
                    If species = "Giratina" Then form = "Giratina Origin" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If species = "Gastrodon" Or species = "Shellos" Then form = "Shellos/Gastrodon East"
                    If species = "Deoxys" Then form = "Deoxys Attack"
                    If species = "Burmy" Or species = "Wormadam" Then form = "Burmy/Wormadam Sandy"
                    If species = "Rotom" Then form = "Rotom Heat"
                Case 16
                    If species = "Kyurem" Then form = "Black Kyurem"
                    If species = "Unown" Then form = "Unown C"
                    If species = "Deoxys" Then form = "Deoxys Defense"
                    If species = "Burmy" Or species = "Wormadam" Then form = "Burmy/Wormadam Thrash"
                    If species = "Rotom" Then form = "Rotom Wash"
                Case 24
                    If species = "Unown" Then form = "Unown D"
                    If species = "Deoxys" Then form = "Deoxys Speed"
                    If species = "Rotom" Then form = "Rotom Frost"
                Case 32
                    If species = "Unown" Then form = "Unown E"
                    If species = "Rotom" Then form = "Rotom Fan"
                Case 40
                    If species = "Unown" Then form = "Unown F"
                    If species = "Rotom" Then form = "Rotom Mow"
                Case 48
                    If species = "Unown" Then form = "Unown G"
                Case 56
                    If species = "Unown" Then form = "Unown H"
                Case 64
                    If species = "Unown" Then form = "Unown I"
                Case 72
                    If species = "Unown" Then form = "Unown J"
                Case 80
                    If species = "Unown" Then form = "Unown K"
                Case 88
                    If species = "Unown" Then form = "Unown L"
                Case 96
                    If species = "Unown" Then form = "Unown M"
                Case 104
                    If species = "Unown" Then form = "Unown N"
                Case 112
                    If species = "Unown" Then form = "Unown O"
                Case 120
                    If species = "Unown" Then form = "Unown P"
                Case 128
                    If species = "Unown" Then form = "Unown Q"
                Case 136
                    If species = "Unown" Then form = "Unown R"
                Case 144
                    If species = "Unown" Then form = "Unown S"
                Case 152
                    If species = "Unown" Then form = "Unown T"
                Case 160
                    If species = "Unown" Then form = "Unown U"
                Case 168
                    If species = "Unown" Then form = "Unown V"
                Case 176
                    If species = "Unown" Then form = "Unown W"
                Case 184
                    If species = "Unown" Then form = "Unown X"
                Case 192
                    If species = "Unown" Then form = "Unown Y"
                Case 200
                    If species = "Unown" Then form = "Unown Z"
                Case 208
                    If species = "Unown" Then form = "Unown !"
                Case 216
                    If species = "Unown" Then form = "Unown ?"
                Case Else
                    form = "None"
            End Select
            gender = ""


            ' Genderless takes priority when both gender bits are set.
            If female = False And genderless = False Then
                'male
                gender = "Male"
            ElseIf genderless = True Then
                gender = "Genderless"
            Else
                gender = "Female"
            End If
            ' Values outside 0 to 24 keep the raw number as the nature text.
            nature = readpkm.ReadByte


            Select Case nature
                Case 0
                    nature = "Hardy"
                Case 1
                    nature = "Lonely"
                Case 2
                    nature = "Brave"
                Case 3
                    nature = "Adamant"
                Case 4
                    nature = "Naughty"
                Case 5
                    nature = "Bold"
                Case 6
                    nature = "Docile"
                Case 7
                    nature = "Relaxed"
                Case 8
                    nature = "Impish"
                Case 9
                    nature = "Lax"
                Case 10
                    nature = "Timid"
                Case 11
                    nature = "Hasty"
                Case 12
                    nature = "Serious"
                Case 13
                    nature = "Jolly"
                Case 14
                    nature = "Naive"
                Case 15
                    nature = "Modest"
                Case 16
                    nature = "Mild"
                Case 17
                    nature = "Quiet"
                Case 18
                    nature = "Bashful"
                Case 19
                    nature = "Rash"
                Case 20
                    nature = "Calm"
                Case 21
                    nature = "Gentle"
                Case 22
                    nature = "Sassy"
                Case 23
                    nature = "Careful"
                Case 24
                    nature = "Quirky"
            End Select
            ' The next byte and two UInt16 values are skipped before the nickname.
            hiddenabilityflag = readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()

            'Nickname text
            count = 0
            Dim code As String = ""
            Dim nickcodes As String = ""
            Dim found As Boolean = False
            ' The nickname is 11 UTF-16 units. Before the first FFFF, nonzero units become
            ' characters and zeros add "\0000". From FFFF onward every unit is kept only as a hex
            ' code, written without leading zeros. The codes follow the visible name. Example: A,
            ' B, FFFF and eight zeros give "AB\FFFF" followed by eight "\0000".
            While count < 11
                nickchar = readpkm.ReadUInt16
                count += 1

                If nickchar = 65535 Then
                    code = "\FFFF"
                    nickchar = ""
                    found = True
                ElseIf nickchar = 0 Then
                    code = "\0000"
                    nickchar = ""
                Else
                    If found = False Then
                        code = ""

                        nickchar = ChrW(nickchar)
                    Else
                        code = "\" & Hex(nickchar)
                        nickchar = ""

                    End If

                End If

                nickname = nickname & nickchar
                nickcodes = nickcodes & code
            End While
            fullnickname = nickname & nickcodes
            ' One byte is skipped. The origin game byte comes next, and unlisted codes leave game
            ' empty.
            readpkm.ReadByte()
            gamecode = readpkm.ReadByte()
            Select Case gamecode
                Case 1
                    game = "Sapphire"
                Case 2
                    game = "Ruby"
                Case 3
                    game = "Emerald"
                Case 4
                    game = "Fire Red"
                Case 5
                    game = "Leaf Green"
                Case 7
                    game = "Heart Gold"
                Case 8
                    game = "Soul Silver"
                Case 10
                    game = "Diamond"
                Case 11
                    game = "Pearl"
                Case 12
                    game = "Platinum"
                Case 15
                    game = "Colosseum/XD"
                Case 20
                    game = "White"
                Case 21
                    game = "Black"
                Case 22
                    game = "White 2"
                Case 23
                    game = "Black 2"
            End Select


            ' Eight bytes are skipped before the OT name.
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()
            readpkm.ReadUInt32()
            count = 0
            otcodes = ""
            found = False
            code = ""

            ' The OT name is 8 units and uses the same scheme as the nickname. found and code were
            ' reset just above, so no state carries over from the nickname loop.
            While count < 8


                count += 1
                otchar = readpkm.ReadUInt16
                If otchar = 65535 Then
                    code = "\FFFF"
                    otchar = ""
                    found = True
                ElseIf otchar = 0 Then
                    code = "\0000"
                    otchar = ""
                Else
                    If found = False Then
                        code = ""
                        otchar = ChrW(otchar)
                    Else

                        code = "\" & Hex(otchar)
                        otchar = ""

                    End If

                End If

                otname = otname & otchar
                otcodes = otcodes & code
            End While
            fullotname = otname & otcodes
            ' Stored as year, month, day but shown as day/month/year, with each part padded to two
            ' digits: bytes 12, 3, 9 give "09/03/12". All zeros leave eggdate empty.
            eggyear = readpkm.ReadByte
            eggmonth = readpkm.ReadByte
            eggday = readpkm.ReadByte
            eggdate = ""
            If (eggday = 0 And eggmonth = 0 And eggyear = 0) Then
            Else
                If eggday < 10 Then
                    eggday = "0" & eggday
                End If
                If eggmonth < 10 Then
                    eggmonth = "0" & eggmonth
                End If
                If eggyear < 10 Then
                    eggyear = "0" & eggyear
                End If
                eggdate = eggday + "/" + eggmonth + "/" + eggyear
            End If
            ' Unlike the egg date, the met date is always formatted, so all-zero bytes give
            ' "00/00/00".
            yearmet = readpkm.ReadByte()
            monthmet = readpkm.ReadByte()
            daymet = readpkm.ReadByte()

            If daymet < 10 Then
                daymet = "0" & daymet
            End If
            If monthmet < 10 Then
                monthmet = "0" & monthmet
            End If
            If yearmet < 10 Then
                yearmet = "0" & yearmet
            End If
            metdate = daymet + "/" + monthmet + "/" + yearmet

            ' An id of 0 means no egg location. Any other id is looked up.
            egglocationid = readpkm.ReadUInt16
            egglocation = ""
            If egglocationid = 0 Then
                noegglocation = True
            Else
                noegglocation = False
                egglocation = locationid.locid(egglocationid)
            End If
            metlocation = ""
            ' The met location is looked up the same way in both branches.
            metlocationid = readpkm.ReadUInt16
            If noegglocation = True Then
                metlocation = locationid.locid(metlocationid)
            Else
                metlocation = locationid.locid(metlocationid)
            End If
            ' 0 means none, 96 means cured, and any other value counts as infected.
            pokerus = readpkm.ReadByte.ToString
            pokerustext = ""


            Select Case pokerus
                Case 0
                    pokerustext = "None"
                Case 96
                    pokerustext = "Cured"
                Case Else
                    pokerustext = "Infected"
            End Select

            ' Both 0 and 4 map to "Poké Ball". Values above 25 keep the number.
            ball = readpkm.ReadByte()
            Select Case ball
                Case 0
                    ball = "Poké Ball"
                Case 1
                    ball = "Master Ball"
                Case 2
                    ball = "Ultra Ball"
                Case 3
                    ball = "Great Ball"
                Case 4
                    ball = "Poké Ball"
                Case 5
                    ball = "Safari Ball"
                Case 6
                    ball = "Net Ball"
                Case 7
                    ball = "Dive Ball"
                Case 8
                    ball = "Nest Ball"
                Case 9
                    ball = "Repeat Ball"
                Case 10
                    ball = "Timer Ball"
                Case 11
                    ball = "Luxury Ball"
                Case 12
                    ball = "Premier Ball"
                Case 13
                    ball = "Dusk Ball"
                Case 14
                    ball = "Heal Ball"
                Case 15
                    ball = "Quick Ball"
                Case 16
                    ball = "Cherish Ball"
                Case 17
                    ball = "Fast Ball"
                Case 18
                    ball = "Level Ball"
                Case 19
                    ball = "Lure Ball"
                Case 20
                    ball = "Heavy Ball"
                Case 21
                    ball = "Love Ball"
                Case 22
                    ball = "Friend Ball"
                Case 23
                    ball = "Moon Ball"
                Case 24
                    ball = "Sport Ball"
                Case 25
                    ball = "Dream Ball"
            End Select
            ' The low 7 bits hold the met level and the top bit the OT gender. Example: 133 gives
            ' level 5, with the bit set, so Female.
            metlevelbyte = readpkm.ReadByte

            metlevel = metlevelbyte And 127
            otgenderbit = metlevelbyte >> 7

            otgendertext = ""
            If otgenderbit = "1" Then
                otgendertext = "Female"
            Else
                otgendertext = "Male"
            End If
            ' Code 0 depends on game, which was decoded earlier in the file. Unlisted codes keep
            ' their number.
            encounter = readpkm.ReadByte
            Select Case encounter
                Case 0
                    If game = "Black" Or game = "White" Or game = "Black 2" Or game = "White 2" Then
                        encounter = "Black(2)/White(2) Pokémon"
                    Else
                        encounter = "Egg/Pal Park/Event/Shaymin/Honey Tree"
                    End If
                Case 2
                    encounter = "Tall grass/Darkrai"
                Case 4
                    encounter = "Dialga/Palkia"
                Case 5
                    encounter = "Cave/Giratina"
                Case 7
                    encounter = "Water"
                Case 9
                    encounter = "Building"
                Case 10
                    encounter = "Safari Zone"
                Case 12
                    encounter = "Starter/Fossil"
                Case 23
                    encounter = "Distortion World"
                Case 24
                    encounter = "Starter/Fossil/Bebe's Eevee (Platinum)"
            End Select

            ' After this byte and the skipped one, exactly 136 bytes have been read. The rest
            ' exists only in 220-byte files.
            rerollflag = readpkm.ReadByte
            readpkm.ReadByte()

            ' Numeric comparison of the string length. This is the 136-byte case.
            If filesize < 220 Then
                Me.Invoke(Sub() Form1.ComboBox18.SelectedItem = "None")
            Else
                ' Low 3 bits give sleep turns, then one bit each for poison, burn, freeze,
                ' paralysis and bad poison. Later checks overwrite earlier ones, so the highest
                ' set bit wins. Example: 18 has 2 sleep turns and the burn bit set, so the result
                ' is "Burned".
                status = readpkm.ReadByte()
                sleepturns = status >> 0 And &H7
                ispoison = status >> 3 And &H1
                isburned = status >> 4 And &H1
                isitfrozen = status >> 5 And &H1
                isparalysed = status >> 6 And &H1
                isbadpoisoned = status >> 7 And &H1
                If sleepturns > 0 Then
                    condition = "Asleep " + sleepturns + " Turn(s)"
                Else
                    condition = "None"
                End If
                If ispoison = 1 Then condition = "Poisoned"
                If isburned = 1 Then condition = "Burned"
                If isitfrozen = 1 Then condition = "Frozen"
                If isparalysed = 1 Then condition = "Paralyzed"
                If isbadpoisoned = 1 Then condition = "Badly Poisoned"
                readpkm.ReadByte()
                readpkm.ReadUInt16()
                ' pklevel is set only here, so desc includes a level line only for 220-byte files.
                pklevel = readpkm.ReadByte()
                readpkm.ReadByte()
                currenthp = readpkm.ReadUInt16()
                maxhp = readpkm.ReadUInt16()
                atkstat = readpkm.ReadUInt16()
                defstat = readpkm.ReadUInt16()
                spdstat = readpkm.ReadUInt16()
                spatkstat = readpkm.ReadUInt16()
                spdefstat = readpkm.ReadUInt16()
            End If
            pkmfile.Dispose()
            readpkm.Dispose()

            ' Built one item per line. Button2 later turns the line breaks into commas and
            ' updatelist turns them back.
            desc = species + Environment.NewLine + "Nickname: " + fullnickname + Environment.NewLine + "OT " + fullotname + Environment.NewLine + "ID " + otid + Environment.NewLine + "SID " + otsid + Environment.NewLine + "Ability: " + ability + Environment.NewLine + "Item: " + item + Environment.NewLine + "Nature: " + nature + Environment.NewLine + "Gender: " + gender + Environment.NewLine

            If pklevel <> "" Then
                desc = desc + "Level " + pklevel + Environment.NewLine
            End If
            ' IVs and EVs are listed as HP/Atk/Def/SpA/SpD/Spe, moving speed to the end even
            ' though it is fourth in the file.
            desc = desc + "IV " + hpiv + "/" + atkiv + "/" + defiv + "/" + spatkiv + "/" + spdefiv + "/" + spdiv + Environment.NewLine + "EV " + hpev + "/" + atkev + "/" + defev + "/" + spatkev + "/" + spdefev + "/" + spdev + Environment.NewLine
            desc = desc + "Moveset" + Environment.NewLine + move1 + Environment.NewLine + move2 + Environment.NewLine + move3 + Environment.NewLine + move4
        Else
            ' For any other size nothing is read, and desc stays empty from Button1.
            pkmfile.Dispose()
            readpkm.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Re-enables upload whether or not the worker failed; e.Error is not examined.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Pre-fills the username and password boxes from Privatepkm's values.
    ''' </summary>
    Private Sub Pkmupload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Privatepkm.user
        TextBox4.Text = Privatepkm.pass
    End Sub
End Class
