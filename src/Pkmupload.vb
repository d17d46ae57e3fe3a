Imports System.Net

Public Class Pkmupload
    Private WithEvents Webbrowser1 As New Windows.Forms.WebBrowser
    Private WithEvents Webclient1 As New WebClient
    Private WithEvents Webclient2 As New WebClient
    Dim page As Integer = 0
    Public new2 As Integer = 0
    Dim publicpkm3 As String = ""
    Public desc As String = ""
    Dim wc As String = ""
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim user As String
        Dim information As String
        Dim pass As String
        Dim pkmtitle3 As String
        user = TextBox1.Text
        information = TextBox3.Text.Replace(",", "|").Replace(vbTab, " ")
        information = information.Replace(Environment.NewLine, ",") + "," + desc.Replace(Environment.NewLine, ",")
        pass = TextBox4.Text.Replace(vbTab, " ")
        pkmtitle3 = TextBox5.Text.Replace(vbTab, " ")
        If user <> "" And TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox4.Text <> "" And TextBox5.Text <> "" Then
            Webclient1.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
            Try
                Webclient1.UploadFile("ftp://ftpuser@files.example/public_html/uploads/" + user + " " + OpenFileDialog1.SafeFileName, TextBox2.Text)

            Catch ex As Exception
                MsgBox("Unable to connect to server", , "Error")
                Exit Sub
            End Try
            Dim no As String = wc + pkmtitle3 + vbTab + "ftp://ftpuser@files.example/public_html/uploads/" + user + " " + OpenFileDialog1.SafeFileName + vbTab + "Username: " + user + "," + information + vbTab + user + vbTab + pass + " \n"

            Dim toitd As System.Net.WebRequest = System.Net.WebRequest.Create("http://files.example/post.php?w=" + Uri.EscapeDataString(no))
            toitd.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
            toitd.GetResponse().Close()
            MsgBox("Upload complete, updating list", , "Upload")
            'update list
            loadlist()
        Else
            MsgBox("Missing info, add username, password, title, file and a description", , "Error")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim oi As DialogResult
        oi = OpenFileDialog1.ShowDialog()
        If oi = DialogResult.OK Then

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
    ''' <summary>
    ''' Reads the site's public.txt into Publicpkm's list.
    ''' </summary>
    Friend Sub loadlist()
        Webclient2.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
        publicpkm3 = Webclient2.DownloadString("ftp://ftpuser@files.example/public_html/public.txt")
        publicpkm3 = publicpkm3.Replace("\\n", Environment.NewLine)
        publicpkm3 = publicpkm3.Replace("\\", "\")
        updatelist()
    End Sub

    Private Sub updatelist()
        'save file
        Dim writer As System.IO.StreamWriter
        writer = New System.IO.StreamWriter("public.txt")
        writer.Write(publicpkm3)
        writer.Close()
        'display, // code of public pkm
        Dim reader As System.IO.StreamReader
        reader = New System.IO.StreamReader("public.txt")
        Dim split() As String
        Dim publicpkm2 As String
        Dim publicindex As Integer = 0
        Dim publicdl As Integer
        Dim whattoputin As String
        Dim weput As String
        Dim weput2 As String
        publicdl = 0
        Publicpkm.CheckedListBox1.Items.Clear()
        whattoputin = ""
        weput = ""
        weput2 = Nothing
        While reader.Peek <> -1
            publicpkm2 = reader.ReadLine
            split = publicpkm2.Split(vbTab)
            If whattoputin = "" Then
                whattoputin = split(0)
            Else
                whattoputin = whattoputin + vbTab + split(0)
            End If
            If weput = "" Then
                weput = split(1)
            Else
                weput = weput + vbTab + split(1)
            End If
            If split(2) <> "" Then
                If weput2 Is Nothing Then
                    weput2 = split(2).Replace(",", Environment.NewLine)
                Else
                    weput2 = weput2 + vbTab + split(2).Replace(",", Environment.NewLine)
                End If
            Else
                weput2 = If(weput2 Is Nothing, "", weput2 + vbTab)
            End If
        End While

        reader.Close()
        My.Computer.FileSystem.DeleteFile("public.txt")
        Publicpkm.dl = whattoputin.Split(vbTab)
        Publicpkm.link = weput.Split(vbTab)
        Publicpkm.info = (weput2 & "").Split(vbTab)
        publicdl = 0
        While publicdl < Publicpkm.dl.Length
            Publicpkm.CheckedListBox1.Items.Add(Publicpkm.dl(publicdl))
            publicdl += 1
        End While
        'end of code
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim nickname As String = ""
        Dim saveversion As String = ""
        Dim otname As String = ""
        Dim stringman As String = ""
        Dim levelmetnum As String = ""
        Dim sleepcounts As String = ""
        Dim pklevel As String = ""
        Dim currenthp As String = ""
        Dim maxhp As String = ""
        Dim atkstat As String = ""
        Dim defstat As String = ""
        Dim spdstat As String = ""
        Dim spatkstat As String = ""
        Dim spdefstat As String = ""
        Dim region As String = ""
        Dim pid, session, pkxid, specieses, item, otid, otsid, pkm_xyop, nextba, ability, otgender, language As String
        Dim hpev, atkev, defev, spdev, spatkev, spdefev As String
        Dim move1, move2, move3, move4, move1pp, move2pp, move3pp, move4pp, ppup1, ppup2, ppup3, ppup4 As String
        Dim hpiv, totaliv, atkiv, defiv, spdiv, spatkiv, spdefiv As String
        Dim isnickname, isbadegg As Boolean
        Dim contest, shinyleaf, corss, gender, nextegg, formisshiny, name2, collcon, collconb As String
        Dim friend1, friend2 As Boolean
        Dim data As Integer
        Dim eggyear, eggmonth, eggday, hometext, yearmet, monthmet, daymet, collconc As String
        Dim catchregion, currentregion As Integer
        Dim ishexmet As Boolean
        Dim encounteredno0no13, encounteredmet, pokerus, pokerustext, levelmet, pkoras, otgendertext, rerollflag As String
        Dim status, sleepturns, ispoison, isburned, isitfrozen, isparalysed, isbadpoisoned As String
        Dim filee As System.IO.FileStream
        Dim readpkm As System.IO.BinaryReader
        Dim filesize As String
        filee = New System.IO.FileStream(e.Argument, IO.FileMode.Open)
        readpkm = New System.IO.BinaryReader(filee)

        filesize = filee.Length
        If filesize = "136" Or filesize = "220" Then
            pid = readpkm.ReadUInt32
            readpkm.ReadUInt16()
            session = readpkm.ReadUInt16
            pkxid = readpkm.ReadUInt16
            specieses = Pokemonid.pkmid(pkxid)
            item = readpkm.ReadUInt16
            item = Itemsid.itemidcard(item)
            otid = readpkm.ReadUInt16
            otsid = readpkm.ReadUInt16
            pkm_xyop = readpkm.ReadUInt32
            nextba = readpkm.ReadByte
            ability = readpkm.ReadByte
            ability = abilityid.abid(ability)
            otgender = readpkm.ReadByte
            stringman = readpkm.ReadByte
            Select Case stringman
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
            move1 = readpkm.ReadUInt16
            move2 = readpkm.ReadUInt16
            move3 = readpkm.ReadUInt16
            move4 = readpkm.ReadUInt16
            move1 = moveid.b(move1)
            move2 = moveid.b(move2)
            move3 = moveid.b(move3)
            move4 = moveid.b(move4)
            move1pp = readpkm.ReadByte.ToString
            move2pp = readpkm.ReadByte.ToString
            move3pp = readpkm.ReadByte.ToString
            move4pp = readpkm.ReadByte.ToString
            ppup1 = readpkm.ReadByte.ToString
            ppup2 = readpkm.ReadByte.ToString
            ppup3 = readpkm.ReadByte.ToString
            ppup4 = readpkm.ReadByte.ToString
            hpiv = readpkm.ReadUInt32
            totaliv = hpiv >> 0 And &H1F
            atkiv = hpiv >> 5 And &H1F
            defiv = hpiv >> 10 And &H1F
            spdiv = hpiv >> 15 And &H1F
            spatkiv = hpiv >> 20 And &H1F
            spdefiv = hpiv >> 25 And &H1F
            isnickname = (hpiv >> 30 And &H1) <> 0
            isbadegg = (hpiv >> 31 And &H1) <> 0
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()

            contest = readpkm.ReadByte()


            shinyleaf = contest >> 0 And &H1
            friend1 = (contest >> 1 And &H1) <> 0
            friend2 = (contest >> 2 And &H1) <> 0
            corss = contest << 0 And &HFF
            corss = corss - shinyleaf + (friend1) * 2 + (friend2) * 4
            Select Case corss
                Case 0
                    If specieses = "Unown" Then corss = "Unown A"
                    If specieses = "Tornadus" Then corss = "Tornadus Incarnate"
                    If specieses = "Thundurus" Then corss = "Thundurus Incarnate"
                    If specieses = "Landorus" Then corss = "Landorus Incarnate"
                    If specieses = "Keldeo" Then corss = "Keldeo Usual" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If specieses = "Shaymin" Then corss = "Shaymin Land"
                    If specieses = "Giratina" Then corss = "Giratina Altered" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If specieses = "Gastrodon" Or specieses = "Shellos" Then corss = "Shellos/Gastrodon West"
                    If specieses = "Deoxys" Then corss = "Deoxys Normal"
                    If specieses = "Burmy" Or specieses = "Wormadam" Then corss = "Burmy/Wormadam Plant"
                    If specieses = "Rotom" Then corss = "Rotom Normal"
                    If specieses = "Kyurem" Then corss = "Kyurem Normal"
                Case 8
                    If specieses = "Kyurem" Then corss = "White Kyurem"
                    If specieses = "Keldeo" Then corss = "Keldeo Resolution" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If specieses = "Tornadus" Then corss = "Tornadus Therian"
                    If specieses = "Thundurus" Then corss = "Thundurus Therian"
                    If specieses = "Landorus" Then corss = "Landorus Therian"
                    If specieses = "Unown" Then corss = "Unown B"
                    If specieses = "Shaymin" Then corss = "Shaymin Sky"
                    If specieses = "Giratina" Then corss = "Giratina Origin" : Me.Invoke(Sub() Form1.ComboBox14.Enabled = False)
                    If specieses = "Gastrodon" Or specieses = "Shellos" Then corss = "Shellos/Gastrodon East"
                    If specieses = "Deoxys" Then corss = "Deoxys Attack"
                    If specieses = "Burmy" Or specieses = "Wormadam" Then corss = "Burmy/Wormadam Sandy"
                    If specieses = "Rotom" Then corss = "Rotom Heat"
                Case 16
                    If specieses = "Kyurem" Then corss = "Black Kyurem"
                    If specieses = "Unown" Then corss = "Unown C"
                    If specieses = "Deoxys" Then corss = "Deoxys Defense"
                    If specieses = "Burmy" Or specieses = "Wormadam" Then corss = "Burmy/Wormadam Thrash"
                    If specieses = "Rotom" Then corss = "Rotom Wash"
                Case 24
                    If specieses = "Unown" Then corss = "Unown D"
                    If specieses = "Deoxys" Then corss = "Deoxys Speed"
                    If specieses = "Rotom" Then corss = "Rotom Frost"
                Case 32
                    If specieses = "Unown" Then corss = "Unown E"
                    If specieses = "Rotom" Then corss = "Rotom Fan"
                Case 40
                    If specieses = "Unown" Then corss = "Unown F"
                    If specieses = "Rotom" Then corss = "Rotom Mow"
                Case 48
                    If specieses = "Unown" Then corss = "Unown G"
                Case 56
                    If specieses = "Unown" Then corss = "Unown H"
                Case 64
                    If specieses = "Unown" Then corss = "Unown I"
                Case 72
                    If specieses = "Unown" Then corss = "Unown J"
                Case 80
                    If specieses = "Unown" Then corss = "Unown K"
                Case 88
                    If specieses = "Unown" Then corss = "Unown L"
                Case 96
                    If specieses = "Unown" Then corss = "Unown M"
                Case 104
                    If specieses = "Unown" Then corss = "Unown N"
                Case 112
                    If specieses = "Unown" Then corss = "Unown O"
                Case 120
                    If specieses = "Unown" Then corss = "Unown P"
                Case 128
                    If specieses = "Unown" Then corss = "Unown Q"
                Case 136
                    If specieses = "Unown" Then corss = "Unown R"
                Case 144
                    If specieses = "Unown" Then corss = "Unown S"
                Case 152
                    If specieses = "Unown" Then corss = "Unown T"
                Case 160
                    If specieses = "Unown" Then corss = "Unown U"
                Case 168
                    If specieses = "Unown" Then corss = "Unown V"
                Case 176
                    If specieses = "Unown" Then corss = "Unown W"
                Case 184
                    If specieses = "Unown" Then corss = "Unown X"
                Case 192
                    If specieses = "Unown" Then corss = "Unown Y"
                Case 200
                    If specieses = "Unown" Then corss = "Unown Z"
                Case 208
                    If specieses = "Unown" Then corss = "Unown !"
                Case 216
                    If specieses = "Unown" Then corss = "Unown ?"
                Case Else
                    corss = "None"
            End Select
            gender = ""


            If friend1 = False And friend2 = False Then
                'male
                gender = "Male"
            ElseIf friend2 = True Then
                gender = "Genderless"
            Else
                gender = "Female"
            End If
            nextegg = readpkm.ReadByte


            Select Case nextegg
                Case 0
                    nextegg = "Hardy"
                Case 1
                    nextegg = "Lonely"
                Case 2
                    nextegg = "Brave"
                Case 3
                    nextegg = "Adamant"
                Case 4
                    nextegg = "Naughty"
                Case 5
                    nextegg = "Bold"
                Case 6
                    nextegg = "Docile"
                Case 7
                    nextegg = "Relaxed"
                Case 8
                    nextegg = "Impish"
                Case 9
                    nextegg = "Lax"
                Case 10
                    nextegg = "Timid"
                Case 11
                    nextegg = "Hasty"
                Case 12
                    nextegg = "Serious"
                Case 13
                    nextegg = "Jolly"
                Case 14
                    nextegg = "Naive"
                Case 15
                    nextegg = "Modest"
                Case 16
                    nextegg = "Mild"
                Case 17
                    nextegg = "Quiet"
                Case 18
                    nextegg = "Bashful"
                Case 19
                    nextegg = "Rash"
                Case 20
                    nextegg = "Calm"
                Case 21
                    nextegg = "Gentle"
                Case 22
                    nextegg = "Sassy"
                Case 23
                    nextegg = "Careful"
                Case 24
                    nextegg = "Quirky"
            End Select
            formisshiny = readpkm.ReadByte()
            readpkm.ReadByte()
            readpkm.ReadUInt16()
            readpkm.ReadUInt16()

            'Nickname text
            data = 0
            Dim whataboutit As String = ""
            Dim whataboutthat As String = ""
            Dim found As Boolean = False
            While data < 11
                name2 = readpkm.ReadUInt16
                data += 1

                If name2 = 65535 Then
                    whataboutit = "\FFFF"
                    name2 = ""
                    found = True
                ElseIf name2 = 0 Then
                    whataboutit = "\0000"
                    name2 = ""
                Else
                    If found = False Then
                        whataboutit = ""

                        name2 = ChrW(name2)
                    Else
                        whataboutit = "\" & Hex(name2)
                        name2 = ""

                    End If

                End If

                nickname = nickname & name2
                whataboutthat = whataboutthat & whataboutit
            End While
            collcon = nickname & whataboutthat
            readpkm.ReadByte()
            saveversion = readpkm.ReadByte()
            Select Case saveversion
                Case 1
                    region = "Sapphire"
                Case 2
                    region = "Ruby"
                Case 3
                    region = "Emerald"
                Case 4
                    region = "Fire Red"
                Case 5
                    region = "Leaf Green"
                Case 7
                    region = "Heart Gold"
                Case 8
                    region = "Soul Silver"
                Case 10
                    region = "Diamond"
                Case 11
                    region = "Pearl"
                Case 12
                    region = "Platinum"
                Case 15
                    region = "Colosseum/XD"
                Case 20
                    region = "White"
                Case 21
                    region = "Black"
                Case 22
                    region = "White 2"
                Case 23
                    region = "Black 2"
            End Select


            readpkm.ReadUInt16()
            readpkm.ReadUInt16()
            readpkm.ReadUInt32()
            data = 0
            name2 = ""
            found = False
            whataboutit = ""

            While data < 8


                data += 1
                stringman = readpkm.ReadUInt16
                If stringman = 65535 Then
                    whataboutit = "\FFFF"
                    stringman = ""
                    found = True
                ElseIf stringman = 0 Then
                    whataboutit = "\0000"
                    stringman = ""
                Else
                    If found = False Then
                        whataboutit = ""
                        stringman = ChrW(stringman)
                    Else

                        whataboutit = "\" & Hex(stringman)
                        stringman = ""

                    End If

                End If

                otname = otname & stringman
                name2 = name2 & whataboutit
            End While
            collconb = otname & name2
            eggyear = readpkm.ReadByte
            eggmonth = readpkm.ReadByte
            eggday = readpkm.ReadByte
            hometext = ""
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
                hometext = eggday + "/" + eggmonth + "/" + eggyear
            End If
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
            collconc = daymet + "/" + monthmet + "/" + yearmet

            catchregion = readpkm.ReadUInt16
            encounteredno0no13 = ""
            If catchregion = 0 Then
                ishexmet = True
            Else
                ishexmet = False
                encounteredno0no13 = locationid.locid(catchregion)
            End If
            encounteredmet = ""
            currentregion = readpkm.ReadUInt16
            If ishexmet = True Then
                encounteredmet = locationid.locid(currentregion)
            Else
                encounteredmet = locationid.locid(currentregion)
            End If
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

            levelmet = readpkm.ReadByte()
            Select Case levelmet
                Case 0
                    levelmet = "Poké Ball"
                Case 1
                    levelmet = "Master Ball"
                Case 2
                    levelmet = "Ultra Ball"
                Case 3
                    levelmet = "Great Ball"
                Case 4
                    levelmet = "Poké Ball"
                Case 5
                    levelmet = "Safari Ball"
                Case 6
                    levelmet = "Net Ball"
                Case 7
                    levelmet = "Dive Ball"
                Case 8
                    levelmet = "Nest Ball"
                Case 9
                    levelmet = "Repeat Ball"
                Case 10
                    levelmet = "Timer Ball"
                Case 11
                    levelmet = "Luxury Ball"
                Case 12
                    levelmet = "Premier Ball"
                Case 13
                    levelmet = "Dusk Ball"
                Case 14
                    levelmet = "Heal Ball"
                Case 15
                    levelmet = "Quick Ball"
                Case 16
                    levelmet = "Cherish Ball"
                Case 17
                    levelmet = "Fast Ball"
                Case 18
                    levelmet = "Level Ball"
                Case 19
                    levelmet = "Lure Ball"
                Case 20
                    levelmet = "Heavy Ball"
                Case 21
                    levelmet = "Love Ball"
                Case 22
                    levelmet = "Friend Ball"
                Case 23
                    levelmet = "Moon Ball"
                Case 24
                    levelmet = "Sport Ball"
                Case 25
                    levelmet = "Dream Ball"
            End Select
            pkoras = readpkm.ReadByte

            levelmetnum = pkoras And 127
            levelmet = pkoras >> 7

            otgendertext = ""
            If levelmet = "1" Then
                otgendertext = "Female"
            Else
                otgendertext = "Male"
            End If
            shinyleaf = readpkm.ReadByte
            Select Case shinyleaf
                Case 0
                    If region = "Black" Or region = "White" Or region = "Black 2" Or region = "White 2" Then
                        shinyleaf = "Black(2)/White(2) Pokémon"
                    Else
                        shinyleaf = "Egg/Pal Park/Event/Shaymin/Honey Tree"
                    End If
                Case 2
                    shinyleaf = "Tall grass/Darkrai"
                Case 4
                    shinyleaf = "Dialga/Palkia"
                Case 5
                    shinyleaf = "Cave/Giratina"
                Case 7
                    shinyleaf = "Water"
                Case 9
                    shinyleaf = "Building"
                Case 10
                    shinyleaf = "Safari Zone"
                Case 12
                    shinyleaf = "Starter/Fossil"
                Case 23
                    shinyleaf = "Distortion World"
                Case 24
                    shinyleaf = "Starter/Fossil/Bebe's Eevee (Platinum)"
            End Select

            rerollflag = readpkm.ReadByte
            readpkm.ReadByte()

            If filesize < 220 Then
                Me.Invoke(Sub() Form1.ComboBox18.SelectedItem = "None")
            Else
                status = readpkm.ReadByte()
                sleepturns = status >> 0 And &H7
                ispoison = status >> 3 And &H1
                isburned = status >> 4 And &H1
                isitfrozen = status >> 5 And &H1
                isparalysed = status >> 6 And &H1
                isbadpoisoned = status >> 7 And &H1
                If sleepturns > 0 Then
                    sleepcounts = "Asleep " + sleepturns + " Turn(s)"
                Else
                    sleepcounts = "None"
                End If
                If ispoison = 1 Then sleepcounts = "Poisoned"
                If isburned = 1 Then sleepcounts = "Burned"
                If isitfrozen = 1 Then sleepcounts = "Frozen"
                If isparalysed = 1 Then sleepcounts = "Paralyzed"
                If isbadpoisoned = 1 Then sleepcounts = "Badly Poisoned"
                readpkm.ReadByte()
                readpkm.ReadUInt16()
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
            filee.Dispose()
            readpkm.Dispose()

            desc = specieses + Environment.NewLine + "Nickname: " + collcon + Environment.NewLine + "OT " + collconb + Environment.NewLine + "ID " + otid + Environment.NewLine + "SID " + otsid + Environment.NewLine + "Ability: " + ability + Environment.NewLine + "Item: " + item + Environment.NewLine + "Nature: " + nextegg + Environment.NewLine + "Gender: " + gender + Environment.NewLine

            If pklevel <> "" Then
                desc = desc + "Level " + pklevel + Environment.NewLine
            End If
            desc = desc + "IV " + totaliv + "/" + atkiv + "/" + defiv + "/" + spatkiv + "/" + spdefiv + "/" + spdiv + Environment.NewLine + "EV " + hpev + "/" + atkev + "/" + defev + "/" + spatkev + "/" + spdefev + "/" + spdev + Environment.NewLine
            desc = desc + "Moveset" + Environment.NewLine + move1 + Environment.NewLine + move2 + Environment.NewLine + move3 + Environment.NewLine + move4
        Else
            filee.Dispose()
            readpkm.Dispose()
        End If


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button2.Enabled = True
    End Sub

    Private Sub Pkmupload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Privatepkm.user
        TextBox4.Text = Privatepkm.pass
    End Sub
End Class
