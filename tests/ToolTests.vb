Imports System.IO

''' <summary>
''' Each test body runs through Ui.Run on the shared STA thread, which clears the message, file and
''' step queues but not the forms, so each test loads a fresh record or shows Form1 itself.
''' </summary>
Public Class ToolTests

    <Fact>
    Sub GeneratePidOpensTheRecordsGeneratorAndWritesThePidBack()
        Ui.Run(Sub()
                   Records.Load(Records.Save(Records.Make(220)))
                   ' Button2 picks the generator from the loaded record's origin: the default
                   ' record opens PID, origin 10 opens PID4gen and origin 1 opens PID3gen, as the
                   ' later asserts show.
                   Form1.Button2.PerformClick()
                   Assert.True(PID.Visible)
                   Assert.Equal("1", PID.ComboBox2.SelectedItem)
                   Assert.Equal("50% Male-50% Female", PID.ComboBox1.SelectedItem)
                   PID.RadioButton2.Checked = True
                   PID.Button1.PerformClick()
                   ' The PID is written back after the click returns, so WaitFor pumps messages
                   ' until the text leaves the record's starting PID; after 20 s it returns anyway
                   ' and the bit checks below judge whatever is there.
                   Ui.WaitFor(Function() Form1.TextBox1.Text <> CStr(&HABCD1234UI))
                   Dim pidnum = CUInt(Form1.TextBox1.Text)
                   ' ComboBox2's "1" shows as bit 16, the low bit of the fourth hex digit, the
                   ' digit genpid fills from its first argument.
                   Assert.Equal(1UI, (pidnum >> 16) And 1UI)
                   ' With the 50/50 ratio and RadioButton2, the PID's low byte, 0 to 255, must
                   ' stay within 0 to 128.
                   Assert.InRange(pidnum And 255UI, 0UI, 128UI)
                   ' The shiny search runs to its end and writes a shiny PID back.
                   PID.CheckBox1.Checked = True
                   PID.Button1.PerformClick()
                   ' The test takes Button1 coming back enabled as the end of a search.
                   Ui.WaitFor(Function() PID.Button1.Enabled)
                   Assert.True(Form1.CheckBox6.Checked)
                   Assert.StartsWith("Shiny PID found at", PID.Label3.Text)
                   pidnum = CUInt(Form1.TextBox1.Text)
                   ' Shiny value: high half Xor low half Xor ID 12345 Xor SID 54321, which must
                   ' come out between 0 and 8.
                   Assert.InRange((pidnum >> 16) Xor (pidnum And &HFFFFUI) Xor 12345UI Xor 54321UI, 0UI, 8UI)
                   ' With an even SID, bit 31 Xor bit 0 of each PID is 1, the low bits of ID Xor SID.
                   PID.CheckBox1.Checked = False
                   Form1.TextBox13.Text = "54320"
                   ' Each run draws a new PID, so eight runs make a chance pass unlikely; ID 12345
                   ' is odd and SID 54320 even, so 1 Xor 0 gives the required 1.
                   For i = 1 To 8
                       PID.Button1.PerformClick()
                       Ui.WaitFor(Function() PID.Button1.Enabled)
                       pidnum = CUInt(Form1.TextBox1.Text)
                       Assert.Equal(1UI, ((pidnum >> 31) Xor pidnum) And 1UI)
                   Next
                   ' Male with the genderless ratio takes any gender byte, shiny or not.
                   PID.RadioButton1.Checked = True
                   PID.ComboBox1.SelectedItem = "Genderless"
                   For Each shiny In {False, True}
                       PID.CheckBox1.Checked = shiny
                       PID.Button1.PerformClick()
                       Ui.WaitFor(Function() PID.Button1.Enabled)
                       ' WaitFor returns after 20 s even if the search is still running, so this
                       ' fails only when a search never ends.
                       Assert.True(PID.Button1.Enabled)
                   Next
                   PID.Close()
                   ' Each PID is eight hex digits, the ability digit fourth, whatever the random values.
                   Assert.Matches("^[0-9A-F]{3}1[0-9A-F]{2}05$", PIDgen.genpid("1", "5"))
                   Assert.Matches("^[0-9A-F]{3}1/[0-9A-F]{2}05$", PIDgen.pids("1", "5"))
                   ' A given SID whose shiny value is 1, below 8, is kept for the PID found: with IVs
                   ' of 0 and any gender, the first PIDs are Modest in gen 4 and Quirky in gen 3 method 2.
                   Dim keepsShinySid = Sub(search As Button, found As ListView, sid As TextBox)
                                           search.PerformClick()
                                           Ui.WaitFor(Function() search.Enabled)
                                           Dim first = CUInt(found.Items(0).Text)
                                           sid.Text = CStr((first >> 16) Xor (first And &HFFFFUI) Xor 12345UI Xor 1UI)
                                           search.PerformClick()
                                           Ui.WaitFor(Function() search.Enabled)
                                           ' This rests on both searches listing the same first
                                           ' PID, which the fixed IVs and nature make so.
                                           Assert.Equal(sid.Text, found.Items(0).SubItems(1).Text)
                                       End Sub
                   ' PID4gen takes ID 12345 and SID 54321 from the record, the same IDs the shiny
                   ' checks above use.
                   Records.Load(Records.Save(Records.Make(220, origin:=10)))
                   Form1.Button2.PerformClick()
                   Assert.True(PID4gen.Visible)
                   Assert.Equal("12345", PID4gen.TextBox3.Text)
                   Assert.Equal("54321", PID4gen.TextBox2.Text)
                   PID4gen.ComboBox10.SelectedItem = "Modest"
                   PID4gen.RadioButton3.Checked = True
                   keepsShinySid(PID4gen.Button1, PID4gen.ListView1, PID4gen.TextBox2)
                   PID4gen.Close()
                   Records.Load(Records.Save(Records.Make(220, origin:=1)))
                   Form1.Button2.PerformClick()
                   Assert.True(PID3gen.Visible)
                   PID3gen.ComboBox10.SelectedItem = "Quirky"
                   PID3gen.RadioButton3.Checked = True
                   keepsShinySid(PID3gen.Button1, PID3gen.ListView1, PID3gen.TextBox2)
                   PID3gen.Close()
               End Sub)
    End Sub

    <Fact>
    Sub TrashBytesAreMadeAndPassedToTheNickname()
        Ui.Run(Sub()
                   Records.Load(Records.Save(Records.Make(220)))
                   ' Button5 enables Form1.TextBox2 for the trash bytes, and Nicktrashbytes starts
                   ' with the species name.
                   Form1.Button5.PerformClick()
                   Assert.True(Form1.TextBox2.Enabled)
                   Assert.Equal("PIKA", Nicktrashbytes.TextBox2.Text)
                   Nicktrashbytes.TextBox1.Text = "Pikachuu"
                   ' Button1 builds the bytes into TextBox3, writing codes that aren't plain
                   ' letters in the \hex form the asserts use, and Button2 copies them to
                   ' Form1.TextBox2.
                   Nicktrashbytes.Button1.PerformClick()
                   Nicktrashbytes.Button2.PerformClick()
                   Assert.Equal("PIKA\FFFF\68\75\75\FFFF\0000\FFFF", Form1.TextBox2.Text)
                   ' In gen 5 a name shorter than the species name is made too.
                   Nicktrashbytes.TextBox3.Text = "PI\FFFF\0000\0000\0000\0000\0000\0000\0000\0000\FFFF"
                   Nicktrashbytes.TextBox1.Text = "Pika"
                   Nicktrashbytes.Button1.PerformClick()
                   ' Only the start is checked; the rest of the template is not compared.
                   Assert.StartsWith("PI\FFFF\61\FFFF", Nicktrashbytes.TextBox3.Text)
                   Nicktrashbytes.Close()
                   Form1.Button5.PerformClick()
                   ' The second click turns TextBox2 off again, so Button5 toggles it.
                   Assert.False(Form1.TextBox2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub MysteryGiftCardIsSavedAndLoadedBack()
        Ui.Run(Sub()
                   ' No record is loaded here; Form1 is shown so its menu can open MysteryGift.
                   Form1.Show()
                   Form1.MysteryGiftToolStripMenuItem.PerformClick()
                   With MysteryGift
                       .ComboBox1.SelectedItem = "Pokémon"
                       .TextBox1.Text = "Test card"
                       .TextBox2.Text = "3/7/2012"
                       .TextBox3.Text = "1234"
                       .TextBox4.Text = "12345"
                       .TextBox5.Text = "54321"
                       .ComboBox9.SelectedItem = "Ruby"
                       .TextBox6.Text = "0"
                       .ComboBox14.SelectedItem = "None"
                       .ComboBox15.SelectedItem = "Cherish Ball"
                       .ComboBox3.SelectedItem = "Master Ball"
                       .ComboBox11.SelectedItem = "Thunderbolt"
                       .ComboBox6.SelectedItem = "None"
                       .ComboBox7.SelectedItem = "None"
                       .ComboBox8.SelectedItem = "None"
                       .ComboBox12.SelectedItem = "Pikachu"
                       .ComboBox13.SelectedItem = "English"
                       .TextBox7.Text = "EVEE"
                       .ComboBox10.SelectedItem = "Random"
                       .ComboBox2.SelectedItem = "Female"
                       .ComboBox4.SelectedItem = "1"
                       .RadioButton4.Checked = True
                       .ComboBox5.SelectedItem = "Nuvema Town"
                       .TextBox8.Text = "10"
                       For Each box In { .TextBox39, .TextBox40, .TextBox41, .TextBox42, .TextBox43, .TextBox44}
                           box.Text = "31"
                       Next
                       .TextBox46.Text = "ASH"
                       .RadioButton7.Checked = True
                       Dim card = Path.Combine(Path.GetTempPath(), "pdc-tests", "card.pgf")
                       ' Deleted first so the length and byte checks read only what this save
                       ' writes.
                       File.Delete(card)
                       ' AnswerDialogs types this name into the save dialog on a later tick.
                       Ui.Files.Enqueue(card)
                       .SaveCardToolStripMenuItem.PerformClick()
                       Assert.Equal(204L, New FileInfo(card).Length)
                       ' Ruby is origin game 2.
                       Assert.Equal(2, File.ReadAllBytes(card)(4))
                       ' Fields are changed after the save, so the load has to overwrite each of
                       ' them for the asserts to pass.
                       .ComboBox12.SelectedItem = "Bulbasaur"
                       .ComboBox14.SelectedItem = "Country Ribbon"
                       ' As a card with random IVs leaves them.
                       For Each random In { .CheckBox3, .CheckBox4, .CheckBox5, .CheckBox6, .CheckBox7, .CheckBox8}
                           random.Checked = True
                       Next
                       ' The title is emptied so its restored value can only come from the file.
                       .TextBox1.Text = ""
                       Ui.Files.Enqueue(card)
                       .LoadCardToolStripMenuItem.PerformClick()
                       Assert.Equal("Pikachu", .ComboBox12.SelectedItem)
                       Assert.Equal("None", .ComboBox14.SelectedItem)
                       Assert.Equal("Test card", .TextBox1.Text)
                       Assert.Equal("Cherish Ball", .ComboBox15.SelectedItem)
                       Assert.Equal("Thunderbolt", .ComboBox11.SelectedItem)
                       Assert.Equal("Female", .ComboBox2.SelectedItem)
                       Assert.Equal("Nuvema Town", .ComboBox5.SelectedItem)
                       Assert.Equal("ASH", .TextBox46.Text)
                       ' The load cleared the random-IV flags set above; the first and last of the
                       ' six are checked.
                       Assert.False(.CheckBox3.Checked Or .CheckBox8.Checked)
                       Dim again = Path.Combine(Path.GetTempPath(), "pdc-tests", "again.pgf")
                       File.Delete(again)
                       Ui.Files.Enqueue(again)
                       .SaveCardToolStripMenuItem.PerformClick()
                       ' Saving the loaded card again must give the same bytes, so nothing stored
                       ' is lost or changed by a load and save.
                       Assert.Equal(File.ReadAllBytes(card), File.ReadAllBytes(again))
                       .Close()
                   End With
               End Sub)
    End Sub
End Class
