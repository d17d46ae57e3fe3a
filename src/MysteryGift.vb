' Fills this window's lists from the main window's lists, then reads a binary card file chosen by
' the user and shows its fields in the controls. Loading reads the little-endian file with a
' BinaryReader into locals, and seeks to fixed offsets (0x34, 0x38, 0x43, 0x4A, 0x5A, 0x60, 0xAC)
' re-anchor the position between groups of fields. Some controls are set while reading; most are
' filled afterwards, once the file is closed. Numeric fields are mostly held in String variables,
' so codes are matched and shown as decimal text, and a code with no listed name keeps its digits.
' Item, move, species and location names come from Itemsid, moveid, Pokemonid and locationid and
' are selected in the combo boxes filled on load.
Partial Public Class MysteryGift
    Inherits Form

    ''' <summary>
    ''' The long lists are the main window's: items, moves, species and locations.
    ''' </summary>
    Private Sub MysteryGift_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each tuple pairs a combo box here with its source on Form1; the four boxes later given
        ' move names (11, 6, 7, 8) all take Form1.ComboBox5's list, so every move slot offers the
        ' same entries.
        For Each pair In {(ComboBox3, Form1.ComboBox3), (ComboBox11, Form1.ComboBox5), (ComboBox6, Form1.ComboBox5), (ComboBox7, Form1.ComboBox5), (ComboBox8, Form1.ComboBox5), (ComboBox12, Form1.ComboBox12), (ComboBox5, Form1.ComboBox1)}
            ' AddRange appends to whatever the box already holds, and the items are taken as they
            ' are at load time, so later changes to Form1's lists do not reach this window.
            pair.Item1.Items.AddRange(pair.Item2.Items.Cast(Of Object).ToArray())
        Next
    End Sub

    Private Sub LoadCardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadCardToolStripMenuItem.Click
        ' If the dialog is cancelled, nothing is read and no control changes.
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If (result = DialogResult.OK) Then

            Dim filepath As String = OpenFileDialog1.FileName
            ' FileMode.Open requires the file to exist; the stream and reader stay open until the
            ' last field at 0xB4 has been read.
            Dim archive As New IO.FileStream(filepath, IO.FileMode.Open)
            Dim infoRd As New IO.BinaryReader(archive)

            ' For both
            Dim otid As String = infoRd.ReadUInt16()
            ' These locals are declared as String, so the raw numbers read into them are stored as
            ' decimal text and later replaced by names where a case matches.
            Dim item As String
            Dim speciesid As String
            Dim gender As String
            Dim abilitytype As String
            Dim language As String
            Dim messagestr As String

            ' ribboncheck holds the 16-bit ribbon mask, ribbontemp is the bit index from 0 to 15
            ' and ribbonstr the extracted bit.
            Dim ribboncheck As UInt16
            Dim ribbontemp As Integer = 0
            Dim ribbonstr As Integer = 0
            '---------------------------
            ' Read Item Card Info
            '---------------------------
            Dim otsid As String = infoRd.ReadUInt16()
            Dim game As String = infoRd.ReadByte()

            ' game holds the byte at 0x04 as text; Select Case compares it numerically, and a code
            ' with no case, such as 6, keeps its digits, which are later offered to ComboBox9.
            Select Case game
                Case 0
                    game = "Game received"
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

            ' These three skipped bytes put the card ID at offset 0x08. The layout so far is 0x00
            ' otid, 0x02 otsid, 0x04 game, then padding.
            infoRd.ReadByte()
            infoRd.ReadByte()
            infoRd.ReadByte()

            ' PID at 0x08, four bytes; zero selects RadioButton1 and any other value RadioButton2,
            ' and the number itself is shown later in TextBox6.
            Dim pid As UInt32 = infoRd.ReadUInt32()
            If (pid = 0) Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            End If

            ' Ribbon mask at 0x0C. Each set bit overwrites ComboBox14's selection while scanning
            ' from bit 0 upward, so the highest set bit decides: for 0x0005, bits 0 and 2 are set
            ' and the box ends on Earth Ribbon. Bit 15 maps to None.
            ribboncheck = infoRd.ReadUInt16()
            While (ribbontemp < 16)
                If ribboncheck = 0 Then
                    ComboBox14.SelectedItem = "None"
                Else
                    ' Shifting right by the bit index and masking with 1 isolates one bit.
                    ribbonstr = (ribboncheck >> ribbontemp) And 1
                    If ribbonstr = 1 Then
                        Select Case ribbontemp
                            Case 0
                                ComboBox14.SelectedItem = "Country Ribbon"
                            Case 1
                                ComboBox14.SelectedItem = "National Ribbon"
                            Case 2
                                ComboBox14.SelectedItem = "Earth Ribbon"
                            Case 3
                                ComboBox14.SelectedItem = "World Ribbon"
                            Case 4
                                ComboBox14.SelectedItem = "Classic Ribbon"
                            Case 5
                                ComboBox14.SelectedItem = "Premiere Ribbon"
                            Case 6
                                ComboBox14.SelectedItem = "Event Ribbon"
                            Case 7
                                ComboBox14.SelectedItem = "Birthday Ribbon"
                            Case 8
                                ComboBox14.SelectedItem = "Special Ribbon"
                            Case 9
                                ComboBox14.SelectedItem = "Memorial Ribbon"
                            Case 10
                                ComboBox14.SelectedItem = "Wishing Ribbon"
                            Case 11
                                ComboBox14.SelectedItem = "Battle Champ Ribbon"
                            Case 12
                                ComboBox14.SelectedItem = "Regional Champ Ribbon"
                            Case 13
                                ComboBox14.SelectedItem = "National Champ Ribbon"
                            Case 14
                                ComboBox14.SelectedItem = "World Champ Ribbon"
                            Case 15
                                ComboBox14.SelectedItem = "None"
                        End Select
                    End If
                End If
                ribbontemp = ribbontemp + 1
            End While

            ' Ball byte at 0x0E; codes 0 and 4 both map to Poké Ball, and codes above 25 stay
            ' numeric.
            Dim ballID As String = infoRd.ReadByte()
            Select Case ballID
                Case 0
                    ballID = "Poké Ball"
                Case 1
                    ballID = "Master Ball"
                Case 2
                    ballID = "Ultra Ball"
                Case 3
                    ballID = "Great Ball"
                Case 4
                    ballID = "Poké Ball"
                Case 5
                    ballID = "Safari Ball"
                Case 6
                    ballID = "Net Ball"
                Case 7
                    ballID = "Dive Ball"
                Case 8
                    ballID = "Nest Ball"
                Case 9
                    ballID = "Repeat Ball"
                Case 10
                    ballID = "Timer Ball"
                Case 11
                    ballID = "Luxury Ball"
                Case 12
                    ballID = "Premier Ball"
                Case 13
                    ballID = "Dusk Ball"
                Case 14
                    ballID = "Heal Ball"
                Case 15
                    ballID = "Quick Ball"
                Case 16
                    ballID = "Cherish Ball"
                Case 17
                    ballID = "Fast Ball"
                Case 18
                    ballID = "Level Ball"
                Case 19
                    ballID = "Lure Ball"
                Case 20
                    ballID = "Heavy Ball"
                Case 21
                    ballID = "Love Ball"
                Case 22
                    ballID = "Friend Ball"
                Case 23
                    ballID = "Moon Ball"
                Case 24
                    ballID = "Sport Ball"
                Case 25
                    ballID = "Dream Ball"
            End Select
            ' Byte 0x0F is read past so the item ID is read at 0x10.
            infoRd.ReadByte()

            ' The item name from Itemsid.itemidcard is selected in ComboBox3 only after the file
            ' is closed.
            Dim itemid As Integer = infoRd.ReadUInt16()
            item = Itemsid.itemidcard(itemid)

            ' Four move IDs at 0x12 to 0x19, kept as decimal text and passed to moveid.movefromid.
            Dim move1 As String = infoRd.ReadUInt16()
            Dim move2 As String = infoRd.ReadUInt16()
            Dim move3 As String = infoRd.ReadUInt16()
            Dim move4 As String = infoRd.ReadUInt16()

            ComboBox11.SelectedItem = moveid.movefromid(move1)
            ComboBox6.SelectedItem = moveid.movefromid(move2)
            ComboBox7.SelectedItem = moveid.movefromid(move3)
            ComboBox8.SelectedItem = moveid.movefromid(move4)
            ' The test reads the combo boxes, not the IDs, so CheckBox12 reflects what the four
            ' boxes ended up selecting.
            If (ComboBox11.SelectedItem = "None" And ComboBox6.SelectedItem = "None" And ComboBox7.SelectedItem = "None" And ComboBox8.SelectedItem = "None") Then
                CheckBox12.Checked = True
            Else
                CheckBox12.Checked = False
            End If

            ' Species at 0x1A; its name is written to ComboBox12's Text here and selected again
            ' after the file is closed.
            speciesid = infoRd.ReadUInt16()
            ComboBox12.Text = Pokemonid.pkmid(speciesid)
            ' Byte 0x1C is read past; the language byte at 0x1D has no name for code 6 or codes
            ' above 8, which stay numeric.
            infoRd.ReadByte()
            language = infoRd.ReadByte()
            Select Case language
                Case 0
                    language = "Game received"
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
            End Select

            '------------------------
            ' Read Item Card Info
            '------------------------
            messagestr = infoRd.ReadUInt16()
            ' The message starts at 0x1E as UTF-16 units: messagestr gathers characters,
            ' messagestr3 gathers escapes for terminators, zeros and units after a terminator, and
            ' brea records that FFFF has been seen.
            Dim messagetemp As Integer = 0
            Dim messagestr1 As String = ""
            Dim messagestr2 As String = ""
            Dim messagestr3 As String = ""
            Dim brea As Boolean = False
            ' A first unit of FFFF means no message: CheckBox2 is cleared and no further unit is
            ' read, which is why the next field is reached by seeking rather than by position.
            If (messagestr = "65535") Then
                messagestr = ""
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
                ' Eleven units in all, the first already read, cover 0x1E to 0x33. Escapes go to a
                ' separate string appended after every character, so their places among the
                ' characters are lost: units H, i, FFFF then eight zeros give "Hi\FFFF" followed
                ' by eight "\0000".
                While (messagetemp < 11)
                    If (messagetemp = 0) Then
                        messagestr2 = messagestr
                        messagestr = ""
                    Else
                        messagestr2 = infoRd.ReadUInt16()
                    End If

                    messagetemp = messagetemp + 1
                    If (messagestr2 = 65535) Then
                        messagestr1 = "\FFFF"
                        messagestr2 = ""
                        brea = True
                    ElseIf (messagestr2 = 0) Then
                        messagestr1 = "\0000"
                        messagestr2 = ""
                    ElseIf (brea = False) Then
                        messagestr1 = ""
                        messagestr2 = ChrW(messagestr2)
                    Else
                        ' A nonzero unit after the terminator also changes the main window,
                        ' setting Form1.Button5's text and enabling Form1.TextBox2, and is
                        ' recorded as a backslash plus unpadded hex, so 0x41 becomes "\41".
                        Form1.Button5.Text = "Auto"
                        Form1.TextBox2.Enabled = True
                        messagestr1 = "\" + Hex(messagestr2)
                        messagestr2 = ""
                    End If


                    messagestr = messagestr + messagestr2
                    messagestr3 = messagestr3 + messagestr1
                End While
                messagestr = messagestr + messagestr3
            End If

            ' Nature at 0x34, reached the same way however many message units were read; 0 to 24
            ' name natures and 0xFF, held as the text "255" and compared numerically, means
            ' Random.
            archive.Seek(&H34, IO.SeekOrigin.Begin)
            Dim nature As String = infoRd.ReadByte()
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
                Case &HFF
                    nature = "Random"
            End Select

            ' Gender at 0x35: 0 Male, 1 Female, 2 Random; other codes stay numeric.
            gender = infoRd.ReadByte()
            Select Case gender
                Case "0"
                    gender = "Male"
                Case "1"
                    gender = "Female"
                Case "2"
                    gender = "Random"
            End Select


            ' Ability type at 0x36; 2 is shown as DW, while 0 and 1 keep their digits.
            abilitytype = infoRd.ReadByte()
            Select Case abilitytype
                Case "0"
                    abilitytype = "0"
                Case "1"
                    abilitytype = "1"
                Case "2"
                    abilitytype = "DW"
                Case "3"
                    abilitytype = "Random"
                Case "4"
                    abilitytype = "Random (Includes DW)"
            End Select
            ' PID type at 0x37, applied to RadioButton3 to RadioButton5 at the end.
            Dim pidtype As String = infoRd.ReadByte()

            '''''''''''''''''
            ' Read Location
            '''''''''''''''''
            archive.Seek(&H38, IO.SeekOrigin.Begin)
            ' Egg location at 0x38; any nonzero value checks CheckBox11, which at the end decides
            ' whether the egg or the met location is shown.
            Dim egglocation As UInt16 = infoRd.ReadUInt16()

            If (egglocation = 0) Then
                CheckBox11.Checked = False
            Else
                CheckBox11.Checked = True
            End If

            ' Met location at 0x3A, right after the egg location.
            Dim location As Integer = infoRd.ReadUInt16()

            Dim metlevel As String = infoRd.ReadByte()
            ' Bytes 0x3D to 0x42 are read past; the seek to 0x43 below lands on the same position.
            infoRd.ReadByte()
            infoRd.ReadByte()
            infoRd.ReadByte()
            infoRd.ReadByte()
            infoRd.ReadByte()
            infoRd.ReadByte()

            'IVs
            archive.Seek(&H43, IO.SeekOrigin.Begin)
            ' Six IVs are at 0x43–0x48, with Speed before the special stats, which is not the
            ' order of the text boxes they fill further down.
            Dim hpiv As String = infoRd.ReadByte()
            Dim atkiv As String = infoRd.ReadByte()
            Dim defiv As String = infoRd.ReadByte()
            Dim spdiv As String = infoRd.ReadByte()
            Dim spatkiv As String = infoRd.ReadByte()
            Dim spdefiv As String = infoRd.ReadByte()
            ' Byte 0x49 is read past; the seek to 0x4A follows.
            infoRd.ReadByte()

            ' The counters are reset because the trainer-name loop reuses them.
            messagetemp = 0
            messagestr1 = ""
            Dim tname As String = ""

            archive.Seek(&H4A, IO.SeekOrigin.Begin)

            'Trainer Name
            messagestr2 = ""
            ' Eight UTF-16 units at 0x4A to 0x59. FFFF and zero units are dropped instead of
            ' ending the name, so characters after a terminator still join it: units A, B, FFFF, C
            ' give "ABC".
            While (messagetemp < 8)
                messagetemp = messagetemp + 1
                messagestr2 = infoRd.ReadUInt16()
                If messagestr2 = "65535" Then
                    messagestr2 = ""
                ElseIf messagestr2 = "0" Then
                    messagestr2 = ""
                Else
                    messagestr2 = ChrW(messagestr2)
                End If

                tname = tname + messagestr2
            End While

            'OT gender, level and egg
            archive.Seek(&H5A, IO.SeekOrigin.Begin)
            ' Bytes 0x5A–0x5C hold the OT gender, the level and the egg flag.
            Dim otgender As String = infoRd.ReadByte()
            Dim level As String = infoRd.ReadByte()
            Dim isegg As String = infoRd.ReadByte()
            ' Memories
            Dim title As String
            ' title starts as Nothing, which VB's + treats as empty text; 37 units at 0x60 to 0xA9
            ' are filtered the same way as the trainer name.
            messagetemp = 0
            archive.Seek(&H60, IO.SeekOrigin.Begin)
            While (messagetemp < 37)
                messagetemp = messagetemp + 1
                messagestr2 = infoRd.ReadUInt16()
                If messagestr2 = "65535" Then
                    messagestr2 = ""
                ElseIf messagestr2 = "0" Then
                    messagestr2 = ""
                Else
                    messagestr2 = ChrW(messagestr2)
                End If

                title = title + messagestr2
            End While

            ' Meeting Location
            archive.Seek(&HAC, IO.SeekOrigin.Begin)
            ' Month and day bytes at 0xAC and 0xAD, then a 16-bit year at 0xAE.
            Dim metmonth As String = infoRd.ReadByte()
            Dim metday As String = infoRd.ReadByte()
            Dim metyear As String = infoRd.ReadUInt16()

            ' All three parts are Strings, so + joins them as text rather than adding; the parts
            ' are unpadded and in month/day/year order.
            Dim carddate As String = metmonth + "/" + metday + "/" + metyear
            ' Card ID at 0xB0; byte 0xB2 is read past, the card type is at 0xB3 and the flag at
            ' 0xB4.
            Dim cardid As String = infoRd.ReadUInt16()

            infoRd.ReadByte()
            Dim cardtype As String = infoRd.ReadByte()

            Dim cardflag As String = infoRd.ReadByte()

            ' Disposing the reader after the stream closes the stream a second time, which
            ' FileStream allows.
            archive.Dispose()
            infoRd.Dispose()
            '---------------------------------------------
            '------- Update to Text Boxes/ComboBoxes ----
            '--------------------------------------------

            'Receiver 
            TextBox4.Text = otid
            TextBox5.Text = otsid
            ComboBox9.SelectedItem = game
            ' The PID is shown as decimal text.
            TextBox6.Text = pid

            'Card Information
            ComboBox15.SelectedItem = ballID
            ComboBox3.SelectedItem = item
            ' The species name is selected here as well as set as text during reading.
            ComboBox12.SelectedItem = Pokemonid.pkmid(speciesid)
            ComboBox13.SelectedItem = language
            ' The message is shown only when its first unit was not FFFF.
            If CheckBox2.Checked = True Then
                TextBox7.Text = messagestr
            Else
                TextBox7.Text = ""
            End If
            ComboBox10.SelectedItem = nature
            ComboBox2.SelectedItem = gender
            ComboBox4.SelectedItem = abilitytype
            ' This raw number is replaced at the end of the method by the looked-up location name.
            ComboBox5.SelectedItem = location

            ' Show the Hex IDs
            If hpiv = "255" Then
                CheckBox3.Checked = True
            Else
                CheckBox3.Checked = False
                TextBox44.Text = hpiv
            End If

            If atkiv = "255" Then
                CheckBox4.Checked = True
            Else
                CheckBox4.Checked = False
                TextBox43.Text = atkiv
            End If

            If defiv = "255" Then
                CheckBox5.Checked = True
            Else
                CheckBox5.Checked = False
                TextBox42.Text = defiv
            End If

            If spatkiv = "255" Then
                CheckBox6.Checked = True
            Else
                CheckBox6.Checked = False
                TextBox41.Text = spatkiv
            End If

            If spdefiv = "255" Then
                CheckBox7.Checked = True
            Else
                CheckBox7.Checked = False
                TextBox40.Text = spdefiv
            End If

            ' The Speed IV, read fourth, fills TextBox39.
            If spdiv = "255" Then
                CheckBox8.Checked = True
            Else
                CheckBox8.Checked = False
                TextBox39.Text = spdiv
            End If

            'Trainer Info
            If tname = "" Then
                CheckBox13.Checked = True
            Else
                CheckBox13.Checked = False
            End If
            TextBox46.Text = tname
            ' OT gender: 0 selects RadioButton7, 1 RadioButton6 and 3 RadioButton8; any other
            ' byte, 2 included, leaves the radios as they were.
            Select Case otgender
                Case "0"
                    RadioButton7.Checked = True
                    RadioButton6.Checked = False
                    RadioButton8.Checked = False
                Case "1"
                    RadioButton7.Checked = False
                    RadioButton6.Checked = True
                    RadioButton8.Checked = False
                Case "3"
                    RadioButton7.Checked = False
                    RadioButton6.Checked = False
                    RadioButton8.Checked = True
            End Select
            TextBox8.Text = level
            ' An egg byte other than 0 or 1 leaves CheckBox10 unchanged.
            Select Case isegg
                Case "0"
                    CheckBox10.Checked = False
                Case "1"
                    CheckBox10.Checked = True
            End Select
            'Memories
            TextBox1.Text = title
            TextBox2.Text = carddate
            TextBox3.Text = cardid
            ' Card types 1 to 3 are named; any other value leaves ComboBox1 as it was.
            Select Case cardtype
                Case "1"
                    ComboBox1.SelectedItem = "Pokémon"
                Case "2"
                    ComboBox1.SelectedItem = "Item"
                Case "3"
                    ComboBox1.SelectedItem = "Power"
            End Select

            ' General Card Info
            Select Case cardflag
                ' Flag 1 clears CheckBox1 and 3 sets it; other values leave it unchanged.
                Case "1"
                    CheckBox1.Checked = False
                Case "3"
                    CheckBox1.Checked = True
            End Select

            ' PID types 0, 1 and 2 select RadioButton3, 4 and 5; other values leave them as they
            ' were.
            Select Case pidtype
                Case "0"
                    RadioButton3.Checked = True
                    RadioButton4.Checked = False
                    RadioButton5.Checked = False
                Case "1"
                    RadioButton3.Checked = False
                    RadioButton4.Checked = True
                    RadioButton5.Checked = False
                Case "2"
                    RadioButton3.Checked = False
                    RadioButton4.Checked = False
                    RadioButton5.Checked = True
            End Select

            ' The egg location takes precedence: when its value at 0x38 was nonzero, ComboBox5
            ' shows the egg location's name instead of the met location's.
            If CheckBox11.Checked = False Then
                ComboBox5.SelectedItem = locationid.locid(location)
            Else
                ComboBox5.SelectedItem = locationid.locid(egglocation)
            End If

        End If
    End Sub
End Class
