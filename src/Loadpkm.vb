''' <summary>
''' Loadpkm reads one saved record from the file chosen in Form1.OpenFileDialog1 and writes each
''' decoded field straight into Form1's controls. Fields are located only by read order, never
''' by seeking. The variable names (hexbyte3C, hexbyteD2 and so on) do not match the offsets
''' they are read from, and adding or dropping a single read shifts every later field.
''' </summary>
Module Loadpkm
    ''' <summary>
    ''' When True, Form1.ready is held at 0 around the name decoding and set back to 1
    ''' afterward. The nickname box is also rewritten instead of calling trashbyte54 or palpark,
    ''' and the ability is selected a second time at the end.
    ''' </summary>
    Public ready2 As Boolean = False
    Sub loadpkm()

        Dim filelength As String
        Dim hexbyte0, hexbyte6, hexbyte8, hexbyteA, hexbyteC, hexbyteE, hexbyte10, hexbyte14, hexbyte15, hexbyte16, hexbyte17 As String
        Dim language As String
        Dim hexbyte18, hexbyte19, hexbyte1A, hexbyteD2, hexbyteD3, hexbyteD4 As String
        Dim hexbyte24, hexbyte26, hexbyte28, hexbyte2A, hexbyte2C, hexbyte2E As String
        Dim hexbyte30up, hexbyte31up, hexbyte32up, hexbyte33up, hexbyte34up, hexbyte35up, hexbyte36up, hexbyte37up As String
        Dim hexbyte3C, eggbydata, eggcycledata, evoactive, hiddenpower, gn1, gn0 As String
        Dim gn0bit, gn1bit As Boolean
        Dim hexbyte44, shadowed, hexbyte44up As String
        Dim heartgauge, shadowlocked As Boolean
        Dim hexbyte45, hexbyte46 As String
        Dim counter As Integer
        Dim jpcnt, jpcount, hexbyte48up As String
        Dim finishedb, finished As Boolean
        Dim egglocstr As String
        Dim hexbyte90, hexbyte91, hexbyte92, hexbyte93, hexbyte94, hexbyte95 As String
        Dim hexbyte96, hexbyte98 As Integer
        Dim [nothing] As Boolean
        Dim virus, ball, hextempbyte9d, bit8, hexbyte9E, hexbytea2 As String
        Dim hextempbyte223, bit2, bit4, bit5 As String
        Dim level, hp2, hpmax, hexbyte34, hexbyte30, hexbyte38, hexbyte3A, hexbyte36 As String
        Dim kana As String = ""
        Dim trainsex As String = ""
        Dim pokestr As String = ""
        Dim namechar As String = ""
        Dim bit7 As String = ""
        Dim ver As String = ""
        ' Requires OpenFileDialog1.FileName to name an existing file, because FileMode.Open
        ' throws if it does not. The stream and reader are disposed only after the 136/220
        ' branch has finished reading.
        Dim fs As New IO.FileStream(Form1.OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New System.IO.BinaryReader(fs)

        filelength = fs.Length

        ' Only these two lengths are decoded. A 136-byte file is read to its last byte, offset
        ' 0x87. A 220-byte file is read up to offset 0x9B and the rest is ignored, so no read
        ' below can run past the end of either size.
        Select Case filelength

            Case 136, 220
                Form1.loaded = True
                Form1.dwgen4 = ""

                ' ComboBox14 starts disabled and showing "None" on every load. The branches
                ' below only ever disable it again and never enable it.
                Form1.ComboBox14.Enabled = False
                Form1.ComboBox14.Text = "None"
                ' 136 byte
                hexbyte0 = br.ReadUInt32
                br.ReadUInt16()
                hexbyte6 = br.ReadUInt16
                Form1.TextBox8.Text = hexbyte6
                hexbyte8 = br.ReadUInt16
                ' The species must be selected here, before the byte at 0x40 is decoded,
                ' because the form names below are chosen by comparing ComboBox12.SelectedItem
                ' with species names.
                Form1.ComboBox12.SelectedItem = pkmid(CInt(hexbyte8))
                hexbyteA = br.ReadUInt16
                itmid(CInt(hexbyteA))
                hexbyteC = br.ReadUInt16
                Form1.TextBox14.Text = hexbyteC
                hexbyteE = br.ReadUInt16
                Form1.TextBox13.Text = hexbyteE
                hexbyte10 = br.ReadUInt32
                Form1.TextBox16.Text = hexbyte10
                hexbyte14 = br.ReadByte
                Form1.TextBox18.Text = hexbyte14
                hexbyte15 = br.ReadByte
                ' Offset 0x15. The ability number becomes text here, but whether that text is
                ' one of ComboBox4's items is checked only near the end of the load.
                hexbyte15 = abid(hexbyte15)
                specabchange()
                hexbyte16 = br.ReadByte
                hexbyte17 = br.ReadByte
                ' Offset 0x17. 6 has no entry, so 6 and anything outside 1–8 show "Data
                ' problem".
                Select Case hexbyte17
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
                hexbyte18 = br.ReadByte
                Form1.TextBox21.Text = hexbyte18
                hexbyte19 = br.ReadByte
                Form1.TextBox22.Text = hexbyte19
                hexbyte1A = br.ReadByte
                Form1.TextBox23.Text = hexbyte1A
                ' These three bytes come from offsets 0x1B–0x1D, directly after 0x1A. The six
                ' reads below skip 0x1E–0x23.
                hexbyteD2 = br.ReadByte
                Form1.TextBox26.Text = hexbyteD2
                hexbyteD3 = br.ReadByte
                Form1.TextBox24.Text = hexbyteD3
                hexbyteD4 = br.ReadByte
                Form1.TextBox25.Text = hexbyteD4
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()
                br.ReadByte()

                ' Offsets 0x24 and 0x26 each hold a 16-bit ribbon set. The four move numbers
                ' follow at 0x28–0x2F.
                hexbyte24 = br.ReadUInt16
                ribbonsinnoh1load(hexbyte24)
                hexbyte26 = br.ReadUInt16
                ribbonsinnoh2load(hexbyte26)
                hexbyte28 = br.ReadUInt16

                hexbyte2A = br.ReadUInt16
                hexbyte2C = br.ReadUInt16
                hexbyte2E = br.ReadUInt16
                Form1.ComboBox5.SelectedItem = moveid.b(CInt(hexbyte28))
                Form1.ComboBox6.SelectedItem = moveid.b(CInt(hexbyte2A))
                Form1.ComboBox7.SelectedItem = moveid.b(CInt(hexbyte2C))
                Form1.ComboBox8.SelectedItem = moveid.b(CInt(hexbyte2E))
                ' Eight single bytes at 0x30–0x37 go to TextBox34 through TextBox35.
                ' hexbyte35up is filled from 0x34 and hexbyte34up from 0x35, so swapping these
                ' lines changes which box shows which byte.
                hexbyte30up = br.ReadByte.ToString
                Form1.TextBox34.Text = hexbyte30up
                hexbyte31up = br.ReadByte.ToString
                Form1.TextBox33.Text = hexbyte31up
                hexbyte32up = br.ReadByte.ToString
                Form1.TextBox32.Text = hexbyte32up
                hexbyte33up = br.ReadByte.ToString
                Form1.TextBox31.Text = hexbyte33up
                hexbyte35up = br.ReadByte.ToString
                Form1.TextBox38.Text = hexbyte35up
                hexbyte34up = br.ReadByte.ToString
                Form1.TextBox37.Text = hexbyte34up
                hexbyte36up = br.ReadByte.ToString
                Form1.TextBox36.Text = hexbyte36up
                hexbyte37up = br.ReadByte.ToString
                Form1.TextBox35.Text = hexbyte37up
                ' Offset 0x38 is one 32-bit word packing six 5-bit fields and two flag bits.
                ' In VB the shift binds tighter than And, so each line is (value >> n) And
                ' mask, with the decimal text in hexbyte3C converted back to a number for each
                ' shift. Example: &H40000021 gives 1 at shift 0, 1 at shift 5, zero in the
                ' other four fields, gn0bit True and gn1bit False.
                hexbyte3C = br.ReadUInt32
                eggbydata = hexbyte3C >> &H0 And &H1F
                eggcycledata = hexbyte3C >> &H5 And &H1F
                evoactive = hexbyte3C >> &HA And &H1F
                hiddenpower = hexbyte3C >> &HF And &H1F
                gn1 = hexbyte3C >> &H14 And &H1F
                gn0 = hexbyte3C >> &H19 And &H1F
                gn0bit = hexbyte3C >> &H1E And &H1
                gn1bit = hexbyte3C >> &H1F And &H1
                ' The field at shift 15 goes to TextBox39, after the fields at shifts 20 and
                ' 25, so the boxes are not filled in bit order.
                Form1.TextBox44.Text = eggbydata
                Form1.TextBox43.Text = eggcycledata
                Form1.TextBox42.Text = evoactive
                Form1.TextBox41.Text = gn1
                Form1.TextBox40.Text = gn0
                Form1.TextBox39.Text = hiddenpower
                Form1.CheckBox1.Checked = gn0bit
                Form1.CheckBox2.Checked = gn1bit
                ' Skips 0x3C–0x3F.
                br.ReadUInt16()
                br.ReadUInt16()
                ' Offset 0x40. Bits 0–2 are the shadow flags. The rest of the byte selects the
                ' form below in steps of 8.
                hexbyte44 = br.ReadByte
                shadowed = hexbyte44 >> 0 And &H1
                heartgauge = hexbyte44 >> 1 And &H1
                shadowlocked = hexbyte44 >> 2 And &H1
                hexbyte44up = hexbyte44 << 0 And &HFF
                ' The three flag bits are taken off, as savepkm writes form index × 8 plus the
                ' flags: &H00 gives 0, the base form, and &H12 gives 16, the third entry
                ' ("Unown C", "Black Kyurem"). heartgauge and shadowlocked are Boolean, and
                ' True is -1, so they are added.
                hexbyte44up = hexbyte44up - shadowed + (heartgauge * 2) + (shadowlocked * 4)
                ' A value that matches a case but whose species is not listed under it keeps
                ' its numeric text, and that text is what ComboBox14.SelectedItem receives.
                Select Case hexbyte44up
                    Case 0
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown A"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Tornadus" Then
                            hexbyte44up = "Tornadus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Thundurus" Then
                            hexbyte44up = "Thundurus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Landorus" Then
                            hexbyte44up = "Landorus Incarnate"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Keldeo" Then
                            hexbyte44up = "Keldeo Usual"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Shaymin" Then
                            hexbyte44up = "Shaymin Land"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Giratina" Then
                            hexbyte44up = "Giratina Altered"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Gastrodon" Or Form1.ComboBox12.SelectedItem = "Shellos" Then
                            hexbyte44up = "Shellos/Gastrodon West"

                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            hexbyte44up = "Deoxys Normal"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            hexbyte44up = "Burmy/Wormadam Plant"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Normal"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            hexbyte44up = "Kyurem Normal"
                        End If

                    Case 8
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            hexbyte44up = "White Kyurem"

                        End If
                        If Form1.ComboBox12.SelectedItem = "Keldeo" Then
                            hexbyte44up = "Keldeo Resolution"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Tornadus" Then
                            hexbyte44up = "Tornadus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Thundurus" Then
                            hexbyte44up = "Thundurus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Landorus" Then
                            hexbyte44up = "Landorus Therian"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown B"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Shaymin" Then
                            hexbyte44up = "Shaymin Sky"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Giratina" Then
                            hexbyte44up = "Giratina Origin"
                            Form1.ComboBox14.Enabled = False
                        End If
                        If Form1.ComboBox12.SelectedItem = "Gastrodon" Or Form1.ComboBox12.SelectedItem = "Shellos" Then
                            hexbyte44up = "Shellos/Gastrodon East"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            hexbyte44up = "Deoxys Attack"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            hexbyte44up = "Burmy/Wormadam Sandy"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Heat"
                        End If
                    Case 16
                        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
                            hexbyte44up = "Black Kyurem"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown C"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            hexbyte44up = "Deoxys Defense"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Burmy" Or Form1.ComboBox12.SelectedItem = "Wormadam" Then
                            hexbyte44up = "Burmy/Wormadam Thrash"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Wash"
                        End If
                    Case 24
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown D"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
                            hexbyte44up = "Deoxys Speed"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Frost"
                        End If
                    Case 32
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown E"
                        End If

                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Fan"
                        End If
                    Case 40
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown F"
                        End If
                        If Form1.ComboBox12.SelectedItem = "Rotom" Then
                            hexbyte44up = "Rotom Mow"
                        End If
                    Case 48
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown G"
                        End If
                    Case 56
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown H"
                        End If
                    Case 64
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown I"
                        End If

                    Case 72
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown J"
                        End If
                    Case 80
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown K"
                        End If

                    Case 88
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown L"
                        End If

                    Case 96
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown M"
                        End If

                    Case 104
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown N"
                        End If

                    Case 112
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown O"
                        End If

                    Case 120
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown P"
                        End If

                    Case 128
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown Q"
                        End If

                    Case 136
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown R"
                        End If

                    Case 144
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown S"
                        End If

                    Case 152
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown T"
                        End If

                    Case 160
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown U"
                        End If

                    Case 168
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown V"
                        End If

                    Case 176
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown W"
                        End If

                    Case 184
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown X"
                        End If

                    Case 192
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown Y"
                        End If

                    Case 200
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown Z"
                        End If

                    Case 208
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown !"
                        End If

                    Case 216
                        If Form1.ComboBox12.SelectedItem = "Unown" Then
                            hexbyte44up = "Unown ?"
                        End If

                    Case Else
                        hexbyte44up = "None"
                        Form1.ComboBox14.Enabled = False
                End Select
                Form1.ComboBox14.SelectedItem = hexbyte44up
                Form1.CheckBox3.Checked = shadowed
                If heartgauge = 0 Then
                    Form1.RadioButton1.Checked = True
                End If
                Form1.RadioButton2.Checked = heartgauge
                Form1.RadioButton3.Checked = shadowlocked
                ' Offset 0x41. Natures run 0–24, and a larger value keeps its numeric text in
                ' ComboBox10.
                hexbyte45 = br.ReadByte
                Select Case hexbyte45
                    Case 0
                        hexbyte45 = "Hardy"
                    Case 1
                        hexbyte45 = "Lonely"
                    Case 2
                        hexbyte45 = "Brave"
                    Case 3
                        hexbyte45 = "Adamant"
                    Case 4
                        hexbyte45 = "Naughty"
                    Case 5
                        hexbyte45 = "Bold"
                    Case 6
                        hexbyte45 = "Docile"
                    Case 7
                        hexbyte45 = "Relaxed"
                    Case 8
                        hexbyte45 = "Impish"
                    Case 9
                        hexbyte45 = "Lax"
                    Case 10
                        hexbyte45 = "Timid"
                    Case 11
                        hexbyte45 = "Hasty"
                    Case 12
                        hexbyte45 = "Serious"
                    Case 13
                        hexbyte45 = "Jolly"
                    Case 14
                        hexbyte45 = "Naive"
                    Case 15
                        hexbyte45 = "Modest"
                    Case 16
                        hexbyte45 = "Mild"
                    Case 17
                        hexbyte45 = "Quiet"
                    Case 18
                        hexbyte45 = "Bashful"
                    Case 19
                        hexbyte45 = "Rash"
                    Case 20
                        hexbyte45 = "Calm"
                    Case 21
                        hexbyte45 = "Gentle"
                    Case 22
                        hexbyte45 = "Sassy"
                    Case 23
                        hexbyte45 = "Careful"
                    Case 24
                        hexbyte45 = "Quirky"
                End Select
                Form1.ComboBox10.Text = hexbyte45
                ' Offset 0x42. Any nonzero byte checks CheckBox5, and holdnick copies that
                ' state. holdnick later decides dwgen4 for gen 3 and gen 4 origins.
                hexbyte46 = br.ReadByte
                Form1.CheckBox5.Checked = hexbyte46
                Dim holdnick As Boolean
                If Form1.CheckBox5.Checked = True Then
                    holdnick = True
                Else
                    holdnick = False
                End If
                ' Only when ready2 is True, Form1.ready stays 0 from here until the origin
                ' game has been decoded.
                If ready2 = True Then
                    Form1.ready = 0
                End If
                ' Skips 0x43–0x47. The nickname starts at 0x48.
                br.ReadByte()
                br.ReadUInt16()
                br.ReadUInt16()
                counter = 0
                jpcount = ""
                jpcnt = ""
                finishedb = False

                ' Eleven UTF-16 units at 0x48–0x5D. Visible characters go to kana and markers
                ' go to jpcnt. 0x0000 adds "\0000" but does not end the name. The first 0xFFFF
                ' does end it: every later nonzero unit is written as "\" plus Hex without
                ' leading zeros instead of as a character. Example: 0042, 0045, FFFF, 0041,
                ' then 0000s gives TextBox3 "BE" and TextBox2 "BE\FFFF\41\0000…".
                While counter < 11
                    hexbyte48up = br.ReadUInt16
                    counter = counter + 1
                    If hexbyte48up = 65535 Then 'hex FFFF then end, this is for bw2 pokemon that has empty nickname slot FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF FFFF 
                        jpcount = "\FFFF"
                        hexbyte48up = ""
                        finishedb = True
                    ElseIf hexbyte48up = 0 Then
                        jpcount = "\0000"
                        hexbyte48up = ""

                    Else
                        If finishedb = False Then
                            jpcount = ""
                            hexbyte48up = ChrW(hexbyte48up)
                        Else
                            jpcount = "\" & Hex(hexbyte48up)
                            hexbyte48up = ""
                        End If
                    End If
                    kana = kana & hexbyte48up
                    jpcnt = jpcnt & jpcount
                End While
                Form1.TextBox2.Text = kana & jpcnt
                Form1.TextBox3.Text = kana
                ' Skips 0x5E. The origin-game byte is 0x5F.
                br.ReadByte()
                trainsex = br.ReadByte
                If ready2 = True Then
                    Form1.ready = 1
                End If

                ' Values without a case leave ver empty and leave Form1.gen as the previous load
                ' set it. That gen then decides between trashbyte54 and palpark. dwgen4 is
                ' cleared when the load starts, and only a flagged gen 4 origin sets it.
                Select Case trainsex
                    Case 1
                        ver = "Sapphire"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 2
                        ver = "Ruby"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 3
                        ver = "Emerald"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 4
                        ver = "Fire Red"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 5
                        ver = "Leaf Green"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                    Case 7
                        ver = "Heart Gold"
                        Form1.gen = 4
                        If holdnick = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 8
                        ver = "Soul Silver"
                        Form1.gen = 4
                        If holdnick = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 10
                        ver = "Diamond"
                        Form1.gen = 4
                        If holdnick = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 11
                        ver = "Pearl"
                        Form1.gen = 4
                        If holdnick = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 12
                        ver = "Platinum"
                        Form1.gen = 4
                        If holdnick = True Then
                            Form1.dwgen4 = "DW"
                        End If
                    Case 15
                        ver = "Colosseum/XD"
                        Form1.gen = 3
                        If holdnick = True Then
                            Form1.dwgen4 = ""
                        End If
                        'gen 5
                    Case 20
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
                Form1.ComboBox9.Text = ver
                ' Skips 0x60–0x67. The second name starts at 0x68.
                br.ReadUInt16()
                br.ReadUInt16()

                br.ReadUInt32()
                counter = 0
                If ready2 = True Then
                    Form1.ready = 0
                End If

                egglocstr = ""
                finished = False


                jpcount = ""
                ' Eight UTF-16 units at 0x68–0x77, decoded with the same rules as the
                ' nickname. TextBox46 gets the text and TextBox17 gets the text plus markers.
                While counter < 8
                    counter = counter + 1
                    namechar = br.ReadUInt16

                    If namechar = 65535 Then

                        jpcount = "\FFFF"
                        namechar = ""
                        finished = True
                    ElseIf namechar = 0 Then
                        jpcount = "\0000"
                        namechar = ""

                    Else

                        If finished = False Then
                            jpcount = ""
                            namechar = ChrW(namechar)
                        Else
                            jpcount = "\" & Hex(namechar)
                            namechar = ""
                        End If


                    End If
                    pokestr = pokestr & namechar
                    egglocstr = egglocstr & jpcount

                End While
                Form1.TextBox17.Text = pokestr & egglocstr
                Form1.TextBox46.Text = pokestr

                ' Offsets 0x78–0x7A are stored as year, month, day but shown as
                ' day/month/year, each padded to two digits. Year 12, month 3, day 7 shows
                ' "07/03/12".
                hexbyte90 = br.ReadByte 'year

                hexbyte91 = br.ReadByte 'month


                hexbyte92 = br.ReadByte 'date

                If hexbyte92 = 0 And hexbyte91 = 0 And hexbyte90 = 0 Then
                    'no egg date set
                    Form1.TextBox47.Text = ""
                Else
                    If hexbyte92 < 10 Then
                        hexbyte92 = "0" & hexbyte92
                    End If
                    If hexbyte91 < 10 Then
                        hexbyte91 = "0" & hexbyte91
                    End If

                    If hexbyte90 < 10 Then
                        hexbyte90 = "0" & hexbyte90
                    End If
                    Form1.TextBox47.Text = hexbyte92 & "/" & hexbyte91 & "/" & hexbyte90


                End If

                ' Offsets 0x7B–0x7D use the same layout but have no all-zero check, so an
                ' empty date shows as "00/00/00".
                hexbyte93 = br.ReadByte


                hexbyte94 = br.ReadByte


                hexbyte95 = br.ReadByte

                If hexbyte95 < 10 Then
                    hexbyte95 = "0" & hexbyte95
                End If

                If hexbyte94 < 10 Then
                    hexbyte94 = "0" & hexbyte94
                End If

                If hexbyte93 < 10 Then
                    hexbyte93 = "0" & hexbyte93
                End If
                Form1.TextBox48.Text = hexbyte95 & "/" & hexbyte94 & "/" & hexbyte93

                ' Offset 0x7E. When it is zero, the location at 0x80 goes into ComboBox1 and
                ' ComboBox2 stays blank. Otherwise 0x7E fills ComboBox1 and 0x80 fills
                ' ComboBox2, and [nothing] carries that choice to the next read.
                hexbyte96 = br.ReadUInt16
                If hexbyte96 = 0 Then
                    [nothing] = True

                    Form1.ComboBox2.Text = ""
                    Form1.ComboBox1.Text = ""

                Else
                    [nothing] = False
                    Form1.ComboBox1.Text = locid(hexbyte96)
                End If
                hexbyte98 = br.ReadUInt16 'met location

                If [nothing] = True Then
                    Form1.ComboBox1.Text = locid(hexbyte98)
                Else
                    Form1.ComboBox2.Text = locid(hexbyte98)
                End If

                ' Offset 0x82. Only exactly 96 shows "Cured", and any other nonzero value
                ' shows "Infected".
                virus = br.ReadByte.ToString 'virus status
                Select Case virus
                    Case 0
                        Form1.ComboBox19.SelectedItem = "None"
                    Case 96
                        Form1.ComboBox19.SelectedItem = "Cured"
                    Case Else
                        Form1.ComboBox19.SelectedItem = "Infected"
                End Select
                ' Offset 0x83. 0 and 4 both show "Poké Ball", and values above 25 keep their
                ' numeric text.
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
                ' RadioButton5. bit7 is reused for the status byte below, after TextBox50
                ' already holds this value.
                hextempbyte9d = br.ReadByte

                bit7 = hextempbyte9d And 127
                bit8 = hextempbyte9d >> 7
                Form1.TextBox50.Text = bit7
                If bit8 = 1 Then
                    Form1.RadioButton5.Checked = True
                Else
                    Form1.RadioButton4.Checked = True
                End If

                ' Offset 0x85. Case 0 depends on ver, so the origin game at 0x5F must be
                ' decoded before this. Unlisted values keep their numeric text.
                hexbyte9E = br.ReadByte
                Select Case hexbyte9E
                    Case 0
                        If ver = "Black" Or ver = "White" Or ver = "Black 2" Or ver = "White 2" Then
                            hexbyte9E = "Black(2)/White(2) Pokémon"
                        Else
                            hexbyte9E = "Egg/Pal Park/Event/Shaymin/Honey Tree"
                        End If


                    Case 2
                        hexbyte9E = "Tall grass/Darkrai"
                    Case 4
                        hexbyte9E = "Dialga/Palkia"
                    Case 5
                        hexbyte9E = "Cave/Giratina"
                    Case 7
                        hexbyte9E = "Water"
                    Case 9
                        hexbyte9E = "Building"
                    Case 10
                        hexbyte9E = "Safari Zone"
                    Case 12
                        hexbyte9E = "Starter/Fossil"
                    Case 23
                        hexbyte9E = "Distortion World"
                    Case 24
                        hexbyte9E = "Starter/Fossil/Bebe's Eevee (Platinum)"
                End Select
                Form1.ComboBox11.SelectedItem = hexbyte9E

                ' Offset 0x86. Skipping 0x87 ends the 136-byte record.
                hexbytea2 = br.ReadByte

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
                    hextempbyte223 = br.ReadByte

                    bit2 = hextempbyte223 >> 0 And 7
                    bit3 = hextempbyte223 >> 3 And 1
                    bit4 = hextempbyte223 >> 4 And 1
                    bit5 = hextempbyte223 >> 5 And 1
                    bit6 = hextempbyte223 >> 6 And 1

                    bit7 = hextempbyte223 >> 7 And 1
                    If bit2 > 0 Then
                        abnormal = "Asleep " & (bit2) & " Turn(s)"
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

                    ' Skips 0x89–0x8B. Level is at 0x8C, and current and maximum HP are at
                    ' 0x8E and 0x90.
                    br.ReadByte()
                    br.ReadUInt16()
                    level = br.ReadByte
                    Form1.TextBox4.Text = level
                    br.ReadByte()
                    hp2 = br.ReadUInt16
                    hpmax = br.ReadUInt16
                    Form1.TextBox15.Text = hp2
                    Form1.TextBox11.Text = hpmax
                    ' Maximum is set before Value because ProgressBar throws when Value falls
                    ' outside Minimum..Maximum. A record whose current HP is above its maximum
                    ' still throws here.
                    Form1.ProgressBar1.Maximum = hpmax
                    Form1.ProgressBar1.Value = hp2

                    ' Zero current HP prefixes "Fainted " to the status text already selected.
                    If hp2 = 0 Then
                        Form1.ComboBox18.SelectedItem = "Fainted " & Form1.ComboBox18.SelectedItem
                    End If

                    ' Five stats at 0x92–0x9B are read into TextBox12, 10, 5, 7 and 6 in that
                    ' order. The names do not follow the offsets.
                    hexbyte34 = br.ReadUInt16
                    Form1.TextBox12.Text = hexbyte34
                    hexbyte30 = br.ReadUInt16
                    Form1.TextBox10.Text = hexbyte30
                    hexbyte38 = br.ReadUInt16
                    Form1.TextBox5.Text = hexbyte38
                    hexbyte3A = br.ReadUInt16
                    Form1.TextBox7.Text = hexbyte3A
                    hexbyte36 = br.ReadUInt16
                    Form1.TextBox6.Text = hexbyte36
                End If

                ' Reading ends here, and every later step works only on values already held
                ' and on Form1.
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
                Form1.Text = versiontext & " - " & Form1.OpenFileDialog1.FileName

                ' Depends on Form1.gen from the origin-game byte. Gen 4 and 5 call
                ' trashbyte54, and every other value calls palpark.
                If ready2 = True Then
                    Form1.TextBox2.Text = kana & jpcnt

                Else
                    If Form1.gen = 5 Or Form1.gen = 4 Then
                        Form1.trashbyte54()
                    Else
                        Form1.palpark()

                    End If
                End If

                ' Pairs with the reset to 0 before the second name. Any exit added between the
                ' two would leave Form1.ready at 0.
                If ready2 = True Then
                    Form1.ready = 1
                End If
                If Form1.CheckBox5.Checked = False Then

                    Form1.TextBox1.Text = hexbyte0
                End If

                ' abilitychanged records whether the decoded ability text is among ComboBox4's
                ' current items, before the selection is attempted.
                If Form1.ComboBox4.Items.Contains(hexbyte15) Then
                    Form1.abilitychanged = "Valid"
                Else
                    Form1.abilitychanged = "Invalid"
                End If
                Form1.ComboBox4.SelectedItem = hexbyte15
                abload()


                Form1.TextBox1.Text = hexbyte0

                Form1.pidupdate()



                ' Everything from here runs with Form1.loaded False, after it was set True when
                ' the file's size was accepted. The nature and shadow controls are assigned a
                ' second time below, after this change.
                Form1.loaded = False
                Form1.ComboBox10.SelectedItem = hexbyte45
                If heartgauge = 0 Then
                    Form1.RadioButton1.Checked = True
                End If

                Form1.RadioButton2.Checked = heartgauge
                Form1.RadioButton3.Checked = shadowlocked
                ' Only when ready2 is True and ComboBox16 is not "DW" are the ability
                ' selection and abload repeated.
                If Form1.ComboBox16.SelectedItem <> "DW" Then
                    If ready2 = True Then
                        Form1.ComboBox4.SelectedItem = hexbyte15

                        abload()
                    End If
                End If

            ' Any other size only shows a message, and no field is read.
            Case Else
                MsgBox("Invalid file size, only 136-byte and 220-byte pkm files are valid only", , "Invalid size")

        End Select
    End Sub


End Module
