' Builds a fixed-layout binary record from the values on Form1 and writes it to the file chosen in
' SaveFileDialog1, with a 16-bit checksum over its data block. Each control's text or selection is
' first turned into a byte, a word or a packed bit field. The data block is written once to the
' scratch file temp.bin so that its first 64 words can be summed, and then written again to the
' output, after the PID and the checksum. The two write sequences must stay byte-for-byte in step,
' apart from the location order, because the checksum comes from the scratch copy. A trailing
' battle section is added only when neither early exit applies, and the window title is updated
' last.
Imports System.IO

Module Savepkm
    ''' <summary>
    ''' Reads everything from Form1 and takes no arguments. No Catch exists, so any failed
    ''' conversion or short read goes back to the caller once the Finally has run.
    ''' </summary>
    Sub savepkm()
        Dim atkiv As Integer
        Dim hpiv, length, metlevel As Integer
        Dim temp As Integer = 0
        Dim friendship As Byte
        Dim spdefiv As Integer
        Dim spdiv As Integer
        Dim spatkiv As Integer
        Dim defiv As Integer
        Dim atkev As Byte
        Dim eggbit As Integer
        Dim checksum As UInt16
        Dim sum As Integer
        Dim speciesid As UInt16
        Dim word As Integer

        Dim savedata As String
        Dim savedatade As String = ""

        'Zero byte for the unused fields
        Dim zerobyte As Byte = 0
        Dim defev As Byte
        Dim servers As String
        Dim formname As String
        Dim languagename As String
        Dim pid As UInt32

        ' FileMode.Create truncates an existing file. Bytes written so far stay in it if a later
        ' step throws: after the first writes that is just the 4-byte PID and two zero bytes.
        Dim savefst As New FileStream(Form1.SaveFileDialog1.FileName, FileMode.Create)
        Dim savedat As New BinaryWriter(savefst)
        Dim Saveb As FileStream = Nothing
        Dim savefst2 As FileStream = Nothing
        ' The Finally after the battle part closes the files and removes temp.bin, also when a
        ' field fails to convert or the block comes out short.
        Try


        'PID
        pid = CType(Form1.TextBox1.Text, UInt32)
        ' BinaryWriter writes little-endian. The output begins with the PID at offset 0, two zero
        ' bytes at 4 and the checksum at 6. The checksum is written only after the data block has
        ' been summed.
        savedat.Write(pid)

        'Unused bytes
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        'Pokemon ID
        speciesid = idpkm()

        'Item ID
        Dim itemid1 As UInt16
        itemid1 = iditm()

        'OT trainer ID
        Dim otid1 As UInt16
        ' CType to UInt16 accepts 0–65535 only. Other or non-numeric text throws, which ends the
        ' save.
        otid1 = CType(Form1.TextBox14.Text, UInt16)

        'OT trainer SID
        Dim otsid1 As UInt16
        otsid1 = CType(Form1.TextBox13.Text, UInt16)

        'EXP
        Dim exp As UInt32
        exp = CType(Form1.TextBox16.Text, UInt32)

        'Friendship
        friendship = CType(Form1.TextBox18.Text, Byte)

        'Ability ID
        Dim ability1 As Byte
        ' idab's result is narrowed to a Byte, so a value above 255 throws here.
        ability1 = CType(idab(), Byte)

        'Markings, saved as none
        Dim markings As Byte = 0

        'Language
        Dim language1 As Byte
        languagename = Form1.ComboBox13.SelectedItem
        ' No code 6 is produced. An unknown label or no selection falls to Case Else and gets 2,
        ' the same code as "English".
        Select Case languagename
            Case "Japan"
                language1 = 1
            Case "English"
                language1 = 2
            Case "French"
                language1 = 3
            Case "Italian"
                language1 = 4
            Case "German"
                language1 = 5
            Case "Spanish"
                language1 = 7
            Case "Korean"
                language1 = 8
            Case Else
                language1 = 2
        End Select

        Dim hpev As Byte
        ' Each EV field is one byte, so its text must be 0–255. They are later written in the
        ' order hp, atk, def, spd, spatk, spdef, with speed (TextBox26) before the two special
        ' fields.
        hpev = CType(Form1.TextBox21.Text, Byte)

        atkev = CType(Form1.TextBox22.Text, Byte)

        defev = CType(Form1.TextBox23.Text, Byte)

        Dim spdev As Byte
        spdev = CType(Form1.TextBox26.Text, Byte)

        Dim spatkev As Byte
        spatkev = CType(Form1.TextBox24.Text, Byte)

        Dim spdefev As Byte
        spdefev = CType(Form1.TextBox25.Text, Byte)

        'Ribbons
        Dim ribbons1 As UInt16
        ' The two 16-bit ribbon words go right after the six zero bytes that close the first 32
        ' bytes of the block.
        ribbons1 = ribbonsinnoh1save()
        Dim ribbons2 As UInt16
        ribbons2 = ribbonsinnoh2save()

        'Moves
        Dim moveid1 As UInt16
        ' Whatever idmove returns is narrowed to UInt16. The four move words are written
        ' consecutively, moveid1 first.
        moveid1 = CType(idmove(Form1.ComboBox5.Text), UInt16)
        Dim moveid2 As UInt16
        moveid2 = CType(idmove(Form1.ComboBox6.Text), UInt16)
        Dim moveid3 As UInt16
        moveid3 = CType(idmove(Form1.ComboBox7.Text), UInt16)
        Dim moveid4 As UInt16
        moveid4 = CType(idmove(Form1.ComboBox8.Text), UInt16)

        'pp
        Dim pp1 As Byte
        Dim pp2 As Byte
        Dim pp3 As Byte
        Dim pp4 As Byte
        ' The PP boxes are read in descending box order: TextBox34 fills pp1 and TextBox31 fills
        ' pp4. The PP-up boxes below follow the same pattern.
        pp1 = CType(Form1.TextBox34.Text, Byte)
        pp2 = CType(Form1.TextBox33.Text, Byte)
        pp3 = CType(Form1.TextBox32.Text, Byte)
        pp4 = CType(Form1.TextBox31.Text, Byte)

        'ppups
        Dim ppups1 As Byte
        Dim ppups2 As Byte
        Dim ppups3 As Byte
        Dim ppups4 As Byte
        ppups1 = CType(Form1.TextBox38.Text, Byte)
        ppups2 = CType(Form1.TextBox37.Text, Byte)
        ppups3 = CType(Form1.TextBox36.Text, Byte)
        ppups4 = CType(Form1.TextBox35.Text, Byte)

        'iv hp
        hpiv = CType(Form1.TextBox44.Text, Integer)

        'iv attack
        atkiv = CType(Form1.TextBox43.Text, Integer)
        ' Each multiplier is a power of two that shifts the value into its own 5-bit field of
        ' ivword: hpiv bits 0–4, atkiv ×2^5 bits 5–9, defiv ×2^10 bits 10–14. Each value must be
        ' 0–31, or it spills into the next field.
        atkiv = atkiv * &H20

        'iv defense
        defiv = CType(Form1.TextBox42.Text, Integer)
        defiv = defiv * &H400

        'iv sp. attack
        spatkiv = CType(Form1.TextBox41.Text, Integer)
        ' ×2^20 puts spatkiv at bits 20–24.
        spatkiv = spatkiv * &H100000

        'iv sp. defense
        spdefiv = CType(Form1.TextBox40.Text, Integer)
        ' ×2^25 puts spdefiv at bits 25–29, the last IV field below the two flag bits.
        spdefiv = spdefiv * &H2000000

        'iv speed
        spdiv = CType(Form1.TextBox39.Text, Integer)
        ' ×2^15 places spdiv at bits 15–19, between defiv and spatkiv. The field order inside the
        ' word therefore differs from the order the boxes are read.
        spdiv = spdiv * &H8000

        'flag bit 30
        Dim eggbyte As Byte
        ' In VB, CType(True, Byte) gives 255 and False gives 0. That is why 0xFF is mapped to 1;
        ' the ToString round trip leaves the number unchanged.
        eggbyte = CType(Form1.CheckBox1.Checked, Byte)
        eggbit = CType(eggbyte.ToString, Integer)
        If eggbit = &HFF Then
            eggbit = 1
        End If

        'flag bit 31
        Dim nicknamedbyte As Byte
        nicknamedbyte = CType(Form1.CheckBox2.Checked, Byte)
        ' Long is needed because 1 × &H80000000L = 2147483648 exceeds Integer.MaxValue. The L
        ' suffix keeps the literal positive.
        Dim nicknamedbit As Long
        nicknamedbit = CType(nicknamedbyte.ToString, Long)
        If nicknamedbit = &HFF Then
            nicknamedbit = 1
        End If
        'Shift values 
        eggbit = eggbit * &H40000000
        ' eggbit lands on bit 30 (0x40000000, still within Integer) and nicknamedbit on bit 31.
        nicknamedbit = nicknamedbit * &H80000000L
        'Package 1
        Dim ivword As UInt32
        ' The sum is computed as Long and then narrowed to UInt32. For example, all six IVs at 31
        ' give 0x3FFFFFFF; adding the nicknamed bit makes 0xBFFFFFFF = 3221225471. The total stays
        ' within UInt32 while every IV is 0–31.
        ivword = nicknamedbit + eggbit + spdefiv + spatkiv + spdiv + defiv + atkiv + hpiv

        'fateful encounter, female and genderless flags
        Dim fatefulbyte As Byte
        fatefulbyte = CType(Form1.CheckBox3.Checked, Byte)
        Dim fateful As Integer
        fateful = fatefulbyte.ToString
        ' Same 255-to-1 mapping as the other flags, tested with > 1 rather than = &HFF. Both give
        ' 1 for a checked box.
        If fateful > 1 Then
            fateful = 1
        End If

        Dim femalebyte As Byte
        femalebyte = CType(Form1.RadioButton2.Checked, Byte)
        Dim female As Integer
        female = femalebyte.ToString
        If female = &HFF Then
            female = 1
        End If

        Dim genderlessbyte As Byte
        genderlessbyte = CType(Form1.RadioButton3.Checked, Byte)
        Dim genderless As Integer
        genderless = genderlessbyte.ToString
        If genderless = &HFF Then
            genderless = 1
        End If

        'Shift values 
        female = female * &H2
        ' These make up the low three bits of flagsbyte: bit 0 fateful, bit 1 female, bit 2
        ' genderless.
        genderless = genderless * &H4

        'form index times 8
        Dim formbits As Integer
        formname = Form1.ComboBox14.SelectedItem
        ' formbits is the form index times 8, which fills bits 3–7 of flagsbyte. For example,
        ' "Unown C" is index 2, giving 0x10, and "Unown ?" is index 27, giving 0xD8. Unlisted
        ' labels and no selection give 0.
        Select Case formname
            Case "None", "Unown A", "Kyurem Normal", "Shaymin Land", "Giratina Altered", "Shellos/Gastrodon West", "Deoxys Normal", "Burmy/Wormadam Plant", "Rotom Normal"
                formbits = &H0
            Case "Unown B", "White Kyurem", "Shaymin Sky", "Giratina Origin", "Shellos/Gastrodon East", "Deoxys Attack", "Burmy/Wormadam Sandy", "Rotom Heat"
                formbits = &H8
            Case "Unown C", "Black Kyurem", "Deoxys Defense", "Burmy/Wormadam Thrash", "Rotom Wash"
                formbits = &H10
            Case "Unown D", "Deoxys Speed", "Rotom Frost"
                formbits = &H18
            Case "Unown E", "Rotom Fan"
                formbits = &H20
            Case "Unown F", "Rotom Mow"
                formbits = &H28
            Case "Unown G"
                formbits = &H30
            Case "Unown H"
                formbits = &H38
            Case "Unown I"
                formbits = &H40
            Case "Unown J"
                formbits = &H48
            Case "Unown K"
                formbits = &H50
            Case "Unown L"
                formbits = &H58
            Case "Unown M"
                formbits = &H60
            Case "Unown N"
                formbits = &H68
            Case "Unown O"
                formbits = &H70
            Case "Unown P"
                formbits = &H78
            Case "Unown Q"
                formbits = &H80
            Case "Unown R"
                formbits = &H88
            Case "Unown S"
                formbits = &H90
            Case "Unown T"
                formbits = &H98
            Case "Unown U"
                formbits = &HA0
            Case "Unown V"
                formbits = &HA8
            Case "Unown W"
                formbits = &HB0
            Case "Unown X"
                formbits = &HB8
            Case "Unown Y"
                formbits = &HC0
            Case "Unown Z"
                formbits = &HC8
            Case "Unown !"
                formbits = &HD0
            Case "Unown ?"
                formbits = &HD8
            Case Else
                formbits = 0
        End Select

        'form and flags byte
        Dim flagsbyte As Byte
        ' Example: "Rotom Wash" (0x10) with female and fateful set gives 0x10 + 2 + 1 = 0x13. The
        ' largest possible value is 0xD8 + 7 = 0xDF, so the Byte conversion cannot overflow.
        flagsbyte = CType(genderless + female + fateful + formbits, Byte)

        Dim nature As Byte
        Dim nature1 As String = Form1.ComboBox10.Text
        ' The codes 0–24 follow list order. There is no Case Else, so unmatched text leaves nature
        ' at its default 0, the same as "Hardy".
        Select Case nature1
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
        End Select

        'flag byte after nature
        Dim dwability As Byte
        ' CType gives 255 for a checked box, which is mapped to 1. The byte is written right after
        ' nature.
        dwability = CType(Form1.CheckBox5.Checked, Byte)
        If dwability = &HFF Then
            dwability = 1
        End If

        'Version
        Dim version As Byte
        savedatade = Form1.ComboBox9.Text

        ' savedatade is reused here as a scratch string. There is no Case Else, so an unlisted
        ' label leaves version at 0.
        Select Case savedatade
            Case "Sapphire"
                version = 1
            Case "Ruby"
                version = 2
            Case "Emerald"
                version = 3
            Case "Fire Red"
                version = 4
            Case "Leaf Green"
                version = 5
            Case "Heart Gold"
                version = 7
            Case "Soul Silver"
                version = 8
            Case "Diamond"
                version = 10
            Case "Pearl"
                version = 11
            Case "Platinum"
                version = 12
            Case "Colosseum/XD"
                version = 15
            Case "White"
                version = 20
            Case "Black"
                version = 21
            Case "White 2"
                version = 22
            Case "Black 2"
                version = 23
        End Select

        'first date
        Dim datea1 As Byte
        Dim datea2 As Byte
        Dim datea3 As Byte
        servers = Form1.TextBox47.Text
        savedata = ""
        ' Empty text writes three zero bytes. Otherwise slashes are dropped and the digits are
        ' read in pairs. For example, "12/05/09" becomes "120509", giving datea1 = 12, datea2 = 5
        ' and datea3 = 9. Fewer than six characters makes First throw on the emptied string;
        ' characters after the sixth are ignored.
        If servers = "" Then
            datea1 = 0
            datea2 = 0
            datea3 = 0
        Else
            servers = servers.Replace("/", "")
            savedata = servers.First
            servers = servers.Remove(0, 1)
            savedata += servers.First
            servers = servers.Remove(0, 1)
            datea1 = CType(savedata, Byte)

            savedata = servers.First
            servers = servers.Remove(0, 1)
            savedata += servers.First
            servers = servers.Remove(0, 1)
            datea2 = CType(savedata, Byte)

            savedata = servers.First
            servers = servers.Remove(0, 1)
            savedata += servers.First
            servers = servers.Remove(0, 1)
            datea3 = CType(savedata, Byte)

        End If

        'second date
        Dim dateb1 As Byte
        Dim dateb2 As Byte
        Dim dateb3 As Byte
        savedata = ""
        ' The second date has no empty-text branch, so TextBox48 must hold at least six digits
        ' once its slashes are removed, or First throws and the save stops.
        savedatade = Form1.TextBox48.Text
        savedatade = savedatade.Replace("/", "")

        savedata = savedatade.First
        savedatade = savedatade.Remove(0, 1)
        savedata += savedatade.First
        savedatade = savedatade.Remove(0, 1)
        dateb1 = CType(savedata, Byte)

        savedata = savedatade.First
        savedatade = savedatade.Remove(0, 1)
        savedata += savedatade.First
        savedatade = savedatade.Remove(0, 1)
        dateb2 = CType(savedata, Byte)

        savedata = savedatade.First
        savedatade = savedatade.Remove(0, 1)
        savedata += savedatade.First
        savedatade = savedatade.Remove(0, 1)
        dateb3 = CType(savedata, Byte)

        'Where originally caught
        Dim locationcaught As UInt16
        ' An empty selection gives 0. This value also decides, further down, which of the two
        ' location words comes first in the output file.
        If Form1.ComboBox2.SelectedItem = "" Then
            locationcaught = 0
        Else
            locationcaught = CType(idloc(Form1.ComboBox2.Text), UInt16)
        End If

        'location met
        Dim locationmet2 As UInt16
        locationmet2 = CType(idloc(Form1.ComboBox1.Text), UInt16)

        'pokerus
        Dim pokerus As Byte
        Dim pokerustext As String = Form1.ComboBox19.SelectedItem
        Select Case pokerustext
            Case "None"
                ' False converts to Byte as 0, so "None" writes 0. Any label other than "None" or
                ' "Cured" writes 0x3F.
                pokerus = False
            Case "Cured"
                pokerus = &H60
            Case Else
                pokerus = &H3F
        End Select

        'Ball caught in
        Dim ballcaughtin As Byte
        savedata = Form1.ComboBox15.SelectedItem
        ' The last three friend/moon/sport codes run 22, 23, 24 in reverse of their case order. An
        ' unlisted label gets 4, the same code as "Poké Ball".
        Select Case savedata
            Case "Master Ball"
                ballcaughtin = 1
            Case "Ultra Ball"
                ballcaughtin = 2
            Case "Great Ball"
                ballcaughtin = 3
            Case "Poké Ball"
                ballcaughtin = 4
            Case "Safari Ball"
                ballcaughtin = 5
            Case "Net Ball"
                ballcaughtin = 6
            Case "Dive Ball"
                ballcaughtin = 7
            Case "Nest Ball"
                ballcaughtin = 8
            Case "Repeat Ball"
                ballcaughtin = 9
            Case "Timer Ball"
                ballcaughtin = 10
            Case "Luxury Ball"
                ballcaughtin = 11
            Case "Premier Ball"
                ballcaughtin = 12
            Case "Dusk Ball"
                ballcaughtin = 13
            Case "Heal Ball"
                ballcaughtin = 14
            Case "Quick Ball"
                ballcaughtin = 15
            Case "Cherish Ball"
                ballcaughtin = 16
            Case "Fast Ball"
                ballcaughtin = 17
            Case "Level Ball"
                ballcaughtin = 18
            Case "Lure Ball"
                ballcaughtin = 19
            Case "Heavy Ball"
                ballcaughtin = 20
            Case "Love Ball"
                ballcaughtin = 21
            Case "Sport Ball"
                ballcaughtin = 24
            Case "Moon Ball"
                ballcaughtin = 23
            Case "Friend Ball"
                ballcaughtin = 22
            Case "Dream Ball"
                ballcaughtin = 25
            Case Else
                ballcaughtin = 4
        End Select

        'level met
        savedatade = Form1.TextBox50.Text
        metlevel = CType(savedatade, Integer)

        'OT gender
        Dim otgenderbyte As Byte
        otgenderbyte = CType(Form1.RadioButton5.Checked, Byte)
        If otgenderbyte = &HFF Then
            otgenderbyte = 1
        End If
        Dim otgender As Integer
        otgender = otgenderbyte
        otgender = otgender * &H80

        Dim metlevelbyte As Byte
        ' OT gender goes in bit 7 and the met level in bits 0–6. For example, met level 5 with
        ' RadioButton5 checked gives 0x80 + 5 = 0x85. A level above 127 runs into the gender bit,
        ' and a total above 255 throws.
        metlevelbyte = CType(otgender + metlevel, Byte)

        'encounter type 
        Dim encountertype As Byte
        savedata = Form1.ComboBox11.SelectedItem
        ' Two labels share code 0. There is no Case Else, so an unmatched selection also leaves 0.
        Select Case savedata
            Case "Black(2)/White(2) Pokémon"
                encountertype = 0
            Case "Egg/Pal Park/Event/Shaymin/Honey Tree"
                encountertype = 0
            Case "Tall grass/Darkrai"
                encountertype = 2
            Case "Dialga/Palkia"
                encountertype = 4
            Case "Cave/Giratina"
                encountertype = 5
            Case "Water"
                encountertype = 7
            Case "Building"
                encountertype = 9
            Case "Safari Zone"
                encountertype = 10
            Case "Starter/Fossil"
                encountertype = 12
            Case "Distortion World"
                encountertype = 23
            Case "Starter/Fossil/Bebe's Eevee (Platinum)"
                encountertype = 24
        End Select

        'moving to new file


        Saveb = New FileStream("temp.bin", FileMode.Create)
        ' temp.bin is opened relative to the current directory, and FileMode.Create replaces any
        ' leftover copy. A scratch copy is needed because the checksum goes before the data in the
        ' output, so the data must be summed first.
        Dim savedata2 As New BinaryWriter(Saveb)


        'data block
        savedata2.Write(speciesid)
        ' First 32 bytes of the block: species, item, OT ID and SID words, the 4-byte exp, four
        ' single bytes, six EV bytes and six zero bytes.
        savedata2.Write(itemid1)
        savedata2.Write(otid1)
        savedata2.Write(otsid1)
        savedata2.Write(exp)
        savedata2.Write(friendship)
        savedata2.Write(ability1)
        savedata2.Write(markings)
        savedata2.Write(language1)
        savedata2.Write(hpev)
        savedata2.Write(atkev)
        savedata2.Write(defev)
        savedata2.Write(spdev)
        savedata2.Write(spatkev)
        savedata2.Write(spdefev)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)

        ' Second 32 bytes: two ribbon words, four move words, eight PP/PP-up bytes, the 4-byte
        ' ivword, four zeros, flagsbyte, nature, dwability and five zeros.
        savedata2.Write(ribbons1)
        savedata2.Write(ribbons2)
        savedata2.Write(moveid1)
        savedata2.Write(moveid2)
        savedata2.Write(moveid3)
        savedata2.Write(moveid4)

        savedata2.Write(pp1)
        savedata2.Write(pp2)
        savedata2.Write(pp3)
        savedata2.Write(pp4)
        savedata2.Write(ppups1)
        savedata2.Write(ppups2)
        savedata2.Write(ppups3)
        savedata2.Write(ppups4)

        savedata2.Write(ivword)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(flagsbyte)
        savedata2.Write(nature)
        savedata2.Write(dwability)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)

        savedatade = Form1.TextBox2.Text

        ' The nickname is written as 16-bit code units, so its length in characters sets the size
        ' of this part of the block.
        temp = 0
        length = savedatade.Length
        savedata = ""
        Dim savedatade2 As String = ""
        Dim nickchar As UInt16

        ' A plain character is written as its AscW code unit. A backslash starts an escape: the
        ' text up to the next backslash or the end of the string is parsed as hex and written as
        ' one word. For example, "Ab\FFFF" writes 0x0041, 0x0062 and 0xFFFF. An escape swallows
        ' any plain letters after it, up to the next backslash, and values above 0xFFFF make
        ' Convert.ToUInt16 throw.
        While temp < length
            If savedatade.First = "\" Then
                savedatade2 = savedatade.Split("\")(1)
                nickchar = Convert.ToUInt16(CDec("&H" + savedatade2))
                savedata2.Write(nickchar)
                ' temp counts the characters consumed from the original text (the backslash plus
                ' the hex digits), so the loop ends once the whole string has been used.
                temp += savedatade2.Length + 1
                savedatade = savedatade.Remove(0, savedatade2.Length + 1)
            Else
                nickchar = AscW(savedatade.First)
                savedata2.Write(nickchar)
                temp += 1
                savedatade = savedatade.Remove(0, 1)
            End If
        End While

        ' A fixed 10 bytes sit between the two names: a zero, version, then eight zeros.
        savedata2.Write(zerobyte)
        savedata2.Write(version)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)

        savedatade = Form1.TextBox17.Text
        savedata = ""
        savedatade2 = ""
        temp = 0
        Dim savechar1 As UInt16

        length = savedatade.Length
        ' Same escape handling as the nickname loop, applied to the OT name from TextBox17.
        While temp < length
            If savedatade.First = "\" Then
                savedatade2 = savedatade.Split("\")(1)
                savechar1 = Convert.ToUInt16(CDec("&H" + savedatade2))
                savedata2.Write(savechar1)
                temp += savedatade2.Length + 1
                savedatade = savedatade.Remove(0, savedatade2.Length + 1)
            Else
                savechar1 = AscW(savedatade.First)
                savedata2.Write(savechar1)
                temp += 1
                savedatade = savedatade.Remove(0, 1)
            End If
        End While

        ' The dates are written in reverse of the order they were parsed, so "12/05/09" is stored
        ' as the bytes 9, 5, 12.
        savedata2.Write(datea3)
        savedata2.Write(datea2)
        savedata2.Write(datea1)
        savedata2.Write(dateb3)
        savedata2.Write(dateb2)
        savedata2.Write(dateb1)

        ' In the scratch copy, the caught location always comes before the met location. The
        ' output swaps them when locationcaught is nonzero. The checksum is unaffected because
        ' both words stay word-aligned and the sum does not depend on word order.
        savedata2.Write(locationcaught)
        savedata2.Write(locationmet2)
        savedata2.Write(pokerus)
        savedata2.Write(ballcaughtin)
        savedata2.Write(metlevelbyte)
        savedata2.Write(encountertype)
        savedata2.Write(zerobyte)
        savedata2.Write(zerobyte)

        ' Closing flushes the buffered bytes to disk and releases the file, so it can be reopened
        ' for reading below.
        Saveb.Dispose()
        savedata2.Dispose()
        temp = 0
        'checksum calculation
        sum = 0
        savefst2 = New FileStream("temp.bin", FileMode.Open)
        Dim savedat2 As New BinaryReader(savefst2)

        ' Exactly 64 words (128 bytes) are summed. A block shorter than that makes ReadUInt16
        ' throw EndOfStreamException, and bytes past 128 are not included in the checksum.
        ' ReadUInt16 reads little-endian, matching how the words were written.
        While temp < 64
            word = savedat2.ReadUInt16
            ' At most 64 × 65535 = 4,194,240, which fits easily in an Integer.
            sum = word + sum
            temp += 1
        End While


        savefst2.Dispose()
        savedat2.Dispose()
        My.Computer.FileSystem.DeleteFile("temp.bin")

        'Finish file
        temp = 0

        ' Only the low 16 bits are kept. For example, a sum of 0x1A2B3 gives 0xA2B3. TextBox8
        ' shows this value in decimal.
        checksum = CType(sum And &HFFFF, UInt16)
        Form1.TextBox8.Text = CType(checksum, UInt32)
        savedat.Write(checksum) 'checksum
        ' From here the block is rewritten to the output exactly as it was to temp.bin. Any change
        ' to one sequence must be made to the other, or the stored checksum will no longer match.
        savedat.Write(speciesid)
        savedat.Write(itemid1)
        savedat.Write(otid1)
        savedat.Write(otsid1)
        savedat.Write(exp)
        savedat.Write(friendship)
        savedat.Write(ability1)
        savedat.Write(markings)
        savedat.Write(language1)
        savedat.Write(hpev)
        savedat.Write(atkev)
        savedat.Write(defev)
        savedat.Write(spdev)
        savedat.Write(spatkev)
        savedat.Write(spdefev)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        savedat.Write(ribbons1)
        savedat.Write(ribbons2)
        savedat.Write(moveid1)
        savedat.Write(moveid2)
        savedat.Write(moveid3)
        savedat.Write(moveid4)

        savedat.Write(pp1)
        savedat.Write(pp2)
        savedat.Write(pp3)
        savedat.Write(pp4)
        savedat.Write(ppups1)
        savedat.Write(ppups2)
        savedat.Write(ppups3)
        savedat.Write(ppups4)

        savedat.Write(ivword)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(flagsbyte)
        savedat.Write(nature)
        savedat.Write(dwability)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        savedatade = ""
        savedata = ""
        temp = 0
        savedatade = ""
        ' Both names are read again from their boxes because the earlier loops consumed their
        ' copies one character at a time.
        savedatade = Form1.TextBox2.Text
        savedata = Form1.TextBox17.Text


        length = savedatade.Length
        While temp < length
            If savedatade.First = "\" Then
                savedatade2 = savedatade.Split("\")(1)
                nickchar = Convert.ToUInt16(CDec("&H" + savedatade2))
                savedat.Write(nickchar)
                temp += savedatade2.Length + 1
                savedatade = savedatade.Remove(0, savedatade2.Length + 1)
            Else
                nickchar = AscW(savedatade.First)
                savedat.Write(nickchar)
                temp += 1
                savedatade = savedatade.Remove(0, 1)
            End If
        End While

        savedat.Write(zerobyte)
        savedat.Write(version)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        temp = 0
        savedatade2 = ""
        savedatade = ""
        length = savedata.Length
        While temp < length
            If savedata.First = "\" Then
                savedatade2 = savedata.Split("\")(1)
                savechar1 = Convert.ToUInt16(CDec("&H" + savedatade2))
                savedat.Write(savechar1)
                temp += savedatade2.Length + 1
                savedata = savedata.Remove(0, savedatade2.Length + 1)
            Else
                savechar1 = AscW(savedata.First)
                savedat.Write(savechar1)
                temp += 1
                savedata = savedata.Remove(0, 1)
            End If
        End While

        savedat.Write(datea3)
        savedat.Write(datea2)
        savedat.Write(datea1)
        savedat.Write(dateb3)
        savedat.Write(dateb2)
        savedat.Write(dateb1)


        ' When locationcaught is 0, the zero word comes first, as in the scratch copy. Otherwise
        ' the met location is written first and the caught location second.
        If locationcaught = 0 Then
            savedat.Write(locationcaught)
            savedat.Write(locationmet2)
        Else
            savedat.Write(locationmet2)
            savedat.Write(locationcaught)
        End If
        savedat.Write(pokerus)
        savedat.Write(ballcaughtin)
        savedat.Write(metlevelbyte)
        savedat.Write(encountertype)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        'checking filter
        If Form1.SaveFileDialog1.FilterIndex = 2 Then
            savedat.Dispose()
            savefst.Dispose()

            Exit Sub
        End If

        ' An empty status selection also ends the record without the battle section, and likewise
        ' skips the title update.
        If Form1.ComboBox18.SelectedItem = "" Then
            savedat.Dispose()
            savefst.Dispose()

            Exit Sub
        End If
        'writing status condition.
        savedatade = ""
        Dim conditionpoisoned As Integer = 0
        Dim conditionburned As Integer = 0
        Dim conditionfrozen As Integer = 0
        Dim conditionasleep As Integer = 0
        Dim conditionparalyzed As Integer = 0
        Dim conditionbadlypoisoned As Integer = 0
        Dim condition As Byte

        savedatade = Form1.ComboBox18.SelectedItem
        ' Each named condition sets one bit: badly poisoned 0x80, paralyzed 0x40, frozen 0x20,
        ' burned 0x10, poisoned 0x08. Only one branch runs, so at most one variable is nonzero.
        Select Case savedatade
            Case "Badly Poisoned"
                conditionbadlypoisoned = &H80

            Case "Paralyzed"
                conditionparalyzed = &H40

            Case "Frozen"
                conditionfrozen = &H20

            Case "Burned"
                conditionburned = &H10

            Case "Poisoned"
                conditionpoisoned = &H8
            Case "None"
                conditionbadlypoisoned = 0
                conditionparalyzed = 0
                conditionfrozen = 0
                conditionasleep = 0
                conditionpoisoned = 0
                conditionburned = 0
            Case Else
                ' Any other label is treated as a sleep entry. Its first seven characters are
                ' removed and the next single character is parsed as a number, so a label of seven
                ' characters followed by "3" gives 3. Only one digit is read, and a non-digit
                ' throws.
                savedatade = savedatade.Remove(0, 7)
                savedatade = savedatade.First
                conditionasleep = CType(savedatade, Integer)
        End Select

        ' Because only one term is nonzero, the sum is that term alone; for example, "Burned"
        ' gives 0x10.
        condition = conditionbadlypoisoned + conditionparalyzed + conditionfrozen + conditionburned + conditionpoisoned + conditionasleep
        savedat.Write(condition)

        ' Three zero bytes follow the condition byte, then the level byte and one more zero.
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)
        savedat.Write(zerobyte)

        'level
        Dim level As Byte
        level = CType(Form1.TextBox4.Text, Byte)
        savedat.Write(level)
        savedat.Write(zerobyte)
        temp = 0

        'main stats
        Dim currenthp As UInt16
        Dim maxhp As UInt16
        currenthp = CType(Form1.TextBox15.Text, UInt16)
        maxhp = CType(Form1.TextBox11.Text, UInt16)

        ' The seven stats are written as little-endian words in this order: current HP, max HP,
        ' attack, defense, speed, sp. attack, sp. defense. Each box must hold 0–65535.
        savedat.Write(currenthp)
        savedat.Write(maxhp)
        Dim atkstat = CType(Form1.TextBox12.Text, UInt16)
        savedat.Write(atkstat)
        Dim defstat As UInt16
        defstat = CType(Form1.TextBox10.Text, UInt16)
        savedat.Write(defstat)
        Dim spdstat As UInt16
        spdstat = CType(Form1.TextBox5.Text, UInt16)
        savedat.Write(spdstat)
        Dim spatkstat As UInt16
        spatkstat = CType(Form1.TextBox7.Text, UInt16)
        savedat.Write(spatkstat)
        Dim spdefstat As UInt16
        spdefstat = CType(Form1.TextBox6.Text, UInt16)
        savedat.Write(spdefstat)
        temp = 0

        ' 64 trailing zero bytes make the battle section 4 + 2 + 14 + 64 = 84 bytes, for 220 bytes
        ' in all with a 128-byte block.
        While temp < 64
            savedat.Write(zerobyte)
            temp += 1
        End While
        Finally
            ' Runs after the normal path, after either Exit Sub, and after an exception. On the
            ' normal path, Saveb and savefst2 are already closed and temp.bin is already deleted,
            ' so these steps have no further effect.
            savefst.Dispose()
            savedat.Dispose()
            If Saveb IsNot Nothing Then Saveb.Dispose()
            If savefst2 IsNot Nothing Then savefst2.Dispose()
            If File.Exists("temp.bin") Then File.Delete("temp.bin")
        End Try

        Dim Version2 As String
        Dim Version3() As String
        ' ProductVersion is split on dots; it must have at least four parts, or the indexing below
        ' throws.
        Version2 = Application.ProductVersion
        Version3 = Version2.Split(".")
        If Version3(2) = "0" Then
            Version3(2) = ""
        Else
            Version3(2) = "." + Version3(2)
        End If
        If Version3(3) = "0" Then
            Version3(3) = ""
        Else
            Version3(3) = "." + Version3(3)
        End If
        Version2 = Version3(0) + "." + Version3(1) + Version3(2) + Version3(3)
        Dim Version4 As String = "Pokemon Data Checker BW2 v" + Version2
        ' The title shows the program name with that version, followed by the saved file's full
        ' path. This runs only when the battle section was written.
        Form1.Text = Version4 + " - " + Form1.SaveFileDialog1.FileName

    End Sub

End Module
