Imports System.IO
Public Class Pkmprivateupload
    Dim desc As String = ""
    Private WithEvents webclient1 As New Net.WebClient
    Private WithEvents webclient2 As New Net.WebClient
    Public de As String = ""
    Dim wc As String = ""
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim open As DialogResult = OpenFileDialog1.ShowDialog

        If open = Windows.Forms.DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
            desc = ""
            If OpenFileDialog1.FilterIndex = 1 Then
                Button2.Enabled = False
                BackgroundWorker1.RunWorkerAsync(TextBox2.Text)
                wc = ""
            Else
                wc = "[WC]"
            End If

        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim pkmstatus, userdatae, sidh, iv, hpiv, atkiv, defiv, spdiv, spaiv, spdeiv, hpev, atkev, defev, spdev, spaev, spdeev, id, language, exp, ability, abilityg, iterations3, item1, unknown2, pokerus, pkrustatus, ball, form, hiddenability, hiddenabilityflag, loccurrent, loc, oo As String
        Dim specie, itemg, sex, natureg, nalpha, asleep, burnedp, poisonp, frozenp, paralizedp, severelyp As String
        Dim ribbon1, ribbon2, move1, move2, move3, move4, movecode1, movecode2, movecode3, movecode4 As String
        Dim PP1c, PP2c, PP3c, PP4c, PPu1c, PPu2c, PPu3c, PPu4c As String
        Dim flag50, fateful, nickname, otpkm, chinga, char2, stringvar, stringvar2 As String
        Dim eggyear, eggmonth, eggday, eggdate, bdayearpkm, bdaymonpkm, bdaydaypkm, cortinilla, hot, stugnitsky, sexgsd, encp As String
        Dim levelmet, egglocation As Integer
        Dim isegg, ishiddenab, female, genderless, proof, lookingatname, lookingatot As Boolean
        Dim max As Integer
        Dim charvar As String = ""
        Dim nicklanguage As String = ""
        Dim badgech As String = ""
        Dim chinga2 As String = ""
        Dim levelmetsv As String = ""
        Dim State As String = ""
        Dim levelm As String = ""
        Dim stat1 As String = ""
        Dim stathp As String = ""
        Dim stat2c As String = ""
        Dim stat3c As String = ""
        Dim spdc As String = ""
        Dim spac As String = ""
        Dim spdec As String = ""
        Dim mm As String = ""
        Dim wpkm As New FileStream(e.Argument, FileMode.Open)
        Dim dr As New BinaryReader(wpkm)
        Dim checkpokemonstatus As String
        checkpokemonstatus = wpkm.Length
        If checkpokemonstatus = "136" Or checkpokemonstatus = "220" Then
            'begin by blocks/offset
            ''----------------- Block A --------------------
            '0x00 is pkm
            pkmstatus = dr.ReadUInt32 '4 Bytes

            '0x04 is crc
            dr.ReadUInt16() '2 bytes

            '0x06 is unknown
            unknown2 = dr.ReadUInt16 '2 bytes

            '0x08 species
            specie = dr.ReadUInt16 '2 Bytes
            id = specie
            id = Pokemonid.pkmid(id)

            '0x0A item
            item1 = dr.ReadUInt16 '2 bytes
            itemg = item1
            itemg = Itemsid.itemidcard(itemg)

            '0x0c OT ID
            sidh = dr.ReadUInt16 '2 bytes
            userdatae = dr.ReadUInt16 '2 bytes

            '0x10 exp
            exp = dr.ReadUInt32

            '0X14 ability
            ability = dr.ReadByte
            abilityg = dr.ReadByte
            abilityg = abilityid.abid(abilityg)
            '0X16 markings
            iterations3 = dr.ReadByte

            '0X17 origninal language
            language = dr.ReadByte
            Select Case language
                Case 1
                    oo = "Japan"
                Case 2
                    oo = "English"
                Case 3
                    oo = "French"
                Case 4
                    oo = "Italian"
                Case 5
                    oo = "German"
                Case 7
                    oo = "Spanish"
                Case 8
                    oo = "Korean"
                Case Else
                    oo = "Data problem"
            End Select

            'EV 
            hpev = dr.ReadByte
            atkev = dr.ReadByte
            defev = dr.ReadByte
            spdev = dr.ReadByte
            spaev = dr.ReadByte
            spdeev = dr.ReadByte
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
            movecode1 = move1
            movecode1 = moveid.b(movecode1)
            movecode2 = move2
            movecode2 = moveid.b(movecode2)
            movecode3 = move3
            movecode3 = moveid.b(movecode3)
            movecode4 = move4
            movecode4 = moveid.b(movecode4)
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
            hpiv = (iv >> 0) And &H1F
            atkiv = (iv >> 5) And &H1F
            defiv = (iv >> 10) And &H1F
            spdiv = (iv >> 15) And &H1F
            spaiv = (iv >> 20) And &H1F
            spdeiv = (iv >> 25) And &H1F
            isegg = (iv >> 30) And 1
            ishiddenab = (iv >> 31) And 1

            dr.ReadUInt16() 'Flags
            dr.ReadUInt16() 'Flags

            'fateful encounter, gender and form
            flag50 = dr.ReadByte
            fateful = (flag50 >> 0) And 1
            female = (flag50 >> 1) And 1
            genderless = (flag50 >> 2) And 1
            form = (flag50 << 0) And 255
            form = form - fateful + female * 2 + genderless * 4
            Select Case form
                Case 0
                    If id = "Unown" Then
                        form = "Unown A"
                    End If
                    If id = "Tornadus" Then
                        form = "Tornadus Incarnate"
                    End If
                    If id = "Thundurus" Then
                        form = "Thundurus Incarnate"
                    End If
                    If id = "Landorus" Then
                        form = "Landorus Incarnate"
                    End If
                    If id = "Keldeo" Then
                        form = "Keldeo Usual"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If id = "Shaymin" Then
                        form = "Shaymin Land"
                    End If
                    If id = "Giratina" Then
                        form = "Giratina Altered"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If id = "Gastrodon" Or id = "Shellos" Then
                        form = "Shellos/Gastrodon West"
                    End If
                    If id = "Deoxys" Then
                        form = "Deoxys Normal"
                    End If
                    If id = "Burmy" Or id = "Wormadam" Then
                        form = "Burmy/Wormadam Plant"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Normal"
                    End If
                    If id = "Kyurem" Then
                        form = "Kyurem Normal"
                    End If
                Case 8
                    If id = "Kyurem" Then
                        form = "White Kyurem"
                    End If
                    If id = "Keldeo" Then
                        form = "Keldeo Resolution"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If id = "Tornadus" Then
                        form = "Tornadus Therian"
                    End If
                    If id = "Thundurus" Then
                        form = "Thundurus Therian"
                    End If
                    If id = "Landorus" Then
                        form = "Landorus Therian"
                    End If
                    If id = "Unown" Then
                        form = "Unown B"
                    End If
                    If id = "Shaymin" Then
                        form = "Shaymin Sky"
                    End If
                    If id = "Giratina" Then
                        form = "Giratina Origin"
                        Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    End If
                    If id = "Gastrodon" Or id = "Shellos" Then
                        form = "Shellos/Gastrodon East"
                    End If
                    If id = "Deoxys" Then
                        form = "Deoxys Attack"
                    End If
                    If id = "Burmy" Or id = "Wormadam" Then
                        form = "Burmy/Wormadam Sandy"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Heat"
                    End If
                Case 16
                    If id = "Kyurem" Then
                        form = "Black Kyurem"
                    End If
                    If id = "Unown" Then
                        form = "Unown C"
                    End If
                    If id = "Deoxys" Then
                        form = "Deoxys Defense"
                    End If
                    If id = "Burmy" Or id = "Wormadam" Then
                        form = "Burmy/Wormadam Thrash"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Wash"
                    End If
                Case 24
                    If id = "Unown" Then
                        form = "Unown D"
                    End If
                    If id = "Deoxys" Then
                        form = "Deoxys Speed"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Frost"
                    End If
                Case 32
                    If id = "Unown" Then
                        form = "Unown E"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Fan"
                    End If
                Case 40
                    If id = "Unown" Then
                        form = "Unown F"
                    End If
                    If id = "Rotom" Then
                        form = "Rotom Mow"
                    End If
                Case 48
                    If id = "Unown" Then
                        form = "Unown G"
                    End If
                Case 56
                    If id = "Unown" Then
                        form = "Unown H"
                    End If
                Case 64
                    If id = "Unown" Then
                        form = "Unown I"
                    End If
                Case 72
                    If id = "Unown" Then
                        form = "Unown J"
                    End If
                Case 80
                    If id = "Unown" Then
                        form = "Unown K"
                    End If
                Case 88
                    If id = "Unown" Then
                        form = "Unown L"
                    End If
                Case 96
                    If id = "Unown" Then
                        form = "Unown M"
                    End If
                Case 104
                    If id = "Unown" Then
                        form = "Unown N"
                    End If
                Case 112
                    If id = "Unown" Then
                        form = "Unown O"
                    End If
                Case 120
                    If id = "Unown" Then
                        form = "Unown P"
                    End If
                Case 128
                    If id = "Unown" Then
                        form = "Unown Q"
                    End If
                Case 136
                    If id = "Unown" Then
                        form = "Unown R"
                    End If
                Case 144
                    If id = "Unown" Then
                        form = "Unown S"
                    End If
                Case 152
                    If id = "Unown" Then
                        form = "Unown T"
                    End If
                Case 160
                    If id = "Unown" Then
                        form = "Unown U"
                    End If
                Case 168
                    If id = "Unown" Then
                        form = "Unown V"
                    End If
                Case 176
                    If id = "Unown" Then
                        form = "Unown W"
                    End If
                Case 184
                    If id = "Unown" Then
                        form = "Unown X"
                    End If
                Case 192
                    If id = "Unown" Then
                        form = "Unown Y"
                    End If
                Case 200
                    If id = "Unown" Then
                        form = "Unown Z"
                    End If
                Case 208
                    If id = "Unown" Then
                        form = "Unown !"
                    End If
                Case 216
                    If id = "Unown" Then
                        form = "Unown ?"
                    End If
                Case Else
                    form = "None"
            End Select

            sex = ""
            If female = False And genderless = False Then
                sex = "Male"
            ElseIf genderless = True Then
                sex = "Genderless"
            Else
                sex = "Female"
            End If

            'nature
            natureg = dr.ReadByte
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

            hiddenabilityflag = dr.ReadByte
            dr.ReadByte()
            dr.ReadUInt16()
            dr.ReadUInt16()

            ''----------------------------------------------------------------

            max = 0
            char2 = ""
            stringvar = ""
            lookingatname = False
            While max < 11
                chinga = dr.ReadUInt16()
                max = max + 1
                If chinga = 65535 Then
                    char2 = "\FFFF"
                    chinga = ""
                    lookingatname = True
                Else
                    If chinga = 0 Then
                        char2 = "\0000"
                        chinga = ""
                    Else
                        If lookingatname = False Then
                            char2 = ""
                            chinga = ChrW(chinga)
                        Else
                            char2 = "\" + Hex(chinga)
                            chinga = ""
                        End If
                    End If
                End If
                charvar = charvar & chinga
                stringvar = stringvar & char2
            End While
            nickname = charvar & stringvar

            dr.ReadByte()
            nicklanguage = dr.ReadByte
            Select Case nicklanguage
                Case 1
                    mm = "Sapphire"
                Case 2
                    mm = "Ruby"
                Case 3
                    mm = "Emerald"
                Case 4
                    mm = "Fire Red"
                Case 5
                    mm = "Leaf Green"
                Case 7
                    mm = "Heart Gold"
                Case 8
                    mm = "Soul Silver"
                Case 10
                    mm = "Diamond"
                Case 11
                    mm = "Pearl"
                Case 12
                    mm = "Platinum"
                Case 15
                    mm = "Colosseum/XD"
                Case 20
                    mm = "White"
                Case 21
                    mm = "Black"
                Case 22
                    mm = "White 2"
                Case 23
                    mm = "Black 2"
            End Select

            dr.ReadUInt16()

            'unknown piece
            dr.ReadUInt16()


            dr.ReadUInt32()


            max = 0
            stringvar2 = ""
            lookingatot = False
            char2 = ""

            While max < 8


                max = max + 1


                chinga2 = dr.ReadUInt16()
                If chinga2 = 65535 Then
                    char2 = "\FFFF"
                    chinga2 = ""
                    lookingatot = True
                Else
                    If chinga2 = 0 Then
                        char2 = "\0000"
                        chinga2 = ""
                    Else
                        If lookingatot = False Then
                            char2 = ""
                            chinga2 = ChrW(chinga2)
                        Else
                            char2 = "\" + Hex(chinga2)
                            chinga2 = ""
                        End If
                    End If
                End If
                badgech = badgech & chinga2
                stringvar2 = stringvar2 & char2

            End While

            otpkm = badgech & stringvar2

            'egg date
            eggyear = dr.ReadByte()
            eggmonth = dr.ReadByte()
            eggday = dr.ReadByte()
            eggdate = ""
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
            bdayearpkm = dr.ReadByte()
            bdaymonpkm = dr.ReadByte()
            bdaydaypkm = dr.ReadByte()
            If bdaydaypkm < 10 Then
                bdaydaypkm = "0" & bdaydaypkm
            End If
            If bdaymonpkm < 10 Then
                bdaymonpkm = "0" & bdaymonpkm
            End If
            If bdayearpkm < 10 Then
                bdayearpkm = "0" & bdayearpkm
            End If
            cortinilla = bdaydaypkm & "/" & bdaymonpkm & "/" & bdayearpkm

            'metlocation
            levelmet = dr.ReadUInt16
            loc = ""
            If levelmet = 0 Then
                proof = True
            Else
                proof = False
                loc = locationid.locid(levelmet)

            End If

            loccurrent = ""
            egglocation = dr.ReadUInt16
            If proof Then
                loccurrent = locationid.locid(egglocation)
            Else
                loccurrent = locationid.locid(egglocation)
            End If


            pokerus = dr.ReadByte().ToString()
            pkrustatus = ""
            Select Case pokerus
                Case 0
                    pkrustatus = "None"
                Case 96
                    pkrustatus = "Cured"
                Case Else
                    pkrustatus = "Infected"
            End Select


            ball = dr.ReadByte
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

            hot = dr.ReadByte()
            levelmetsv = hot And &H7F
            stugnitsky = hot >> 7
            sexgsd = ""
            If stugnitsky = "1" Then
                sexgsd = "Female"
            Else
                sexgsd = "Male"
            End If

            encp = dr.ReadByte 'encp
            Select Case encp
                Case 0
                    If mm = "Black" Or mm = "White" Or mm = "Black 2" Or mm = "White 2" Then
                        encp = "Black(2)/White(2) Pokémon"
                    Else
                        encp = "Egg/Pal Park/Event/Shaymin/Honey Tree"
                    End If
                Case 2
                    encp = "Tall grass/Darkrai"
                Case 4
                    encp = "Dialga/Palkia"
                Case 5
                    encp = "Cave/Giratina"
                Case 7
                    encp = "Water"
                Case 9
                    encp = "Building"
                Case 10
                    encp = "Safari Zone"
                Case 12
                    encp = "Starter/Fossil"
                Case 23
                    encp = "Distortion World"
                Case 24
                    encp = "Starter/Fossil/Bebe's Eevee (Platinum)"
            End Select


            hiddenability = dr.ReadByte() 'hidden ability
            dr.ReadByte()

            If checkpokemonstatus < 220 Then
                Me.Invoke(Sub() Form1.ComboBox18.SelectedItem = "None")
            Else
                asleep = dr.ReadByte()
                nalpha = asleep >> 0 And &H7
                burnedp = asleep >> 3 And 1
                poisonp = asleep >> 4 And 1
                frozenp = asleep >> 5 And 1
                paralizedp = asleep >> 6 And 1
                severelyp = asleep >> 7 And 1
                If nalpha > 0 Then
                    State = "Asleep " & nalpha & " Turn(s)"
                Else
                    State = "None"
                End If
                If burnedp = 1 Then
                    State = "Poisoned"
                End If
                If poisonp = 1 Then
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
                dr.ReadByte()
                dr.ReadUInt16()

                levelm = dr.ReadByte 'level

                dr.ReadByte()
                stat1 = dr.ReadUInt16 'Current HP
                stathp = dr.ReadUInt16 'Max HP
                stat2c = dr.ReadUInt16 'Atk
                stat3c = dr.ReadUInt16 'def
                spdc = dr.ReadUInt16 'spd
                spac = dr.ReadUInt16 'spa
                spdec = dr.ReadUInt16 'spd def
            End If

            'End of Block A
            wpkm.Dispose()
            dr.Dispose()
            desc = id & Environment.NewLine & "Nickname: " & nickname & Environment.NewLine & "OT " & _
                otpkm & Environment.NewLine & "ID " & sidh & Environment.NewLine & "SID " & userdatae & Environment.NewLine & "Ability: " & abilityg & _
                Environment.NewLine & "Item: " & itemg & Environment.NewLine & "Nature: " & natureg & Environment.NewLine & "Gender: " & sex & Environment.NewLine
            If levelm <> "" Then
                desc = desc & "Level " & levelm & Environment.NewLine
            End If

            desc = desc & "IV " & hpiv & "/" & atkiv & "/" & defiv & "/" & spaiv & "/" & spdeiv & "/" & spdiv & Environment.NewLine & _
            "EV " & hpev & "/" & atkev & "/" & defev & "/" & spaev & "/" & spdeev & "/" & spdev & Environment.NewLine
            desc = desc & "Moveset" & Environment.NewLine & _
            movecode1 & Environment.NewLine & movecode2 & Environment.NewLine & movecode3 & Environment.NewLine & movecode4

        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim randomized As String
        Dim descbb As String = TextBox3.Text.Replace(",", "|").Replace(vbTab, " ")
        descbb = descbb.Replace(Environment.NewLine, ",") & "," & desc.Replace(Environment.NewLine, ",")
        Dim generator As Security.Cryptography.RandomNumberGenerator
        Dim shorttitle As String = TextBox5.Text.Replace(vbTab, " ")
        generator = Security.Cryptography.RandomNumberGenerator.Create()


        randomized = SecureNext(generator, 999999)
        Do While Privatepkm.codes.Contains(randomized)
            randomized = SecureNext(generator, 999999)
        Loop
        If TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox5.Text <> "" Then

            webclient1.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            Try
                webclient1.UploadFile("ftp://uploaduser@files.example/public_html/private/" & Privatepkm.user & " " & OpenFileDialog1.SafeFileName, TextBox2.Text)
            Catch ex As Exception
                MsgBox("Unable to connect to server", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End Try
            Dim link As String = wc & shorttitle & ChrW(9) & "ftp://uploaduser@files.example/public_html/private/" & Privatepkm.user & " " & OpenFileDialog1.SafeFileName & ChrW(9) & "Username: " & Privatepkm.user & "," & descbb & ",Code to let other people download this private pkm " & randomized & ChrW(9) & Privatepkm.user & ChrW(9) & randomized & " \n"
            Dim info As Net.WebRequest = Net.WebRequest.Create("http://files.example/private/pupload.php?w=" & Uri.EscapeDataString(link))
            info.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            info.GetResponse().Close()
            MsgBox("Upload complete, updating list", MsgBoxStyle.OkOnly, "Upload")


            webclient2.Credentials = New System.Net.NetworkCredential("uploaduser", Form1.ftpass)
            de = webclient2.DownloadString("ftp://uploaduser@files.example/public_html/private/privatepkm.txt")

            de = de.Replace("\\n", Environment.NewLine)
            de = de.Replace("\\", "\")

            updatelist()
        Else

            MsgBox("Missing info, add username, password, title, file and a description", MsgBoxStyle.OkOnly, "Error")

        End If
    End Sub

    Private Shared Function SecureNext(ByVal generator As Security.Cryptography.RandomNumberGenerator, ByVal maxValue As Integer) As Integer
        Dim bytes(3) As Byte
        generator.GetBytes(bytes)
        Return CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(maxValue))
    End Function

    Private Sub updatelist()
        Dim temp As New StreamWriter("ppkm.txt")
        temp.Write(de)
        temp.Close()
        Dim fileReader As New StreamReader("ppkm.txt")
        Dim announceline() As String
        Dim line As String
        Dim announcedll As String
        Dim announcelink As String
        Dim announceinfo As String
        Dim announcecodes As String = Nothing
        Dim subtract As String
        Dim max As Integer = 0
        Dim count As Integer = 0
        Privatepkm.CheckedListBox1.Items.Clear()
        announcedll = ""
        announcelink = ""
        announceinfo = Nothing
        subtract = Privatepkm.user

        Do While fileReader.Peek() <> -1
            line = fileReader.ReadLine()
            announceline = line.Split(ChrW(9))
            If announceline(3) = Privatepkm.user Then
                If announcedll = "" Then
                    announcedll = announceline(0)
                Else
                    announcedll = announcedll & Chr(9) & announceline(0)
                End If
                If announcecodes Is Nothing Then
                    announcecodes = announceline(4)
                Else
                    announcecodes = announcecodes & Chr(9) & announceline(4)
                End If
                If announcelink = "" Then
                    announcelink = announceline(1)
                Else
                    announcelink = announcelink & Chr(9) & announceline(1)
                End If
                If announceline(2) <> "" Then
                    If announceinfo Is Nothing Then
                        announceinfo = announceline(2).Replace(",", Environment.NewLine)
                    Else
                        announceinfo = announceinfo & Chr(9) & announceline(2).Replace(",", Environment.NewLine)
                    End If
                Else
                    announceinfo = If(announceinfo Is Nothing, "", announceinfo & Chr(9))
                End If


            End If
        Loop
        fileReader.Close()
        My.Computer.FileSystem.DeleteFile("ppkm.txt")
        Privatepkm.dl = announcedll.Split(Chr(9))
        Privatepkm.link = announcelink.Split(Chr(9))
        Privatepkm.info = (announceinfo & "").Split(Chr(9))
        Privatepkm.codes = (announcecodes & "").Split(Chr(9))
        max = 0
        While max < Privatepkm.dl.Length
            Privatepkm.CheckedListBox1.Items.Add(Privatepkm.dl(max))
            max = max + 1
        End While
    End Sub


End Class
