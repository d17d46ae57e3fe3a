' Builds a fixed 204-byte binary record from the form's controls and writes it to a file the user
' picks. One click handler reads each control. It turns chosen list text into numeric codes
' through Select Case tables or lookup calls, converts typed numbers implicitly, and encodes three
' text fields as fixed-length arrays of UTF-16 units. Only after every value is ready does it
' create the file and write the values through a BinaryWriter in a fixed order, with zero bytes
' filling the gaps. A conversion error therefore stops the save before any file is opened.
Imports System.IO

Partial Public Class MysteryGift
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-level rather than local; each save overwrites it with &amp;H44 and then writes it as
    ''' the single byte at offset 178.
    ''' </summary>
    Public cardfrom As Byte

    ''' <summary>
    ''' Control fields declared WithEvents so Handles clauses can bind their events; the save
    ''' handler reads most of the values it writes from these controls.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Runs only when the dialog returns OK, so a cancel writes nothing. Values are gathered in a
    ''' first pass and written in a second. The order of the Write calls, not the order the controls
    ''' are read, fixes the layout, so adding, removing or retyping any Write shifts every offset
    ''' after it.
    ''' </summary>
    Private Sub SaveCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCardToolStripMenuItem.Click
        Dim dialog As DialogResult
        dialog = SaveFileDialog1.ShowDialog()
        If dialog = DialogResult.OK Then
            ' The declared widths matter because BinaryWriter picks its overload from the static
            ' type: each UInt16 writes 2 bytes, each Byte 1 and pid 4.
            Dim otid, otsid, ribbon, itemid, move1, move2, move3, move4, speciesid, year, cardid As UInt16
            Dim pid As UInteger
            Dim abilitytype, nature, gender, pidtype, otgender As Byte
            Dim month, day, isegg, cardtype, language As Byte
            Dim hp, attack, defense, spatk, spdef, speed As Byte
            Dim filestream As FileStream
            Dim binarystream As BinaryWriter
            Dim m As Integer
            Dim otparts(), nickname, nickpart, nickparts() As String
            Dim titleparts(), titlepart, title As String
            Dim unit As UInt16

            ' Implicit conversion from text to UInt16 throws on empty or non-numeric text or on a
            ' value outside 0 to 65535, and that happens here, before any file exists.
            otid = TextBox4.Text
            otsid = TextBox5.Text
            Dim game As Byte
            ' An unlisted or missing selection leaves game at its default 0, the same code as
            ' "Game received". The codes do not follow list order; for example "Black" is 21 and
            ' "Black 2" is 23.
            Select Case ComboBox9.SelectedItem
                Case "Black"
                    game = 21
                Case "Black 2"
                    game = 23
                Case "Colosseum/XD"
                    game = 15
                Case "Diamond"
                    game = 10
                Case "Emerald"
                    game = 3
                Case "Fire Red"
                    game = 4
                Case "Game received"
                    game = 0
                Case "Heart Gold"
                    game = 7
                Case "Leaf Green"
                    game = 5
                Case "Pearl"
                    game = 11
                Case "Platinum"
                    game = 12
                Case "Sapphire"
                    game = 1
                Case "Ruby"
                    game = 2
                Case "Soul Silver"
                    game = 8
                Case "White"
                    game = 20
                Case "White 2"
                    game = 22
            End Select

            ' pid takes decimal text over the full UInteger range, 0 to 4294967295.
            pid = TextBox6.Text

            ' Each ribbon is one bit of a 16-bit mask, from 1 (bit 0) up to 32768 (bit 15), so a
            ' listed choice sets exactly one bit. "None" sets bit 15 rather than giving 0; only an
            ' unlisted selection keeps the reset value 0.
            ribbon = 0
            Select Case ComboBox14.SelectedItem
                Case "Country Ribbon"
                    ribbon = 1
                Case "National Ribbon"
                    ribbon = 2
                Case "Earth Ribbon"
                    ribbon = 4
                Case "World Ribbon"
                    ribbon = 8
                Case "Classic Ribbon"
                    ribbon = 16
                Case "Premiere Ribbon"
                    ribbon = 32
                Case "Event Ribbon"
                    ribbon = 64
                Case "Birthday Ribbon"
                    ribbon = 128
                Case "Special Ribbon"
                    ribbon = 256
                Case "Memorial Ribbon"
                    ribbon = 512
                Case "Wishing Ribbon"
                    ribbon = 1024
                Case "Battle Champ Ribbon"
                    ribbon = 2048
                Case "Regional Champ Ribbon"
                    ribbon = 4096
                Case "National Champ Ribbon"
                    ribbon = 8192
                Case "World Champ Ribbon"
                    ribbon = 16384
                Case "None"
                    ribbon = 32768
            End Select

            Dim pokeball As Byte
            ' Codes run 1 to 25 in list order; no selection leaves 0.
            Select Case ComboBox15.SelectedItem
                Case "Master Ball"
                    pokeball = 1
                Case "Ultra Ball"
                    pokeball = 2
                Case "Great Ball"
                    pokeball = 3
                Case "Poké Ball"
                    pokeball = 4
                Case "Safari Ball"
                    pokeball = 5
                Case "Net Ball"
                    pokeball = 6
                Case "Dive Ball"
                    pokeball = 7
                Case "Nest Ball"
                    pokeball = 8
                Case "Repeat Ball"
                    pokeball = 9
                Case "Timer Ball"
                    pokeball = 10
                Case "Luxury Ball"
                    pokeball = 11
                Case "Premier Ball"
                    pokeball = 12
                Case "Dusk Ball"
                    pokeball = 13
                Case "Heal Ball"
                    pokeball = 14
                Case "Quick Ball"
                    pokeball = 15
                Case "Cherish Ball"
                    pokeball = 16
                Case "Fast Ball"
                    pokeball = 17
                Case "Level Ball"
                    pokeball = 18
                Case "Lure Ball"
                    pokeball = 19
                Case "Heavy Ball"
                    pokeball = 20
                Case "Love Ball"
                    pokeball = 21
                Case "Friend Ball"
                    pokeball = 22
                Case "Moon Ball"
                    pokeball = 23
                Case "Sport Ball"
                    pokeball = 24
                Case "Dream Ball"
                    pokeball = 25
            End Select


            ' The lookup result is kept as a UInt16 for offset 16. The four moves follow at
            ' offsets 18, 20, 22 and 24, taken from ComboBox11, ComboBox6, ComboBox7 and ComboBox8
            ' in that order.
            itemid = Itemsid.iditemcard(ComboBox3.SelectedItem)

            move1 = moveid.idmove(ComboBox11.SelectedItem)
            move2 = moveid.idmove(ComboBox6.SelectedItem)
            move3 = moveid.idmove(ComboBox7.SelectedItem)
            move4 = moveid.idmove(ComboBox8.SelectedItem)

            ' Stored as a UInt16 at offset 26.
            speciesid = Pokemonid.idpkmcard(ComboBox12.SelectedItem)

            ' Code 6 is skipped: Spanish maps to 7 and Korean to 8. No match leaves 0.
            Select Case ComboBox13.SelectedItem
                Case "Game received"
                    language = &H0
                Case "Japan"
                    language = &H1
                Case "English"
                    language = &H2
                Case "French"
                    language = &H3
                Case "Italian"
                    language = &H4
                Case "German"
                    language = &H5
                Case "Spanish"
                    language = &H7
                Case "Korean"
                    language = &H8
            End Select

            ' Encodes the nickname into exactly 11 UTF-16 units, 22 bytes at offsets 30 to 51. A
            ' plain character becomes its AscW code and a backslash starts a hex escape. Once the
            ' text runs out, the remaining slots are padded with 65535, and text longer than 11
            ' units is cut off silently.
            Dim nickunits = New UInt16(10) {}
            Dim l As Integer = 0
            nickname = TextBox7.Text
            m = nickname.Length
            nickpart = ""
            While (l < 11)
                If nickname = "" Then
                    nickunits(l) = 65535
                    l = l + 1
                ElseIf (nickname.First = ("\")) Then
                    ' The escape's hex digits run from the backslash to the next backslash or the
                    ' end of the text, and Remove drops only the backslash and those digits.
                    ' Example: "Ab\2642" gives 0041, 0062 and 2642, then eight 65535 units. A
                    ' letter typed right after an escape is read as another hex digit.
                    nickparts = nickname.Split("\")
                    nickpart = nickparts(1)
                    ' CDec of "&H" plus the digits reads them as hex; a value that does not fit a
                    ' UInt16 makes Convert.ToUInt16 throw.
                    unit = Convert.ToUInt16(CDec("&H" + nickpart))
                    nickunits(l) = unit
                    l = l + 1
                    nickname = nickname.Remove(0, nickpart.Length + 1)
                Else
                    ' nickname.First is a single Char, so a character outside the basic plane
                    ' takes two slots, one per surrogate.
                    unit = AscW(nickname.First)
                    nickunits(l) = unit
                    l = l + 1
                    nickname = nickname.Remove(0, 1)
                End If

            End While


            ' Natures 0 to 24 follow list order, "Random" is 255, and no match leaves 0.
            Select Case ComboBox10.SelectedItem
                Case "Hardy"
                    nature = 0
                Case "Lonely"
                    nature = 1
                Case "Brave"
                    nature = 2
                Case "Adamant"
                    nature = 3
                Case "Naughty"
                    nature = 4
                Case "Bold"
                    nature = 5
                Case "Docile"
                    nature = 6
                Case "Relaxed"
                    nature = 7
                Case "Impish"
                    nature = 8
                Case "Lax"
                    nature = 9
                Case "Timid"
                    nature = 10
                Case "Hasty"
                    nature = 11
                Case "Serious"
                    nature = 12
                Case "Jolly"
                    nature = 13
                Case "Naive"
                    nature = 14
                Case "Modest"
                    nature = 15
                Case "Mild"
                    nature = 16
                Case "Quiet"
                    nature = 17
                Case "Bashful"
                    nature = 18
                Case "Rash"
                    nature = 19
                Case "Calm"
                    nature = 20
                Case "Gentle"
                    nature = 21
                Case "Sassy"
                    nature = 22
                Case "Careful"
                    nature = 23
                Case "Quirky"
                    nature = 24
                Case "Random"
                    nature = 255
            End Select

            ' "Random" is 2; no match leaves 0, the same as "Male".
            Select Case ComboBox2.SelectedItem
                Case "Male"
                    gender = &H0
                Case "Female"
                    gender = &H1
                Case "Random"
                    gender = &H2
            End Select

            ' If nothing matches, abilitytype stays 0, the same as "0".
            Select Case ComboBox4.SelectedItem
                Case "0"
                    abilitytype = &H0
                Case "1"
                    abilitytype = &H1
                Case "DW"
                    abilitytype = &H2
                Case "Random"
                    abilitytype = &H3
                Case "Random (Includes DW)"
                    abilitytype = &H4
            End Select

            ' RadioButton3 takes priority if both are checked, and neither checked gives 2.
            If RadioButton3.Checked Then
                pidtype = &H0
            ElseIf RadioButton4.Checked Then
                pidtype = &H1
            Else : pidtype = &H2
            End If

            Dim placemet As UInt16
            ' Written as a UInt16 at offset 56 or 58, depending on CheckBox11.
            placemet = locationid.idloc(ComboBox5.SelectedItem)

            Dim metlevel As Byte
            ' Converted to a Byte, so only 0 to 255 is accepted; the same value is written twice,
            ' at offsets 60 and 91.
            metlevel = TextBox8.Text

            ' A ticked box stores &HFF instead of the typed value, and its text box is then not
            ' converted at all, so it may be empty.
            If CheckBox3.Checked = True Then
                hp = &HFF
            Else : hp = TextBox44.Text
            End If

            If CheckBox4.Checked = True Then
                attack = &HFF
            Else : attack = TextBox43.Text
            End If

            If CheckBox5.Checked = True Then
                defense = &HFF
            Else : defense = TextBox42.Text
            End If

            If CheckBox6.Checked = True Then
                spatk = &HFF
            Else : spatk = TextBox41.Text
            End If

            If CheckBox7.Checked = True Then
                spdef = &HFF
            Else : spdef = TextBox40.Text
            End If

            If CheckBox8.Checked = True Then
                speed = &HFF
            Else : speed = TextBox39.Text
            End If

            l = 0
            ' Same encoding as the nickname but with 8 units, 16 bytes at offsets 74 to 89.
            Dim otunits = New UInt16(7) {}
            Dim otname As String
            otname = TextBox46.Text
            Dim otpart As String
            otpart = ""
            While (l < 8)
                If otname = "" Then
                    otunits(l) = 65535
                    l = l + 1
                ElseIf (otname.First = ("\")) Then
                    otparts = otname.Split("\")
                    otpart = otparts(1)
                    unit = Convert.ToUInt16(CDec("&H" + otpart))
                    otunits(l) = unit
                    l = l + 1
                    otname = otname.Remove(0, otpart.Length + 1)
                Else
                    unit = AscW(otname.First)
                    otunits(l) = unit
                    l = l + 1
                    otname = otname.Remove(0, 1)
                End If
            End While

            ' Neither button checked gives 3, not 2.
            If RadioButton7.Checked Then
                otgender = &H0
            ElseIf RadioButton6.Checked Then
                otgender = &H1
            Else : otgender = &H3
            End If

            ' Written as one byte at offset 92.
            If CheckBox10.Checked = True Then
                isegg = &H1
            Else : isegg = &H0
            End If

            ' 37 units, 74 bytes at offsets 96 to 169, with the same escape and padding rules as
            ' the nickname.
            Dim titleunits = New UInt16(36) {}

            l = 0
            title = TextBox1.Text
            titlepart = ""

            While (l < 37)
                If title = "" Then
                    titleunits(l) = 65535
                    l = l + 1
                ElseIf (title.First = ("\")) Then
                    titleparts = title.Split("\")
                    titlepart = titleparts(1)
                    unit = Convert.ToUInt16(CDec("&H" + titlepart))
                    titleunits(l) = unit
                    l = l + 1
                    title = title.Remove(0, titlepart.Length + 1)
                Else
                    unit = AscW(title.First)
                    titleunits(l) = unit
                    l = l + 1
                    title = title.Remove(0, 1)
                End If

            End While

            Dim dateparts As String()
            ' Needs at least three slash-separated fields, read as month, day and year; fewer
            ' fields raise IndexOutOfRangeException. Month and day must fit a Byte, while year is
            ' a UInt16, so a four-digit year fits.
            dateparts = TextBox2.Text.Split("/")
            month = dateparts(0)
            day = dateparts(1)
            year = dateparts(2)

            ' Written as a UInt16 at offset 176.
            cardid = TextBox3.Text

            ' One zero byte reused for every gap; each Write(blank4) adds exactly one byte to the
            ' file.
            Dim blank4 As Byte
            blank4 = &H0

            cardfrom = &H44

            ' No match leaves cardtype at 0.
            Select Case ComboBox1.SelectedItem
                Case "Pokémon"
                    cardtype = &H1
                Case "Item"
                    cardtype = &H2
                Case "Power"
                    cardtype = &H3
            End Select

            Dim category As Byte
            ' Ticked gives 3 and unticked gives 1, written at offset 180.
            If CheckBox1.Checked Then
                category = &H3
            Else : category = &H1
            End If


            ' FileMode.Create replaces an existing file, so no tail from an earlier, longer file
            ' survives.
            filestream = New FileStream(SaveFileDialog1.FileName, FileMode.Create)
            binarystream = New BinaryWriter(filestream)
            ' BinaryWriter writes little-endian, so otid 12345 (&H3039) is stored as bytes 39 30.
            ' Layout: offset 0 otid, 2 otsid, 4 game, 5 to 7 zero.
            binarystream.Write(otid)
            binarystream.Write(otsid)
            binarystream.Write(game)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            ' pid is a UInteger, so it fills 4 bytes at offsets 8 to 11. Narrowing it would shift
            ' every later offset.
            binarystream.Write(pid)
            ' ribbon is a UInt16 and fills offsets 12 and 13, then pokeball is at 14, a zero byte
            ' at 15, and itemid at 16.
            binarystream.Write(ribbon)
            binarystream.Write(pokeball)
            binarystream.Write(blank4)
            binarystream.Write(itemid)
            binarystream.Write(move1)
            binarystream.Write(move2)
            binarystream.Write(move3)
            binarystream.Write(move4)
            binarystream.Write(speciesid)
            ' A zero byte at 28 and language at 29 put the nickname's first unit at the even
            ' offset 30.
            binarystream.Write(blank4)
            binarystream.Write(language)
            l = 0
            While l < 11
                ' Each unit is written as two bytes, low byte first, so 65535 padding appears as
                ' FF FF.
                binarystream.Write(nickunits(l))
                l = l + 1
            End While
            ' Offsets 52 to 55 hold nature, gender, abilitytype and pidtype.
            binarystream.Write(nature)
            binarystream.Write(gender)
            binarystream.Write(abilitytype)
            binarystream.Write(pidtype)
            ' CheckBox11 picks which half of offsets 56 to 59 holds the location. Ticked puts it
            ' at 56 and 57 with 58 and 59 zero; unticked zeroes 56 and 57 and puts it at 58 and
            ' 59. Both branches write four bytes, which keeps later offsets fixed.
            If CheckBox11.Checked = True Then
                binarystream.Write(placemet)
                binarystream.Write(blank4)
                binarystream.Write(blank4)
            Else
                binarystream.Write(blank4)
                binarystream.Write(blank4)
                binarystream.Write(placemet)
            End If
            ' metlevel at offset 60, then six zero bytes at 61 to 66.
            binarystream.Write(metlevel)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            ' Stats occupy offsets 67 to 72 in the order hp, attack, defense, speed, spatk, spdef.
            ' Speed is written before the two special stats, unlike the order they are read above,
            ' and offset 73 is zero.
            binarystream.Write(hp)
            binarystream.Write(attack)
            binarystream.Write(defense)
            binarystream.Write(speed)
            binarystream.Write(spatk)
            binarystream.Write(spdef)
            binarystream.Write(blank4)
            l = 0
            While l < 8
                binarystream.Write(otunits(l))
                l = l + 1
            End While
            ' Offset 90 is otgender, 91 is metlevel again, and 92 is the CheckBox10 flag.
            binarystream.Write(otgender)
            binarystream.Write(metlevel)
            binarystream.Write(isegg)
            ' Zero bytes at 93 to 95 so the title starts at offset 96.
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            l = 0
            While l < 37
                binarystream.Write(titleunits(l))
                l = l + 1
            End While
            ' Zero bytes at 170 and 171 so month lands at offset 172.
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            ' Offset 172 is month, 173 is day, 174 is year and 176 is cardid. cardfrom, cardtype
            ' and category follow at 178 to 180.
            binarystream.Write(month)
            binarystream.Write(day)
            binarystream.Write(year)
            binarystream.Write(cardid)
            binarystream.Write(cardfrom)
            binarystream.Write(cardtype)
            binarystream.Write(category)
            ' Twenty-three zero bytes fill offsets 181 to 203, which makes the file 204 bytes in
            ' total.
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)
            binarystream.Write(blank4)


            ' Disposing the FileStream flushes its buffered bytes to the file.
            filestream.Dispose()
            binarystream.Dispose()
        End If
    End Sub
End Class
