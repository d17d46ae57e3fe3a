Imports System.IO
''' <summary>
''' Lets a user pick a binary record file, decode it on a background worker into a text summary,
''' then upload the file with a tab-separated listing record and refresh that user's entries on the
''' Privatepkm form. Button1 chooses the file and, for the first dialog filter only, starts
''' BackgroundWorker1, whose DoWork fills desc; RunWorkerCompleted then re-enables Button2. Button2
''' builds the record from the title, description and desc, and draws a code with SecureNext that is
''' not already among Privatepkm.codes. It uploads over FTP, posts the record, downloads the whole
''' list into privatelist and passes it to updatelist, which rebuilds Privatepkm's parallel arrays
''' and list box. desc, wc and privatelist carry state between these handlers.
''' </summary>
Public Class Pkmprivateupload
    ''' <summary>
    ''' Summary text written by DoWork and appended to the upload record by Button2; it stays empty
    ''' when the chosen file is not decoded.
    ''' </summary>
    Dim desc As String = ""
    ''' <summary>
    ''' Used by Button2 for the file upload.
    ''' </summary>
    Private WithEvents webclient1 As New Net.WebClient
    ''' <summary>
    ''' Used by Button2 to download the full listing after the record is posted.
    ''' </summary>
    Private WithEvents webclient2 As New Net.WebClient
    ''' <summary>
    ''' The whole downloaded listing after unescaping, before updatelist filters it down to the
    ''' current user.
    ''' </summary>
    Public privatelist As String = ""
    ''' <summary>
    ''' Title prefix for the record: "[WC]" when the file came from any dialog filter other than the
    ''' first, otherwise empty.
    ''' </summary>
    Dim wc As String = ""
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim result As DialogResult = OpenFileDialog1.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
            ' Clears the previous file's summary so a file that is not decoded does not upload a
            ' stale desc.
            desc = ""
            ' FilterIndex is 1-based, so only the first filter in the dialog leads to decoding.
            If OpenFileDialog1.FilterIndex = 1 Then
                ' Keeps the upload button off until RunWorkerCompleted, so Button2 cannot read
                ' desc while DoWork is still writing it.
                Button2.Enabled = False
                BackgroundWorker1.RunWorkerAsync(TextBox2.Text)
                wc = ""
            Else
                wc = "[WC]"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the file strictly in sequence, so each field's offset follows from the reads before
    ''' it; every read, including the discarded ones, must stay in place or all later fields shift.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Most values are held in String variables, so each number read is turned into text on
        ' assignment and converted back implicitly for the comparisons, shifts and arithmetic
        ' below.
        Dim pid, otsid, otid, iv, hpiv, atkiv, defiv, spdiv, spaiv, spdeiv, hpev, atkev, defev, spdev, spaev, spdeev, species, languagecode, exp, friendship, ability, markings, itemid, unknown2, pokerus, pkrustatus, ball, form, hiddenability, hiddenabilityflag, metlocation, egglocation, language As String
        Dim speciesid, item, sex, natureg, sleepturns, status, poisonp, burnedp, frozenp, paralizedp, severelyp As String
        Dim ribbon1, ribbon2, move1, move2, move3, move4, movename1, movename2, movename3, movename4 As String
        Dim PP1c, PP2c, PP3c, PP4c, PPu1c, PPu2c, PPu3c, PPu4c As String
        Dim formflags, fateful, nickname, otname, nickchar, code, nickcodes, otcodes As String
        Dim eggyear, eggmonth, eggday, eggdate, yearmet, monthmet, daymet, metdate, metlevelbyte, otgenderbit, otgender, encounter As String
        Dim egglocationid, metlocationid As Integer
        Dim isegg, isnicknamed, female, genderless, noegglocation, nameended, otended As Boolean
        Dim count As Integer
        Dim nicktext As String = ""
        Dim gamecode As String = ""
        Dim ottext As String = ""
        Dim otchar As String = ""
        Dim metlevel As String = ""
        Dim State As String = ""
        Dim level As String = ""
        Dim currenthp As String = ""
        Dim maxhp As String = ""
        Dim atkstat As String = ""
        Dim defstat As String = ""
        Dim spdstat As String = ""
        Dim spatkstat As String = ""
        Dim spdefstat As String = ""
        Dim game As String = ""
        ' e.Argument is the path Button1 passed to RunWorkerAsync.
        Dim pkmfile As New FileStream(e.Argument, FileMode.Open)
        Dim dr As New BinaryReader(pkmfile)
        Dim filesize As String
        filesize = pkmfile.Length
        ' The reads up to the hidden ability byte end exactly at 0x88, which is 136 bytes; a
        ' 220-byte file also has the section read from 0x88 onward. Any other size skips all
        ' decoding and leaves desc empty.
        If filesize = "136" Or filesize = "220" Then
            'begin by blocks/offset
            ''----------------- Block A --------------------
            '0x00 is pkm
            pid = dr.ReadUInt32 '4 Bytes

            '0x04 is crc
            dr.ReadUInt16() '2 bytes

            '0x06 is unknown
            unknown2 = dr.ReadUInt16 '2 bytes

            '0x08 species
            speciesid = dr.ReadUInt16 '2 Bytes
            ' The species name is kept because the form switch below picks form names by comparing
            ' against it.
            species = Pokemonid.pkmid(speciesid)

            '0x0A item
            itemid = dr.ReadUInt16 '2 bytes
            item = Itemsid.itemidcard(itemid)

            '0x0c OT ID
            otid = dr.ReadUInt16 '2 bytes
            otsid = dr.ReadUInt16 '2 bytes

            '0x10 exp
            exp = dr.ReadUInt32

            '0X14 friendship, 0X15 ability
            friendship = dr.ReadByte
            ability = dr.ReadByte
            ' The raw ability byte is replaced by its name from abilityid.abid.
            ability = abilityid.abid(ability)
            '0X16 markings
            markings = dr.ReadByte

            '0X17 origninal language
            languagecode = dr.ReadByte
            ' Any code not listed, including 0 and 6, yields "Data problem".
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

            'EV 
            hpev = dr.ReadByte
            atkev = dr.ReadByte
            defev = dr.ReadByte
            spdev = dr.ReadByte
            spaev = dr.ReadByte
            spdeev = dr.ReadByte
            ' These six skipped bytes bring the reader to 0x24, where the two ribbon words start.
            dr.ReadByte() 'contest size feel
            dr.ReadByte() 'contest size eggmoment
            dr.ReadByte() 'contest size score
            dr.ReadByte() 'contest cute feel
            dr.ReadByte() 'contest cute eggmoment
            dr.ReadByte() 'contest cute score

            'ribbons
            ribbon1 = dr.ReadUInt16
            ribbon2 = dr.ReadUInt16

            'moveset
            move1 = dr.ReadUInt16
            move2 = dr.ReadUInt16
            move3 = dr.ReadUInt16
            move4 = dr.ReadUInt16
            ' No stream reads happen here, so converting the four ids to names does not move the
            ' reader.
            movename1 = moveid.movefromid(move1)
            movename2 = moveid.movefromid(move2)
            movename3 = moveid.movefromid(move3)
            movename4 = moveid.movefromid(move4)
            ' The four PP bytes and four PP-up bytes are read here to advance the reader through
            ' 0x37, so the IV word comes from 0x38.
            PP1c = dr.ReadByte().ToString()
            PP2c = dr.ReadByte().ToString()
            PP3c = dr.ReadByte().ToString()
            PP4c = dr.ReadByte().ToString()
            PPu1c = dr.ReadByte().ToString()
            PPu2c = dr.ReadByte().ToString()
            PPu3c = dr.ReadByte().ToString()
            PPu4c = dr.ReadByte().ToString()
            '0x38 IV
            iv = dr.ReadUInt32
            ' The 32-bit word packs six 5-bit values (bits 0-29) and two flags; for example
            ' &H3FFFFFFF gives 31 for every stat with both flags clear, while &H80000000 gives all
            ' zeros and sets isnicknamed.
            hpiv = (iv >> 0) And &H1F
            atkiv = (iv >> 5) And &H1F
            defiv = (iv >> 10) And &H1F
            spdiv = (iv >> 15) And &H1F
            spaiv = (iv >> 20) And &H1F
            spdeiv = (iv >> 25) And &H1F
            ' A nonzero result stored into a Boolean becomes True.
            isegg = (iv >> 30) And 1
            isnicknamed = (iv >> 31) And 1

            dr.ReadUInt16() 'Flags
            dr.ReadUInt16() 'Flags

            'fateful encounter, gender and form
            formflags = dr.ReadByte
            fateful = (formflags >> 0) And 1
            female = (formflags >> 1) And 1
            genderless = (formflags >> 2) And 1
            form = (formflags << 0) And 255
            ' Because a Boolean True converts to -1, this subtracts each of the three low bits,
            ' which clears them and leaves form index × 8. Example: formflags &H0A (form 1,
            ' female) gives 10 - 0 + (-1)*2 + 0 = 8.
            form = form - fateful + female * 2 + genderless * 4
            ' Each case value is form index × 8. Names are only assigned for the species listed;
            ' any other species keeps the numeric value, and values outside the cases become
            ' "None".
            Select Case form
                Case 0
                    If species = "Unown" Then
                        form = "Unown A"
                    End If
                    If species = "Tornadus" Then
                        form = "Tornadus Incarnate"
                    End If
                    If species = "Thundurus" Then
                        form = "Thundurus Incarnate"
                    End If
                    If species = "Landorus" Then
                        form = "Landorus Incarnate"
                    End If
                    If species = "Keldeo" Then
                        form = "Keldeo Usual"
                        ' DoWork runs on a worker thread, so changes to controls on Form1 are
                        ' marshalled to the UI thread through Invoke.
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If species = "Shaymin" Then
                        form = "Shaymin Land"
                    End If
                    If species = "Giratina" Then
                        form = "Giratina Altered"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If species = "Gastrodon" Or species = "Shellos" Then
                        form = "Shellos/Gastrodon West"
                    End If
                    If species = "Deoxys" Then
                        form = "Deoxys Normal"
                    End If
                    If species = "Burmy" Or species = "Wormadam" Then
                        form = "Burmy/Wormadam Plant"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Normal"
                    End If
                    If species = "Kyurem" Then
                        form = "Kyurem Normal"
                    End If
                Case 8
                    If species = "Kyurem" Then
                        form = "White Kyurem"
                    End If
                    If species = "Keldeo" Then
                        form = "Keldeo Resolution"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If species = "Tornadus" Then
                        form = "Tornadus Therian"
                    End If
                    If species = "Thundurus" Then
                        form = "Thundurus Therian"
                    End If
                    If species = "Landorus" Then
                        form = "Landorus Therian"
                    End If
                    If species = "Unown" Then
                        form = "Unown B"
                    End If
                    If species = "Shaymin" Then
                        form = "Shaymin Sky"
                    End If
                    If species = "Giratina" Then
                        form = "Giratina Origin"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If species = "Gastrodon" Or species = "Shellos" Then
                        form = "Shellos/Gastrodon East"
                    End If
                    If species = "Deoxys" Then
                        form = "Deoxys Attack"
                    End If
                    If species = "Burmy" Or species = "Wormadam" Then
                        form = "Burmy/Wormadam Sandy"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Heat"
                    End If
                Case 16
                    If species = "Kyurem" Then
                        form = "Black Kyurem"
                    End If
                    If species = "Unown" Then
                        form = "Unown C"
                    End If
                    If species = "Deoxys" Then
                        form = "Deoxys Defense"
                    End If
                    If species = "Burmy" Or species = "Wormadam" Then
                        form = "Burmy/Wormadam Thrash"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Wash"
                    End If
                Case 24
                    If species = "Unown" Then
                        form = "Unown D"
                    End If
                    If species = "Deoxys" Then
                        form = "Deoxys Speed"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Frost"
                    End If
                Case 32
                    If species = "Unown" Then
                        form = "Unown E"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Fan"
                    End If
                Case 40
                    If species = "Unown" Then
                        form = "Unown F"
                    End If
                    If species = "Rotom" Then
                        form = "Rotom Mow"
                    End If
                Case 48
                    If species = "Unown" Then
                        form = "Unown G"
                    End If
                Case 56
                    If species = "Unown" Then
                        form = "Unown H"
                    End If
                Case 64
                    If species = "Unown" Then
                        form = "Unown I"
                    End If
                Case 72
                    If species = "Unown" Then
                        form = "Unown J"
                    End If
                Case 80
                    If species = "Unown" Then
                        form = "Unown K"
                    End If
                Case 88
                    If species = "Unown" Then
                        form = "Unown L"
                    End If
                Case 96
                    If species = "Unown" Then
                        form = "Unown M"
                    End If
                Case 104
                    If species = "Unown" Then
                        form = "Unown N"
                    End If
                Case 112
                    If species = "Unown" Then
                        form = "Unown O"
                    End If
                Case 120
                    If species = "Unown" Then
                        form = "Unown P"
                    End If
                Case 128
                    If species = "Unown" Then
                        form = "Unown Q"
                    End If
                Case 136
                    If species = "Unown" Then
                        form = "Unown R"
                    End If
                Case 144
                    If species = "Unown" Then
                        form = "Unown S"
                    End If
                Case 152
                    If species = "Unown" Then
                        form = "Unown T"
                    End If
                Case 160
                    If species = "Unown" Then
                        form = "Unown U"
                    End If
                Case 168
                    If species = "Unown" Then
                        form = "Unown V"
                    End If
                Case 176
                    If species = "Unown" Then
                        form = "Unown W"
                    End If
                Case 184
                    If species = "Unown" Then
                        form = "Unown X"
                    End If
                Case 192
                    If species = "Unown" Then
                        form = "Unown Y"
                    End If
                Case 200
                    If species = "Unown" Then
                        form = "Unown Z"
                    End If
                Case 208
                    If species = "Unown" Then
                        form = "Unown !"
                    End If
                Case 216
                    If species = "Unown" Then
                        form = "Unown ?"
                    End If
                Case Else
                    form = "None"
            End Select

            sex = ""
            ' Genderless is tested before female, so a byte with both bits set reports
            ' "Genderless".
            If female = False And genderless = False Then
                sex = "Male"
            ElseIf genderless = True Then
                sex = "Genderless"
            Else
                sex = "Female"
            End If

            'nature
            natureg = dr.ReadByte
            ' natureg first holds the byte and is then overwritten with the name; values above 24
            ' keep the number.
            Select Case natureg
                Case 0
                    natureg = "Hardy"
                Case 1
                    natureg = "Lonely"
                Case 2
                    natureg = "Brave"
                Case 3
                    natureg = "Adamant"
                Case 4
                    natureg = "Naughty"
                Case 5
                    natureg = "Bold"
                Case 6
                    natureg = "Docile"
                Case 7
                    natureg = "Relaxed"
                Case 8
                    natureg = "Impish"
                Case 9
                    natureg = "Lax"
                Case 10
                    natureg = "Timid"
                Case 11
                    natureg = "Hasty"
                Case 12
                    natureg = "Serious"
                Case 13
                    natureg = "Jolly"
                Case 14
                    natureg = "Naive"
                Case 15
                    natureg = "Modest"
                Case 16
                    natureg = "Mild"
                Case 17
                    natureg = "Quiet"
                Case 18
                    natureg = "Bashful"
                Case 19
                    natureg = "Rash"
                Case 20
                    natureg = "Calm"
                Case 21
                    natureg = "Gentle"
                Case 22
                    natureg = "Sassy"
                Case 23
                    natureg = "Careful"
                Case 24
                    natureg = "Quirky"
            End Select

            ' Hidden ability flag at 0x42; the following byte and two words are skipped so the
            ' nickname starts at 0x48.
            hiddenabilityflag = dr.ReadByte
            dr.ReadByte()
            dr.ReadUInt16()
            dr.ReadUInt16()

            ''----------------------------------------------------------------

            count = 0
            code = ""
            nickcodes = ""
            nameended = False
            ' The nickname is 11 UTF-16 units (22 bytes, 0x48-0x5D). Units before the first &HFFFF
            ' become text, &HFFFF adds "\FFFF" and ends the name, zero always adds "\0000", and
            ' nonzero units after the end add "\" plus hex. Example: A, B, &HFFFF, then eight
            ' zeros gives "AB\FFFF\0000…".
            While count < 11
                nickchar = dr.ReadUInt16()
                count = count + 1
                If nickchar = 65535 Then
                    code = "\FFFF"
                    nickchar = ""
                    nameended = True
                Else
                    If nickchar = 0 Then
                        code = "\0000"
                        nickchar = ""
                    Else
                        If nameended = False Then
                            code = ""
                            nickchar = ChrW(nickchar)
                        Else
                            code = "\" + Hex(nickchar)
                            nickchar = ""
                        End If
                    End If
                End If
                nicktext = nicktext & nickchar
                nickcodes = nickcodes & code
            End While
            ' All escape codes are appended after the visible text, not kept at their positions.
            nickname = nicktext & nickcodes

            dr.ReadByte()
            ' Game byte at 0x5F after skipping 0x5E; unlisted codes leave game empty, which sends
            ' encounter code 0 to its non-matching branch.
            gamecode = dr.ReadByte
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

            ' This word, the next word and the following double word skip eight bytes so the
            ' trainer name starts at 0x68.
            dr.ReadUInt16()

            'unknown piece
            dr.ReadUInt16()


            dr.ReadUInt32()


            count = 0
            otcodes = ""
            otended = False
            code = ""

            ' The trainer name is 8 UTF-16 units (16 bytes, 0x68-0x77), decoded with the same
            ' rules as the nickname loop.
            While count < 8


                count = count + 1


                otchar = dr.ReadUInt16()
                If otchar = 65535 Then
                    code = "\FFFF"
                    otchar = ""
                    otended = True
                Else
                    If otchar = 0 Then
                        code = "\0000"
                        otchar = ""
                    Else
                        If otended = False Then
                            code = ""
                            otchar = ChrW(otchar)
                        Else
                            code = "\" + Hex(otchar)
                            otchar = ""
                        End If
                    End If
                End If
                ottext = ottext & otchar
                otcodes = otcodes & code

            End While

            otname = ottext & otcodes

            'egg date
            eggyear = dr.ReadByte()
            eggmonth = dr.ReadByte()
            eggday = dr.ReadByte()
            eggdate = ""
            ' All three zero means no egg date and eggdate stays empty; otherwise each part is
            ' padded to two digits, e.g. year 12, month 3, day 5 gives "05/03/12".
            If eggday = 0 And eggmonth = 0 And eggyear = 0 Then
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
                eggdate = eggday & "/" & eggmonth & "/" & eggyear
            End If

            'met date
            yearmet = dr.ReadByte()
            monthmet = dr.ReadByte()
            daymet = dr.ReadByte()
            ' The met date is always formatted, so all-zero bytes give "00/00/00".
            If daymet < 10 Then
                daymet = "0" & daymet
            End If
            If monthmet < 10 Then
                monthmet = "0" & monthmet
            End If
            If yearmet < 10 Then
                yearmet = "0" & yearmet
            End If
            metdate = daymet & "/" & monthmet & "/" & yearmet

            'egg location, then met location
            egglocationid = dr.ReadUInt16
            egglocation = ""
            ' An egg location of 0 means none, and only a nonzero id is looked up.
            If egglocationid = 0 Then
                noegglocation = True
            Else
                noegglocation = False
                egglocation = locationid.locid(egglocationid)

            End If

            metlocation = ""
            ' The met location is the word at 0x80.
            metlocationid = dr.ReadUInt16
            If noegglocation Then
                metlocation = locationid.locid(metlocationid)
            Else
                metlocation = locationid.locid(metlocationid)
            End If


            pokerus = dr.ReadByte().ToString()
            pkrustatus = ""
            ' Only exactly 0 and 96 get their own text; any other byte counts as infected.
            Select Case pokerus
                Case 0
                    pkrustatus = "None"
                Case 96
                    pkrustatus = "Cured"
                Case Else
                    pkrustatus = "Infected"
            End Select


            ball = dr.ReadByte
            ' Codes 0 and 4 produce the same name; codes above 25 keep the number.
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

            metlevelbyte = dr.ReadByte()
            ' The low seven bits are the met level and the top bit is the trainer gender; for
            ' example &H85 gives level 5 and gender "Female".
            metlevel = metlevelbyte And &H7F
            otgenderbit = metlevelbyte >> 7
            otgender = ""
            If otgenderbit = "1" Then
                otgender = "Female"
            Else
                otgender = "Male"
            End If

            encounter = dr.ReadByte
            ' Case 0 depends on game, so the game byte must be decoded before this; unlisted codes
            ' keep the number.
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


            ' The hidden ability byte is 0x86 and 0x87 is skipped, which leaves the reader at
            ' 0x88, the end of a 136-byte file.
            hiddenability = dr.ReadByte() 'hidden ability
            dr.ReadByte()

            ' For short files level stays empty, so desc gets no level line.
            If filesize < 220 Then
                Me.Invoke(Sub() Form1.ComboBox18.SelectedItem = "None")
            Else
                ' Bits 0-2 count sleep turns and bits 3-7 are single status flags. Each later
                ' check overwrites State, so the highest set flag wins; for example &H12 (sleep 2,
                ' bit 4 set) ends as "Burned".
                status = dr.ReadByte()
                sleepturns = status >> 0 And &H7
                poisonp = status >> 3 And 1
                burnedp = status >> 4 And 1
                frozenp = status >> 5 And 1
                paralizedp = status >> 6 And 1
                severelyp = status >> 7 And 1
                If sleepturns > 0 Then
                    State = "Asleep " & sleepturns & " Turn(s)"
                Else
                    State = "None"
                End If
                If poisonp = 1 Then
                    State = "Poisoned"
                End If
                If burnedp = 1 Then
                    State = "Burned"
                End If
                If frozenp = 1 Then
                    State = "Frozen"
                End If
                If paralizedp = 1 Then
                    State = "Paralyzed"
                End If
                If severelyp = 1 Then
                    State = "Badly Poisoned"
                End If
                ' These skips put the level at 0x8C; the stats after it run from 0x8E to 0x9B, and
                ' the remaining bytes up to 220 are not read.
                dr.ReadByte()
                dr.ReadUInt16()

                level = dr.ReadByte 'level

                dr.ReadByte()
                currenthp = dr.ReadUInt16 'Current HP
                maxhp = dr.ReadUInt16 'Max HP
                atkstat = dr.ReadUInt16 'Atk
                defstat = dr.ReadUInt16 'def
                spdstat = dr.ReadUInt16 'spd
                spatkstat = dr.ReadUInt16 'spa
                spdefstat = dr.ReadUInt16 'spd def
            End If

            'End of Block A
            pkmfile.Dispose()
            dr.Dispose()
            ' Lines are joined with NewLine here; Button2 later turns each line break into a comma
            ' for the record.
            desc = species & Environment.NewLine & "Nickname: " & nickname & Environment.NewLine & "OT " & _
                otname & Environment.NewLine & "ID " & otid & Environment.NewLine & "SID " & otsid & Environment.NewLine & "Ability: " & ability & _
                Environment.NewLine & "Item: " & item & Environment.NewLine & "Nature: " & natureg & Environment.NewLine & "Gender: " & sex & Environment.NewLine
            If level <> "" Then
                desc = desc & "Level " & level & Environment.NewLine
            End If

            ' Both lines print speed last (HP/Atk/Def/SpA/SpD/Spe), although speed was read
            ' fourth: from bits 15-19 for the IVs and from the fourth EV byte.
            desc = desc & "IV " & hpiv & "/" & atkiv & "/" & defiv & "/" & spaiv & "/" & spdeiv & "/" & spdiv & Environment.NewLine & _
            "EV " & hpev & "/" & atkev & "/" & defev & "/" & spaev & "/" & spdeev & "/" & spdev & Environment.NewLine
            desc = desc & "Moveset" & Environment.NewLine & _
            movename1 & Environment.NewLine & movename2 & Environment.NewLine & movename3 & Environment.NewLine & movename4

        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends, including when DoWork threw, so the button comes
    ''' back either way.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim code As String
        ' Tabs separate record fields and commas separate lines inside the info field, so both are
        ' replaced in the user's text before it is added.
        Dim information As String = TextBox3.Text.Replace(",", "|").Replace(vbTab, " ")
        ' Example: description "line one" + NewLine + "line two" becomes "line one,line two,"
        ' followed by desc with its line breaks turned into commas.
        information = information.Replace(Environment.NewLine, ",") & "," & desc.Replace(Environment.NewLine, ",")
        Dim generator As Security.Cryptography.RandomNumberGenerator
        Dim title As String = TextBox5.Text.Replace(vbTab, " ")
        generator = Security.Cryptography.RandomNumberGenerator.Create()


        ' Codes range from 0 to 999998; the loop redraws while the code is in Privatepkm.codes,
        ' which updatelist fills with the current user's codes only.
        code = SecureNext(generator, 999999)
        Do While Privatepkm.codes.Contains(code)
            code = SecureNext(generator, 999999)
        Loop
        ' All three fields are checked only after the code is drawn; if any is empty, nothing is
        ' uploaded.
        If TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox5.Text <> "" Then

            webclient1.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            Try
                ' The remote name is the user name, a space and the local file name; the same path
                ' becomes the record's link field. A failed upload returns before any record is
                ' sent.
                webclient1.UploadFile("ftp://uploaduser@files.example/public_html/private/" & Privatepkm.user & " " & OpenFileDialog1.SafeFileName, TextBox2.Text)
            Catch ex As Exception
                MsgBox("Unable to connect to server", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End Try
            ' Field order is title (with the wc prefix), link, info, user, code, which are the
            ' indexes 0 to 4 that updatelist reads.
            Dim record As String = wc & title & vbTab & "ftp://uploaduser@files.example/public_html/private/" & Privatepkm.user & " " & OpenFileDialog1.SafeFileName & vbTab & "Username: " & Privatepkm.user & "," & information & ",Code to let other people download this private pkm " & code & vbTab & Privatepkm.user & vbTab & code & " \n"
            ' The whole record travels as one escaped query parameter; GetResponse sends the
            ' request, and the response is closed without being read.
            Dim request As Net.WebRequest = Net.WebRequest.Create("http://files.example/private/pupload.php?w=" & Uri.EscapeDataString(record))
            request.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            request.GetResponse().Close()
            MsgBox("Upload complete, updating list", MsgBoxStyle.OkOnly, "Upload")


            webclient2.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            ' The list is downloaded after the post, so a successful post puts the new entry in
            ' the refreshed list.
            privatelist = webclient2.DownloadString("ftp://uploaduser@files.example/public_html/private/privatepkm.txt")

            ' The two-backslash-n sequence must become a line break before two backslashes
            ' collapse to one; in the other order it would turn into a single backslash and n and
            ' never match.
            privatelist = privatelist.Replace("\\n", Environment.NewLine)
            privatelist = privatelist.Replace("\\", "\")

            updatelist()
        Else

            MsgBox("Missing info, add username, password, title, file and a description", MsgBoxStyle.OkOnly, "Error")

        End If
    End Sub

    ''' <summary>
    ''' Returns a value from 0 to maxValue - 1 taken from four bytes of the cryptographic generator.
    ''' </summary>
    Private Shared Function SecureNext(ByVal generator As Security.Cryptography.RandomNumberGenerator, ByVal maxValue As Integer) As Integer
        Dim bytes(3) As Byte
        generator.GetBytes(bytes)
        ' The bytes are read as an unsigned 32-bit value and reduced modulo maxValue; for example
        ' 1000005 mod 999999 gives 6, which always fits in an Integer.
        Return CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(maxValue))
    End Function

    Private Sub updatelist()
        ' Writes the list to ppkm.txt in the current directory so it can be read back line by
        ' line; the file is deleted once reading ends.
        Dim writer As New StreamWriter("ppkm.txt")
        writer.Write(privatelist)
        writer.Close()
        Dim fileReader As New StreamReader("ppkm.txt")
        Dim fields() As String
        Dim line As String
        Dim titles As String
        Dim links As String
        Dim infos As String
        Dim codes As String = Nothing
        Dim index As Integer = 0
        ' The list box is cleared first so the rebuilt items match the new arrays index for index.
        Privatepkm.CheckedListBox1.Items.Clear()
        titles = ""
        links = ""
        infos = Nothing

        Do While fileReader.Peek() <> -1
            line = fileReader.ReadLine()
            ' Every line must have at least five tab-separated fields, or the field indexing below
            ' throws.
            fields = line.Split(vbTab)
            ' Only lines whose user field equals the current user are kept.
            If fields(3) = Privatepkm.user Then
                If titles = "" Then
                    titles = fields(0)
                Else
                    titles = titles & vbTab & fields(0)
                End If
                If codes Is Nothing Then
                    codes = fields(4)
                Else
                    codes = codes & vbTab & fields(4)
                End If
                If links = "" Then
                    links = fields(1)
                Else
                    links = links & vbTab & fields(1)
                End If
                ' An empty info field still adds a slot, so info stays index-aligned with titles,
                ' links and codes.
                If fields(2) <> "" Then
                    If infos Is Nothing Then
                        ' Commas in the info field become line breaks again, reversing what
                        ' Button2 did.
                        infos = fields(2).Replace(",", Environment.NewLine)
                    Else
                        infos = infos & vbTab & fields(2).Replace(",", Environment.NewLine)
                    End If
                Else
                    infos = If(infos Is Nothing, "", infos & vbTab)
                End If


            End If
        Loop
        fileReader.Close()
        My.Computer.FileSystem.DeleteFile("ppkm.txt")
        ' The four arrays are parallel by index, and the list box items are added in the same
        ' order, so a checked item's index selects its link, info and code.
        Privatepkm.titles = titles.Split(vbTab)
        Privatepkm.link = links.Split(vbTab)
        ' Appending "" turns Nothing into an empty string, so Split works when no line matched; in
        ' that case each array holds one empty string.
        Privatepkm.info = (infos & "").Split(vbTab)
        Privatepkm.codes = (codes & "").Split(vbTab)
        index = 0
        While index < Privatepkm.titles.Length
            Privatepkm.CheckedListBox1.Items.Add(Privatepkm.titles(index))
            index = index + 1
        End While
    End Sub


End Class
