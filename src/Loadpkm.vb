''' <summary>
''' Loadpkm reads one saved record from the file chosen in Form1.OpenFileDialog1 and writes each
''' decoded field straight into Form1's controls. Fields are located only by read order, never
''' by seeking, so adding or dropping a single read shifts every later field.
''' </summary>
Module Loadpkm
    ''' <summary>
    ''' Shared switch that loadpkm reads but never sets. When True, it toggles Form1.ready between 0
    ''' and 1 around the nickname and trainer-name sections. It also makes the end of the load
    ''' rewrite TextBox2 and reselect the ability, instead of calling trashbyte54 or palpark.
    ''' </summary>
    Public ready2 As Boolean = False
    ''' <summary>
    ''' Reads the record with one BinaryReader in file order and routes every field through String
    ''' variables, so numbers reach the controls as decimal text. Later comparisons rely on implicit
    ''' numeric conversion. The file named in OpenFileDialog1 must exist, because FileMode.Open
    ''' throws otherwise. Order matters here: the species must be in ComboBox12 before the form byte
    ''' is decoded, gamecode must be read before the encounter byte, and the ability and pid go to
    ''' the form only after the whole file is read.
    ''' </summary>
    Sub loadpkm()

        Dim filelength As String
        Dim pid, checksum, speciesid, itemid, otid, otsid, exp, friendship, ability, markings, languagecode As String
        Dim language As String
        Dim hpev, atkev, defev, spdev, spatkev, spdefev As String
        Dim hexbyte24, hexbyte26, hexbyte28, hexbyte2A, hexbyte2C, hexbyte2E As String
        Dim hexbyte30up, hexbyte31up, hexbyte32up, hexbyte33up, hexbyte34up, hexbyte35up, hexbyte36up, hexbyte37up As String
        Dim ivs, hpiv, atkiv, defiv, spdiv, spatkiv, spdefiv As String
        Dim isegg, isnicknamed As Boolean
        Dim formflags, fateful, form As String
        Dim female, genderless As Boolean
        Dim nature, dwability As String
        Dim counter As Integer
        Dim nickcodes, code, nickchar As String
        Dim nameended, otended As Boolean
        Dim otcodes As String
        Dim eggyear, eggmonth, eggday, yearmet, monthmet, daymet As String
        Dim egglocationid, metlocationid As Integer
        Dim noegglocation As Boolean
        Dim pokerus, ball, metlevelbyte, metlevel, otgenderbit, encounter, hexbytea2 As String
        Dim status, sleepturns, bit4, bit5 As String
        Dim level, hp2, hpmax, atkstat, defstat, spdstat, spatkstat, spdefstat As String
        Dim nickname As String = ""
        Dim gamecode As String = ""
        Dim otname As String = ""
        Dim otchar As String = ""
        Dim bit7 As String = ""
        Dim ver As String = ""
        ' BinaryReader reads every multi-byte value little-endian, so the word at 0x06 is low byte
        ' first.
        Dim fs As New IO.FileStream(Form1.OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New System.IO.BinaryReader(fs)

        ' The Long length is kept as text, and Select Case turns it back into a number, so "136"
        ' matches Case 136.
        filelength = fs.Length

        Select Case filelength

            ' Both sizes share the layout up to 0x87. Only a 220-byte file goes on to the block at
            ' 0x88, and bytes past 0x9B are never read.
            Case 136, 220
                ' loaded stays True through the whole decode and is set False near the end, before
                ' nature, gender and ability are assigned a second time.
                Form1.loaded = True
                ' Clearing dwgen4 keeps a value from an earlier load from surviving; only the
                ' gamecode branches below can set it to "DW".
                Form1.dwgen4 = ""

                ' ComboBox14 starts disabled, showing "None". Nothing in this routine enables it
                ' again, and several form branches disable it once more.
                Form1.ComboBox14.Enabled = False
                Form1.ComboBox14.Text = "None"
                ' 136 byte
                pid = br.ReadUInt32
                ' Skips the word at 0x04; the pid at 0x00 was read just above as a UInt32 and is
                ' kept as text until the end of the load.
                br.ReadUInt16()
                ' The checksum at 0x06 is shown exactly as read; nothing here recomputes it or
                ' compares it with the data.
                checksum = br.ReadUInt16
                Form1.TextBox8.Text = checksum
                speciesid = br.ReadUInt16
                ' Every form case further down tests ComboBox12.SelectedItem, so the species must
                ' be selected here first.
                Form1.ComboBox12.SelectedItem = pkmid(CInt(speciesid))
                ' The item word at 0x0A is passed to itmid as an Integer, 0 to 65535.
                itemid = br.ReadUInt16
                itmid(CInt(itemid))
                ' otid at 0x0C and otsid at 0x0E are shown as two separate decimal numbers, each 0
                ' to 65535.
                otid = br.ReadUInt16
                Form1.TextBox14.Text = otid
                otsid = br.ReadUInt16
                Form1.TextBox13.Text = otsid
                ' exp at 0x10 is the full UInt32, up to 4294967295, shown as decimal text in
                ' TextBox16.
                exp = br.ReadUInt32
                Form1.TextBox16.Text = exp
                friendship = br.ReadByte
                Form1.TextBox18.Text = friendship
                ability = br.ReadByte
                ' The raw ability byte at 0x15 is replaced by its name from abid. That name is
                ' what the end of the load looks for in ComboBox4.
                ability = abid(ability)
                specabchange()
                markings = br.ReadByte
                ' languagecode at 0x17 has names only for 1 to 5, 7 and 8. A byte of 0, 6 or above
                ' 8 falls to Case Else and shows "Data problem".
                languagecode = br.ReadByte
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
                Form1.ComboBox13.Text = language
                ' Six bytes at 0x18–0x1D fill the six ev boxes. The box numbers do not follow read
                ' order: spdev goes to TextBox26, and then spatkev goes to TextBox24.
                hpev = br.ReadByte
                Form1.TextBox21.Text = hpev
                atkev = br.ReadByte
                Form1.TextBox22.Text = atkev
                defev = br.ReadByte
                Form1.TextBox23.Text = defev
                spdev = br.ReadByte
                Form1.TextBox26.Text = spdev
                spatkev = br.ReadByte
                Form1.TextBox24.Text = spatkev
                spdefev = br.ReadByte
                Form1.TextBox25.Text = spdefev
                ' Skips 0x1E–0x23, so the next read starts at the word at 0x24.
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()

                ' The words at 0x24 and 0x26 are handed to the two ribbon loaders as decimal text.
                hexbyte24 = br.ReadUInt16
                ribbonsinnoh1load(hexbyte24)
                hexbyte26 = br.ReadUInt16
                ribbonsinnoh2load(hexbyte26)
                ' All four move ids at 0x28–0x2F are read before any combo box is set. Each goes
                ' through moveid.movefromid, so ComboBox5 to ComboBox8 take the slots in order.
                hexbyte28 = br.ReadUInt16

                hexbyte2A = br.ReadUInt16
                hexbyte2C = br.ReadUInt16
                hexbyte2E = br.ReadUInt16
                Form1.ComboBox5.SelectedItem = moveid.movefromid(CInt(hexbyte28))
                Form1.ComboBox6.SelectedItem = moveid.movefromid(CInt(hexbyte2A))
                Form1.ComboBox7.SelectedItem = moveid.movefromid(CInt(hexbyte2C))
                Form1.ComboBox8.SelectedItem = moveid.movefromid(CInt(hexbyte2E))
                ' Eight single bytes at 0x30–0x37 go to TextBox34 through TextBox35.
                hexbyte30up = br.ReadByte.ToString
                Form1.TextBox34.Text = hexbyte30up
                hexbyte31up = br.ReadByte.ToString
                Form1.TextBox33.Text = hexbyte31up
                hexbyte32up = br.ReadByte.ToString
                Form1.TextBox32.Text = hexbyte32up
                hexbyte33up = br.ReadByte.ToString
                Form1.TextBox31.Text = hexbyte33up
                hexbyte34up = br.ReadByte.ToString
                Form1.TextBox38.Text = hexbyte34up
                hexbyte35up = br.ReadByte.ToString
                Form1.TextBox37.Text = hexbyte35up
                hexbyte36up = br.ReadByte.ToString
                Form1.TextBox36.Text = hexbyte36up
                hexbyte37up = br.ReadByte.ToString
                Form1.TextBox35.Text = hexbyte37up
                ' Offset 0x38 is one 32-bit word packing six 5-bit fields and two flag bits.
                ' In VB the shift binds tighter than And, so each line is (value >> n) And
                ' mask, with the decimal text in ivs converted back to a number for each
                ' shift. Example: &H40000021 gives 1 at shift 0, 1 at shift 5, zero in the
                ' other four fields, isegg True and isnicknamed False.
                ivs = br.ReadUInt32
                hpiv = ivs >> &H0 And &H1F
                atkiv = ivs >> &H5 And &H1F
                defiv = ivs >> &HA And &H1F
                spdiv = ivs >> &HF And &H1F
                spatkiv = ivs >> &H14 And &H1F
                spdefiv = ivs >> &H19 And &H1F
                ' isegg and isnicknamed are Boolean, so the 0 or 1 left by the mask becomes False
                ' or True on assignment.
                isegg = ivs >> &H1E And &H1
                isnicknamed = ivs >> &H1F And &H1
                ' The boxes are filled in a different order from the unpacking. spatkiv and
                ' spdefiv go to TextBox41 and TextBox40, and spdiv goes to TextBox39, even though
                ' spdiv sits at shift 15, between defiv and spatkiv.
                Form1.TextBox44.Text = hpiv
                Form1.TextBox43.Text = atkiv
                Form1.TextBox42.Text = defiv
                Form1.TextBox41.Text = spatkiv
                Form1.TextBox40.Text = spdefiv
                Form1.TextBox39.Text = spdiv
                Form1.CheckBox1.Checked = isegg
                Form1.CheckBox2.Checked = isnicknamed
                ' Skips 0x3C–0x3F, which leaves the reader on the form byte at 0x40.
                br.ReadUInt16()
                br.ReadUInt16()
                ' Offset 0x40. Bits 0–2 are the fateful, female and genderless flags. The rest of
                ' the byte selects the form below in steps of 8.
                formflags = br.ReadByte
                ' fateful is a String, so it holds "0" or "1". female and genderless are Boolean,
                ' so they hold False or True, and the arithmetic below depends on that.
                fateful = formflags >> 0 And &H1
                female = formflags >> 1 And &H1
                genderless = formflags >> 2 And &H1
                ' Shifting by zero and masking with &HFF leaves the whole byte, flag bits
                ' included.
                form = formflags << 0 And &HFF
                ' The three flag bits are taken off, as savepkm writes form index × 8 plus the
                ' flags: &H00 gives 0, the base form, and &H12 gives 16, the third entry
                ' ("Unown C", "Black Kyurem"). female and genderless are Boolean, and
                ' True is -1, so they are added.
                form = form - fateful + (female * 2) + (genderless * 4)
                ' A case is chosen by the form value, and then by the species already in
                ' ComboBox12. If the value matches a case but none of its species tests, form
                ' keeps its number as text, for example "16" for a species with no third entry.
                Select Case form
                    Case 0
                        ' Value 0 becomes a base-form name only for the species tested here. For
                        ' any other species the text stays "0".
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown A"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Tornadus" Then
                            form = "Tornadus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Thundurus" Then
                            form = "Thundurus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Landorus" Then
                            form = "Landorus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Keldeo" Then
                            form = "Keldeo Usual"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Shaymin" Then
                            form = "Shaymin Land"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Giratina" Then
                            form = "Giratina Altered"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Gastrodon" Or Form1.ComboBox12.SelectedItem = "Shellos" Then
                            form = "Shellos/Gastrodon West"

                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            form = "Deoxys Normal"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            form = "Burmy/Wormadam Plant"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Normal"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            form = "Kyurem Normal"
                        End If

                    ' Value 8 is form index 1, the second entry, for each species tested in this
                    ' case.
                    Case 8
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            form = "White Kyurem"

                        End If
                        If Form1.ComboBox12.SelectedItem = "Keldeo" Then
                            form = "Keldeo Resolution"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Tornadus" Then
                            form = "Tornadus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Thundurus" Then
                            form = "Thundurus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Landorus" Then
                            form = "Landorus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown B"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Shaymin" Then
                            form = "Shaymin Sky"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Giratina" Then
                            form = "Giratina Origin"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Gastrodon" Or Form1.ComboBox12.SelectedItem = "Shellos" Then
                            form = "Shellos/Gastrodon East"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            form = "Deoxys Attack"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            form = "Burmy/Wormadam Sandy"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Heat"
                        End If
                    ' Value 16 is form index 2; from here on only a few species have entries, and
                    ' Case 24 onward covers fewer still.
                    Case 16
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            form = "Black Kyurem"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown C"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            form = "Deoxys Defense"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            form = "Burmy/Wormadam Thrash"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Wash"
                        End If
                    Case 24
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown D"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            form = "Deoxys Speed"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Frost"
                        End If
                    Case 32
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown E"
                        End If

                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Fan"
                        End If
                    Case 40
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown F"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            form = "Rotom Mow"
                        End If
                    Case 48
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown G"
                        End If
                    Case 56
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown H"
                        End If
                    Case 64
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown I"
                        End If

                    Case 72
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown J"
                        End If
                    Case 80
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown K"
                        End If

                    Case 88
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown L"
                        End If

                    Case 96
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown M"
                        End If

                    Case 104
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown N"
                        End If

                    Case 112
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown O"
                        End If

                    Case 120
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown P"
                        End If

                    Case 128
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown Q"
                        End If

                    Case 136
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown R"
                        End If

                    Case 144
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown S"
                        End If

                    Case 152
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown T"
                        End If

                    Case 160
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown U"
                        End If

                    Case 168
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown V"
                        End If

                    Case 176
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown W"
                        End If

                    Case 184
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown X"
                        End If

                    Case 192
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown Y"
                        End If

                    Case 200
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown Z"
                        End If

                    Case 208
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown !"
                        End If

                    Case 216
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            form = "Unown ?"
                        End If

                    ' Only values from 224 to 248 reach this case, because the flag arithmetic
                    ' always leaves a multiple of 8. These values name no form and leave
                    ' ComboBox14 disabled.
                    Case Else
                        form = "None"
                        Form1.ComboBox14.Enabled = False
                End Select
                ' form is offered to ComboBox14 as the selected item whatever it holds: a form
                ' name, leftover number text, or "None".
                Form1.ComboBox14.SelectedItem = form
                ' fateful holds "0" or "1", which converts to the Boolean the check box takes.
                Form1.CheckBox3.Checked = fateful
                ' A False female flag equals 0 here, so RadioButton1 is checked first. The next
                ' two lines then apply the female and genderless flags.
                If female = 0 Then
                    Form1.RadioButton1.Checked = True
                End If
                Form1.RadioButton2.Checked = female
                Form1.RadioButton3.Checked = genderless
                ' nature at 0x41 maps 0 to 24 to names in table order. A byte of 25 or more leaves
                ' its decimal text, such as "30", for ComboBox10.
                nature = br.ReadByte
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
                Form1.ComboBox10.Text = nature
                ' Offset 0x42. Any nonzero byte checks CheckBox5, and hasdwability copies that
                ' state. hasdwability later decides dwgen4 for gen 3 and gen 4 origins.
                dwability = br.ReadByte
                Form1.CheckBox5.Checked = dwability
                Dim hasdwability As Boolean
                If Form1.CheckBox5.Checked = True Then
                    hasdwability = True
                Else
                    hasdwability = False
                End If
                ' With ready2 set, Form1.ready is 0 while the nickname is decoded and goes back to
                ' 1 after gamecode. The same 0 and 1 pair surrounds the trainer name and the end
                ' of the load.
                If ready2 = True Then
                    Form1.ready = 0
                End If
                ' Skips 0x43–0x47, so the nickname loop starts exactly at 0x48.
                br.ReadByte()
                br.ReadUInt16()
                br.ReadUInt16()
                ' counter and code are shared by both name loops, so they are reset here and again
                ' before the trainer-name loop.
                counter = 0
                code = ""
                nickcodes = ""
                nameended = False

                ' Eleven UTF-16 units at 0x48–0x5D. Visible characters go to nickname and markers
                ' go to nickcodes. 0x0000 adds "\0000" but does not end the name. The first 0xFFFF
                ' does end it: every later nonzero unit is written as "\" plus Hex without
                ' leading zeros instead of as a character. Example: 0042, 0045, FFFF, 0041,
                ' then 0000s gives TextBox3 "BE" and TextBox2 "BE\FFFF\41\0000…".
                While counter < 11
                    nickchar = br.ReadUInt16
                    counter = counter + 1
                    If nickchar = 65535 Then 'hex FFFF then end, this is for bw2 pokemon that has empty nickname slot FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF 
                        code = "\FFFF"
                        nickchar = ""
                        nameended = True
                    ElseIf nickchar = 0 Then
                        code = "\0000"
                        nickchar = ""

                    Else
                        If nameended = False Then
                            code = ""
                            ' ChrW turns the unit's number into one UTF-16 character. A surrogate
                            ' pair therefore arrives as two separate halves appended one after the
                            ' other.
                            nickchar = ChrW(nickchar)
                        Else
                            code = "\" & Hex(nickchar)
                            nickchar = ""
                        End If
                    End If
                    nickname = nickname & nickchar
                    nickcodes = nickcodes & code
                End While
                ' TextBox2 gets all visible characters followed by all codes, so it does not keep
                ' where each code sat among the characters. TextBox3 gets the characters alone.
                Form1.TextBox2.Text = nickname & nickcodes
                Form1.TextBox3.Text = nickname
                ' Skips 0x5E; gamecode is the byte at 0x5F.
                br.ReadByte()
                gamecode = br.ReadByte
                If ready2 = True Then
                    Form1.ready = 1
                End If

                ' Values without a case leave ver empty and leave Form1.gen as the previous load
                ' set it. That gen then decides between trashbyte54 and palpark. dwgen4 is
                ' cleared when the load starts, and only a flagged gen 4 origin sets it.
                Select Case gamecode
                    ' Codes 1–5 and 15 set gen 3, codes 7, 8 and 10–12 set gen 4, and codes 20–23
                    ' set gen 5. In the gen 3 branches the dwgen4 line writes the same empty value
                    ' cleared at the start, so a flagged gen 3 origin ends with dwgen4 empty.
                    Case 1
                        ver = "Sapphire"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 2
                        ver = "Ruby"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 3
                        ver = "Emerald"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 4
                        ver = "Fire Red"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 5
                        ver = "Leaf Green"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 7
                        ver = "Heart Gold"
                        Form1.gen = 4
                        If hasdwability = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 8
                        ver = "Soul Silver"
                        Form1.gen = 4
                        If hasdwability = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 10
                        ver = "Diamond"
                        Form1.gen = 4
                        If hasdwability = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 11
                        ver = "Pearl"
                        Form1.gen = 4
                        If hasdwability = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 12
                        ver = "Platinum"
                        Form1.gen = 4
                        If hasdwability = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 15
                        ver = "Colosseum/XD"
                        Form1.gen = 3
                        If hasdwability = True Then
                            Form1.dwgen4 = ""
                        End If
                        'gen 5
                    Case 20
                        ' The gen 5 codes clear dwgen4 whether or not the byte at 0x42 was set.
                        ' Their ver text is what the encounter decoding tests further down.
                        ver = "White"
                        Form1.gen = 5
                        Form1.dwgen4 = ""
                    Case 21
                        ver = "Black"
                        Form1.gen = 5
                        Form1.dwgen4 = ""
                    Case 22
                        ver = "White 2"
                        Form1.gen = 5
                        Form1.dwgen4 = ""
                    Case 23
                        ver = "Black 2"
                        Form1.gen = 5
                        Form1.dwgen4 = ""
                End Select
                ' When gamecode had no case, ComboBox9 gets an empty string.
                Form1.ComboBox9.Text = ver
                ' Skips 0x60–0x67, so the trainer name starts at 0x68.
                br.ReadUInt16()
                br.ReadUInt16()

                br.ReadUInt32()
                counter = 0
                If ready2 = True Then
                    Form1.ready = 0
                End If

                ' otcodes, otended and code are reset here so that nothing from the nickname loop
                ' leaks into the trainer name.
                otcodes = ""
                otended = False


                code = ""
                ' Eight units at 0x68–0x77 follow the nickname scheme. 0x0000 adds "\0000", the
                ' first 0xFFFF adds "\FFFF", and every later nonzero unit becomes a hex code.
                ' counter is raised before the read here, but the loop still reads exactly eight
                ' units.
                While counter < 8
                    counter = counter + 1
                    otchar = br.ReadUInt16

                    If otchar = 65535 Then

                        code = "\FFFF"
                        otchar = ""
                        otended = True
                    ElseIf otchar = 0 Then
                        code = "\0000"
                        otchar = ""

                    Else

                        If otended = False Then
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
                ' TextBox17 shows the characters followed by the codes, and TextBox46 shows the
                ' characters alone.
                Form1.TextBox17.Text = otname & otcodes
                Form1.TextBox46.Text = otname

                ' The egg date is stored as year, month, day at 0x78–0x7A and shown reversed, as
                ' day/month/year.
                eggyear = br.ReadByte 'year

                eggmonth = br.ReadByte 'month


                eggday = br.ReadByte 'date

                ' Only all three bytes being zero counts as no date. Otherwise each part is
                ' padded: day 5, month 3, year 12 gives "05/03/12", and day 0, month 1, year 0
                ' gives "00/01/00".
                If eggday = 0 And eggmonth = 0 And eggyear = 0 Then
                    'no egg date set
                    Form1.TextBox47.Text = ""
                Else
                    ' The byte text is compared as a number, so only 0 to 9 gain a leading zero.
                    ' Values of 100 or more stay three digits.
                    If eggday < 10 Then
                        eggday = "0" & eggday
                    End If
                    If eggmonth < 10 Then
                        eggmonth = "0" & eggmonth
                    End If

                    If eggyear < 10 Then
                        eggyear = "0" & eggyear
                    End If
                    Form1.TextBox47.Text = eggday & "/" & eggmonth & "/" & eggyear


                End If

                ' The met date at 0x7B–0x7D is padded and shown the same way, but it has no empty
                ' case, so all zeros shows "00/00/00".
                yearmet = br.ReadByte


                monthmet = br.ReadByte


                daymet = br.ReadByte

                If daymet < 10 Then
                    daymet = "0" & daymet
                End If

                If monthmet < 10 Then
                    monthmet = "0" & monthmet
                End If

                If yearmet < 10 Then
                    yearmet = "0" & yearmet
                End If
                Form1.TextBox48.Text = daymet & "/" & monthmet & "/" & yearmet

                ' Offset 0x7E. When it is zero, the location at 0x80 goes into ComboBox1 and
                ' ComboBox2 stays blank. Otherwise 0x7E fills ComboBox1 and 0x80 fills
                ' ComboBox2, and noegglocation carries that choice to the next read.
                egglocationid = br.ReadUInt16
                If egglocationid = 0 Then
                    noegglocation = True

                    Form1.ComboBox2.Text = ""
                    Form1.ComboBox1.Text = ""

                Else
                    noegglocation = False
                    Form1.ComboBox1.Text = locid(egglocationid)
                End If
                metlocationid = br.ReadUInt16 'met location

                If noegglocation = True Then
                    Form1.ComboBox1.Text = locid(metlocationid)
                Else
                    Form1.ComboBox2.Text = locid(metlocationid)
                End If

                ' pokerus at 0x82: 0 gives "None", exactly 96 gives "Cured", and any other value,
                ' such as 1 or 97, gives "Infected".
                pokerus = br.ReadByte.ToString 'virus status
                Select Case pokerus
                    Case 0
                        Form1.ComboBox19.SelectedItem = "None"
                    Case 96
                        Form1.ComboBox19.SelectedItem = "Cured"
                    Case Else
                        Form1.ComboBox19.SelectedItem = "Infected"
                End Select
                ' ball at 0x83 goes through the table below. 0 and 4 give the same name, and a
                ' byte of 26 or more leaves its decimal text for ComboBox15.
                ball = br.ReadByte 'pokeball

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
                Form1.ComboBox15.SelectedItem = ball
                ' Offset 0x84. The low seven bits go to TextBox50 and the top bit picks
                ' RadioButton5 when set or RadioButton4 otherwise. Example: &H85 shows 5 with
                ' RadioButton5.
                metlevelbyte = br.ReadByte

                metlevel = metlevelbyte And 127
                otgenderbit = metlevelbyte >> 7
                Form1.TextBox50.Text = metlevel
                If otgenderbit = 1 Then
                    Form1.RadioButton5.Checked = True
                Else
                    Form1.RadioButton4.Checked = True
                End If

                ' For encounter 0 at 0x85, the label depends on ver, so gamecode must already be
                ' decoded. An empty ver takes the second label. Values without a case, such as 1
                ' or 3, stay as decimal text.
                encounter = br.ReadByte
                Select Case encounter
                    Case 0
                        If ver = "Black" Or ver = "White" Or ver = "Black 2" Or ver = "White 2" Then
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
                Form1.ComboBox11.SelectedItem = encounter

                hexbytea2 = br.ReadByte

                ' Skips 0x87, the last byte a 136-byte record holds.
                br.ReadByte()
                Dim bit3, abnormal, bit6 As String
                ' A 136-byte record has no battle block. The status box is reset, the level is
                ' worked out from the EXP, and HP and the five stat boxes keep what the previous
                ' load showed. The Save dialog's type follows the size loaded.
                If filelength < 220 Then
                    Form1.ComboBox18.SelectedItem = "None"
                    levelcalc()
                    Form1.SaveFileDialog1.FilterIndex = 2
                Else
                    Form1.SaveFileDialog1.FilterIndex = 1
                    ' Offset 0x88. Bits 0–2 hold a sleep count. Each later test overwrites
                    ' abnormal, so when several bits are set the last test wins, giving bit 7
                    ' the highest priority. Example: &H01 shows "Asleep 1 Turn(s)" and &H41
                    ' shows "Paralyzed".
                    status = br.ReadByte

                    ' sleepturns is 0 to 7. Any nonzero count starts as the sleep text, and any
                    ' set bit from 3 to 7 then replaces it.
                    sleepturns = status >> 0 And 7
                    bit3 = status >> 3 And 1
                    bit4 = status >> 4 And 1
                    bit5 = status >> 5 And 1
                    bit6 = status >> 6 And 1

                    bit7 = status >> 7 And 1
                    If sleepturns > 0 Then
                        abnormal = "Asleep " & (sleepturns) & " Turn(s)"
                    Else
                        abnormal = "None"
                    End If
                    If bit3 = 1 Then
                        abnormal = "Poisoned"

                    End If
                    If bit4 = 1 Then
                        abnormal = "Burned"
                    End If
                    If bit5 = 1 Then
                        abnormal = "Frozen"
                    End If
                    If bit6 = 1 Then
                        abnormal = "Paralyzed"
                    End If
                    If bit7 = 1 Then
                        abnormal = "Badly Poisoned"
                    End If
                    Form1.ComboBox18.SelectedItem = abnormal

                    ' Skips 0x89 and the word at 0x8A. level is the byte at 0x8C, and 0x8D is
                    ' skipped after it.
                    br.ReadByte()
                    br.ReadUInt16()
                    level = br.ReadByte
                    Form1.TextBox4.Text = level
                    br.ReadByte()
                    ' Current HP is at 0x8E and maximum HP at 0x90, each a UInt16.
                    hp2 = br.ReadUInt16
                    hpmax = br.ReadUInt16
                    Form1.TextBox15.Text = hp2
                    Form1.TextBox11.Text = hpmax
                    ' Maximum is set before Value so that the bar accepts a current HP up to the
                    ' new maximum. ProgressBar throws ArgumentOutOfRangeException for a Value
                    ' above Maximum.
                    Form1.ProgressBar1.Maximum = hpmax
                    Form1.ProgressBar1.Value = hp2

                    ' Zero HP prefixes the status text already chosen, so a status byte of &H00
                    ' with 0 HP asks ComboBox18 for "Fainted None".
                    If hp2 = 0 Then
                        Form1.ComboBox18.SelectedItem = "Fainted " & Form1.ComboBox18.SelectedItem
                    End If

                    ' atkstat, defstat, spdstat, spatkstat and spdefstat are the words at
                    ' 0x92–0x9B, in that order; reading stops at 0x9C.
                    atkstat = br.ReadUInt16
                    Form1.TextBox12.Text = atkstat
                    defstat = br.ReadUInt16
                    Form1.TextBox10.Text = defstat
                    spdstat = br.ReadUInt16
                    Form1.TextBox5.Text = spdstat
                    spatkstat = br.ReadUInt16
                    Form1.TextBox7.Text = spatkstat
                    spdefstat = br.ReadUInt16
                    Form1.TextBox6.Text = spdefstat
                End If

                ' Both file objects are released here. Every later step works only from the local
                ' variables and the controls.
                fs.Dispose()
                br.Dispose()

                Dim str() As String
                Dim version As String
                version = Application.ProductVersion
                str = version.Split(".")
                If str(2) = "0" Then
                    str(2) = ""
                Else
                    str(2) = "." & str(2)
                End If
                If str(3) = "0" Then
                    str(3) = ""
                Else
                    str(3) = "." & str(3)
                End If
                version = str(0) & "." & str(1) & str(2) & str(3)
                Dim versiontext As String
                versiontext = "Pokemon Data Checker BW2 v" & version
                ' The window title ends with the full path of the file just read.
                Form1.Text = versiontext & " - " & Form1.OpenFileDialog1.FileName

                ' With ready2 set, TextBox2 is rewritten from the decoded nickname. Otherwise
                ' Form1.gen, which may be left over from an earlier load, picks trashbyte54 for
                ' gen 4 or 5 and palpark for anything else.
                If ready2 = True Then
                    Form1.TextBox2.Text = nickname & nickcodes

                Else
                    If Form1.gen = 5 Or Form1.gen = 4 Then
                        Form1.trashbyte54()
                    Else
                        Form1.palpark()

                    End If
                End If

                If ready2 = True Then
                    Form1.ready = 1
                End If
                ' With CheckBox5 clear, the pid reaches TextBox1 before the ability is selected.
                ' TextBox1 gets the pid again after abload, whatever CheckBox5 shows.
                If Form1.CheckBox5.Checked = False Then

                    Form1.TextBox1.Text = pid
                End If

                ' abilitychanged records whether the decoded name is already in ComboBox4's list
                ' at this point, before the selection is tried.
                If Form1.ComboBox4.Items.Contains(ability) Then
                    Form1.abilitychanged = "Valid"
                Else
                    Form1.abilitychanged = "Invalid"
                End If
                Form1.ComboBox4.SelectedItem = ability
                abload()


                Form1.TextBox1.Text = pid

                ' pidupdate runs only once TextBox1 holds the pid read at 0x00.
                Form1.pidupdate()



                ' Everything from here runs with Form1.loaded False, after it was set True when
                ' the file's size was accepted. The nature and gender controls are assigned a
                ' second time below, after this change.
                Form1.loaded = False
                Form1.ComboBox10.SelectedItem = nature
                If female = 0 Then
                    Form1.RadioButton1.Checked = True
                End If

                Form1.RadioButton2.Checked = female
                Form1.RadioButton3.Checked = genderless
                ' The ability is selected again, and abload rerun, only when ready2 is set and
                ' ComboBox16 does not show "DW".
                If Form1.ComboBox16.SelectedItem <> "DW" Then
                    If ready2 = True Then
                        Form1.ComboBox4.SelectedItem = ability

                        abload()
                    End If
                End If

            ' Any other length, including an empty file, shows this message before any control has
            ' changed. loaded and the other Form1 fields keep their earlier values.
            Case Else
                MsgBox("Invalid file size, only 136-byte and 220-byte pkm files are valid only", , "Invalid size")

        End Select
    End Sub


End Module
