Imports System.IO

Public Class MainWindowTests

    <Fact>
    Sub MainWindowFillsItsListsFromTheLookups()
        ' Form1 is shown before any check because showing it is what fills its lists; each count
        ' is what the lookups must give, so changing a lookup table changes these numbers.
        Ui.Run(Sub()
                   Form1.Show()
                   Assert.Equal(649, Form1.ComboBox12.Items.Count)
                   ' The species list is indexed from zero while species numbers start at one, so
                   ' species 25, Pikachu, sits at index 24.
                   Assert.Equal("Pikachu", Form1.ComboBox12.Items(24))
                   Assert.Equal(560, Form1.ComboBox5.Items.Count)
                   Assert.Equal(164, Form1.ComboBox4.Items.Count)
                   ' Counting the matches, rather than using Contains, makes a duplicated entry in
                   ' this list fail the test.
                   Assert.Equal(1, Form1.ComboBox3.Items.Cast(Of String).Count(Function(i) i = "Xtransceiver"))
                   Assert.Contains("Nimbasa City(2)", Form1.ComboBox1.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Sub LoadFillsTheWindow()
        Ui.Run(Sub()
                   ' Every value checked below is read back from the bytes Make writes for its
                   ' defaults, at the full 220-byte size.
                   Records.Load(Records.Save(Records.Make(220)))
                   Assert.Equal("Pikachu", Form1.ComboBox12.SelectedItem)
                   ' The PID written at offset 0 is expected as an unsigned decimal string, not as
                   ' hex.
                   Assert.Equal(CStr(&HABCD1234UI), Form1.TextBox1.Text)
                   ' The eleven name units from offset &H48 are shown with the letters as text and
                   ' every other unit as a backslash and four hex digits: P, I, K, A, then FFFF
                   ' and six 0000.
                   Assert.Equal("PIKA\FFFF\0000\0000\0000\0000\0000\0000", Form1.TextBox2.Text)
                   Assert.Equal("Static", Form1.ComboBox4.SelectedItem)
                   Assert.Equal("Valid", Form1.abilitychanged)
                   ' 85 is the word in the first move slot at &H28; the expected name comes from
                   ' the same lookup the window uses.
                   Assert.Equal(moveid.movefromid(85), Form1.ComboBox5.SelectedItem)
                   ' The six 5-bit values packed at &H38 run from 31 up to 26 at bit 25, and these
                   ' two boxes show the lowest and the highest field.
                   Assert.Equal("31", Form1.TextBox44.Text)
                   Assert.Equal("26", Form1.TextBox40.Text)
                   ' The &H2 bit of the form byte at &H40 is expected to check RadioButton2; the
                   ' &H12 form byte in SaveEncryptedLoadsBackEncrypted checks the same button.
                   Assert.True(Form1.RadioButton2.Checked)
                   Assert.True(Form1.RadioButton5.Checked)
                   Assert.Equal("Adamant", Form1.ComboBox10.SelectedItem)
                   Assert.Equal("Black", Form1.ComboBox9.Text)
                   Assert.Equal(5, Form1.gen)
                   ' Status, level and EXP come from the byte 3 at &H88, the byte 20 at &H8C (both
                   ' only in the 220-byte part), and the 8000 at &H10.
                   Assert.Equal("Asleep 3 Turn(s)", Form1.ComboBox18.SelectedItem)
                   Assert.Equal("20", Form1.TextBox4.Text)
                   Assert.Equal("8000", Form1.TextBox16.Text)
                   ' loaded is expected to be back to False once the load has returned.
                   Assert.False(Form1.loaded)
                   ' A 220-byte file selects filter index 1, so a later save writes the full size.
                   Assert.Equal(1, Form1.SaveFileDialog1.FilterIndex)
                   ' A box record has no level byte: level 30 comes from its 27000 EXP.
                   Dim box = Records.Make(136)
                   ' EXP at &H10 is replaced after Make has computed the checksum, so the stored
                   ' checksum no longer matches the data; the load is still expected to fill the
                   ' window.
                   Array.Copy(BitConverter.GetBytes(27000UI), 0, box, &H10, 4)
                   Records.Load(Records.Save(box))
                   ' A 136-byte record has no status byte, so the status shows None, and filter
                   ' index 2 marks the shorter size for saving.
                   Assert.Equal("None", Form1.ComboBox18.SelectedItem)
                   Assert.Equal("30", Form1.TextBox4.Text)
                   Assert.Equal(2, Form1.SaveFileDialog1.FilterIndex)
               End Sub)
    End Sub
End Class

Public Class FileTests

    <Fact>
    Sub WrongSizeShowsTheMessageAndLoadsNothing()
        Ui.Run(Sub()
                   ' A valid record is loaded first, so the test can show that a rejected file
                   ' leaves it in the window.
                   Records.Load(Records.Save(Records.Make(220)))
                   ' A 100-byte file is neither of the two accepted sizes.
                   Records.Load(Records.Save(New Byte(99) {}, "short.pkm"))
                   ' Exactly one message is expected; nothing else is reported after the size
                   ' error.
                   Assert.Equal({"Invalid size: Invalid file size, only 136-byte and 220-byte pkm files are valid only"}, Ui.Messages)
                   Assert.Equal("Pikachu", Form1.ComboBox12.SelectedItem)
                   Assert.False(Form1.loaded)
               End Sub)
    End Sub

    <Fact>
    Sub LoadEncryptedShowsThePlainRecord()
        Ui.Run(Sub()
                   Dim plain = Records.Save(Records.Make(220))
                   ' The encrypted copy goes next to the plain file in the same temp folder.
                   Dim encrypted = Path.Combine(Path.GetDirectoryName(plain), "encrypted.pkm")
                   encryptpkm(plain, encrypted)
                   ' Unequal bytes show that encryptpkm changed the content rather than copying
                   ' the file.
                   Assert.NotEqual(File.ReadAllBytes(plain), File.ReadAllBytes(encrypted))
                   Form1.OpenFileDialog1.FileName = encrypted
                   ' loadencrypted takes its path from OpenFileDialog1.FileName, so that name is
                   ' set just before the call.
                   loadencrypted()
                   Assert.Equal("Pikachu", Form1.ComboBox12.SelectedItem)
                   ' TextBox3 holds the nickname as plain text, unlike the escaped form in
                   ' TextBox2.
                   Assert.Equal("PIKA", Form1.TextBox3.Text)
                   Assert.Equal("Asleep 3 Turn(s)", Form1.ComboBox18.SelectedItem)
               End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheRecordBackWithItsChecksum()
        Ui.Run(Sub()
                   ' Rotom Wash (form 2), female: the form byte is 2 × 8 + 2.
                   Dim original = Records.Make(220, &H12, 479)
                   ' Species 479 with form byte &H12 must select the Rotom Wash entry of the form
                   ' list.
                   Records.Load(Records.Save(original))
                   Assert.Equal("Rotom Wash", Form1.ComboBox14.SelectedItem)
                   ' The checksum box is cleared first, so the later check proves that the save
                   ' recomputed the checksum and wrote it back.
                   Form1.TextBox8.Text = ""
                   Form1.SaveFileDialog1.FileName = Path.Combine(Path.GetTempPath(), "pdc-tests", "saved.pkm")
                   ' Filter index 1 writes all 220 bytes, and the written file must equal Make's
                   ' output byte for byte, checksum at offset 6 included.
                   Form1.SaveFileDialog1.FilterIndex = 1
                   Savepkm.savepkm()
                   Assert.Equal(original, File.ReadAllBytes(Form1.SaveFileDialog1.FileName))
                   ' Make's checksum is the low 16 bits of the sum of the words from offset 8 to
                   ' &H87, and the box must show that same value in decimal.
                   Assert.Equal(CStr(BitConverter.ToUInt16(original, 6)), Form1.TextBox8.Text)
                   ' Index 2 writes only the first 136 bytes and drops the 220-byte extras.
                   Form1.SaveFileDialog1.FilterIndex = 2
                   Savepkm.savepkm()
                   Assert.Equal(original.Take(136), File.ReadAllBytes(Form1.SaveFileDialog1.FileName))
                   ' Saves that fail on an empty PID or a bad name code leave no file open for the next.
                   Form1.TextBox1.Text = ""
                   Assert.ThrowsAny(Of Exception)(Sub() Savepkm.savepkm())
                   Form1.TextBox1.Text = CStr(&HABCD1234UI)
                   ' GGGG is not hexadecimal, so this escaped name unit is expected to make the
                   ' save throw.
                   Form1.TextBox2.Text = "PIKA\GGGG"
                   Assert.ThrowsAny(Of Exception)(Sub() Savepkm.savepkm())
                   ' Setting the plain nickname rewrites TextBox2 in escaped form and replaces the
                   ' bad unit, so the next save succeeds.
                   Form1.TextBox3.Text = "Foxy"
                   Assert.Equal("Foxy\FFFF\0000\0000\0000\0000\0000\0000", Form1.TextBox2.Text)
                   Savepkm.savepkm()
                   Dim saved = File.ReadAllBytes(Form1.SaveFileDialog1.FileName)
                   ' These are the eleven name units from &H48, read back little-endian: F, o, x
                   ' and y, then the &HFFFF terminator and six zero units.
                   Assert.Equal({&H46US, &H6FUS, &H78US, &H79US, &HFFFFUS, 0US, 0US, 0US, 0US, 0US, 0US}, Enumerable.Range(0, 11).Select(Function(n) BitConverter.ToUInt16(saved, &H48 + 2 * n)))
               End Sub)
    End Sub

    <Fact>
    Sub SaveEncryptedLoadsBackEncrypted()
        Ui.Run(Sub()
                   Dim original = Records.Make(220, &H12, 479)
                   Records.Load(Records.Save(original))
                   Form1.SaveFileDialog1.FileName = Path.Combine(Path.GetTempPath(), "pdc-tests", "saved-encrypted.pkm")
                   Form1.SaveFileDialog1.FilterIndex = 1
                   ' savepkm writes the plain 220-byte file first; saveencrypted then writes over
                   ' the same path, taken from SaveFileDialog1.
                   Savepkm.savepkm()
                   saveencrypted()
                   Assert.NotEqual(original, File.ReadAllBytes(Form1.SaveFileDialog1.FileName))
                   ' A different 136-byte record is loaded in between, so every value checked
                   ' below must come from the decrypted file.
                   Records.Load(Records.Save(Records.Make(136)))
                   Form1.OpenFileDialog1.FileName = Form1.SaveFileDialog1.FileName
                   loadencrypted()
                   Assert.Equal("Rotom", Form1.ComboBox12.SelectedItem)
                   Assert.Equal("Rotom Wash", Form1.ComboBox14.SelectedItem)
                   Assert.True(Form1.RadioButton2.Checked)
                   Assert.Equal("Asleep 3 Turn(s)", Form1.ComboBox18.SelectedItem)
               End Sub)
    End Sub
End Class

Public Class EditingTests

    <Fact>
    Sub SpeciesLevelAndExpUpdateEachOtherOutsideALoad()
        Ui.Run(Sub()
                   ' The load leaves the record's 8000 EXP in place before any edit is made.
                   Records.Load(Records.Save(Records.Make(220)))
                   Assert.Equal("8000", Form1.TextBox16.Text)
                   ' Choosing a species outside a load updates the gender ratio both here and in
                   ' the list of the PID window.
                   Form1.ComboBox12.SelectedItem = "Nidoking"
                   Assert.Equal("100% Male", Form1.genderratio)
                   Assert.Equal("100% Male", PID.ComboBox1.SelectedItem)
                   Form1.TextBox4.Text = "10"
                   ' The EXP box must equal explist() for level 10 of the new species.
                   Assert.Equal(CStr(explist()), Form1.TextBox16.Text)
                   ' Typing EXP sets the level whose EXP range holds 1000000, which is 98 here,
                   ' and the typed EXP is left as it is rather than rounded down to that level's
                   ' minimum.
                   Form1.TextBox16.Text = "1000000"
                   Assert.Equal("98", Form1.TextBox4.Text)
                   Assert.Equal("1000000", Form1.TextBox16.Text)
                   ' Fluctuating and Erratic floor their divisions, as the level tables do.
                   For Each check In {("Shroomish", "10", "540"), ("Shroomish", "37", "50653"), ("Nincada", "70", "276458")}
                       Form1.ComboBox12.SelectedItem = check.Item1
                       Form1.TextBox4.Text = check.Item2
                       Assert.Equal(check.Item3, Form1.TextBox16.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub CaptionsSwitchBetweenEnglishAndSpanish()
        Ui.Run(Sub()
                   Form1.Show()
                   ' The Spanish item must relabel Label2, and the English item must then put the
                   ' English text back.
                   Form1.EspañolToolStripMenuItem.PerformClick()
                   Assert.Equal("Especie", Form1.Label2.Text)
                   Form1.EnglishToolStripMenuItem.PerformClick()
                   Assert.Equal("Species", Form1.Label2.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AnalysesShowTheirResults()
        Ui.Run(Sub()
                   Records.Load(Records.Save(Records.Make(220)))
                   Form1.LegalityAnalysisToolStripMenuItem.PerformClick()
                   ' Legality analysis comes from the menu item and move analysis from Button1,
                   ' and their messages are recorded in that order.
                   Form1.Button1.PerformClick()
                   ' Each move line shows two PP numbers; here both equal the PP bytes at &H30 (15
                   ' and 30), and the empty slots read None with 0 PP.
                   Assert.Equal({"Legality Analysis: Ability: Valid" & vbLf & "Location met: Valid" & vbLf & "DW ability on a gen 3/4 pkm: Valid",
                                 "Moveset Analysis: Thunderbolt: 15 PP, 15 PP" & vbLf & "Quick Attack: 30 PP, 30 PP" & vbLf & "None: 0 PP, 0 PP" & vbLf & "None: 0 PP, 0 PP" & vbLf}, Ui.Messages)
                   ' Move 537 in the third slot, with its 20 PP.
                   Dim steamroller = Records.Make(220)
                   ' &H2C is the third of the four move words that start at &H28, and &H32 is the
                   ' third PP byte after &H30.
                   Array.Copy(BitConverter.GetBytes(537US), 0, steamroller, &H2C, 2)
                   steamroller(&H32) = 20
                   Records.Load(Records.Save(steamroller))
                   Form1.Button1.PerformClick()
                   Assert.Contains("Steamroller: 20 PP, 20 PP", Ui.Messages.Last())
                   ' A flagged Heart Gold record, then an unflagged Platinum one.
                   Dim flagged = Records.Make(220, origin:=7)
                   ' Setting the byte at &H42 on an origin-7 record is expected to turn the last
                   ' legality line Invalid.
                   flagged(&H42) = 1
                   Records.Load(Records.Save(flagged))
                   Form1.LegalityAnalysisToolStripMenuItem.PerformClick()
                   Assert.EndsWith("DW ability on a gen 3/4 pkm: Invalid", Ui.Messages.Last())
                   ' With origin 12 and &H42 left at 0, the same line stays Valid.
                   Records.Load(Records.Save(Records.Make(220, origin:=12)))
                   Form1.LegalityAnalysisToolStripMenuItem.PerformClick()
                   Assert.EndsWith("DW ability on a gen 3/4 pkm: Valid", Ui.Messages.Last())
               End Sub)
    End Sub
End Class
