''' <summary>
''' A Windows Forms editor for one Pokémon record: it fills its lookup lists on load and hands
''' loading, saving and the encrypted variants to Loadpkm, Savepkm, loadencrypted and saveencrypted,
''' with the file dialogs picked first. The flags loaded and ready are shared with the edit
''' handlers, which skip recalculation while a file is being read and guard against the EXP and
''' level boxes updating each other in a loop. The nickname box and the 11-unit trash-byte box stay
''' in step unless manual trash editing is on. Other buttons and menus open PID generators, the
''' legality and moveset reports, and the online forms.
''' </summary>
Public Class Form1

    ' Origin generation (3, 4 or 5) of the loaded record, set by Loadpkm from the origin-game byte.
    Public gen As Integer
    ' While 0, the name and level/EXP handlers below do nothing.
    Public ready As Integer = 1
    ' True for the whole of Loadpkm.loadpkm, so the edit handlers leave the file's values alone.
    Public loaded As Boolean
    ' Password of the community site's accounts (siteuser, ftpuser, uploaduser, chatuser).
    Public ftpass As String = "YOUR_FTP_PASSWORD"
    ''' <summary>
    ''' Read only by the legality message; dwgen4 counts as invalid only when it is exactly "DW".
    ''' </summary>
    Public dwgen4, genderratio, abilitychanged, invalidlocation As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Items are added from species 1, so list index i holds species i + 1.
        For i = 1 To 649
            ComboBox12.Items.Add(pkmid(i))
        Next
        For i = 0 To 626
            Dim item As String = itemidcard(i)
            ' Skipping duplicate names means a name's list position can stop matching its item ID,
            ' so the index is not usable as an ID.
            If Not ComboBox3.Items.Contains(item) Then ComboBox3.Items.Add(item)
        Next
        For i = 0 To 559
            ComboBox5.Items.Add(moveid.movefromid(i))
        Next
        ' Copies ComboBox5's items, so this must run after the move loop above; earlier, the three
        ' boxes would stay empty.
        For Each moves In {ComboBox6, ComboBox7, ComboBox8}
            moves.Items.AddRange(ComboBox5.Items.Cast(Of Object).ToArray())
        Next
        specabchange()
        ' Codes 0 to 143 plus the listed extra codes; empty and repeated place names are skipped,
        ' and both boxes get the same list in the same order.
        For Each code In Enumerable.Range(0, 144).Concat({2000, 30001, 30002, 30015, 40001, 40002, 40006, 40050, 40059, 40069, 60002})
            Dim place As String = locid(code)
            If place <> "" And Not ComboBox1.Items.Contains(place) Then
                ComboBox1.Items.Add(place)
                ComboBox2.Items.Add(place)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gen 4 and 5 nicknames keep the 11 units Loadpkm decoded into TextBox2.
    ''' </summary>
    Public Sub trashbyte54()
        palpark()
    End Sub

    ''' <summary>
    ''' Keeps TextBox2's 11 decoded units. A unit after the end mark that is neither 0000 nor FFFF
    ''' is trash, and turns on manual trash-byte editing as MysteryGift does.
    ''' </summary>
    Public Sub palpark()
        ' Split on backslash and drop the first part, the name text. For "Ab\FFFF\0000" the units
        ' are FFFF and 0000, so nothing changes; "Ab\FFFF\1234" turns manual mode on. Nothing here
        ' turns it back off.
        For Each unit As String In TextBox2.Text.Split("\").Skip(1)
            If unit <> "0000" And unit <> "FFFF" Then
                TextBox2.Enabled = True
                Button5.Text = "Auto"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shiny when (PID high 16 bits Xor low 16 bits) Xor (ID Xor SID) is 8 or less, as in PID.vb.
    ''' </summary>
    Public Sub pidupdate()
        ' The PID text must be a whole number that fits in UInt32, or the conversion throws.
        Dim pidnum As UInt32 = CType(TextBox1.Text, UInt32)
        ' Example: PID &H12345678 gives &H1234 Xor &H5678 = &H444C (17484); with 17484 and 0 in
        ' the two ID boxes the result is 0, so shiny. The limit 8 is inclusive.
        CheckBox6.Checked = ((pidnum >> 16) Xor (pidnum And &HFFFF) Xor CInt(TextBox14.Text) Xor CInt(TextBox13.Text)) <= 8
    End Sub

    Private Sub LoadToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles LoadToolStripMenuItem3.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Loadpkm.loadpkm()
    End Sub

    Private Sub LoadEncryptedPkmToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LoadEncryptedPkmToolStripMenuItem1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then loadencrypted()
    End Sub

    Private Sub SaveToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem3.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then Savepkm.savepkm()
    End Sub

    Private Sub SaveEncryptedPkmToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SaveEncryptedPkmToolStripMenuItem1.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Savepkm.savepkm()
            saveencrypted()
        End If
    End Sub

    Private Sub ComboBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox12.SelectedIndexChanged
        ' Only user changes recompute the gender ratio, so a loaded file's values stay as read.
        If loaded = False Then genderratioupdate()
    End Sub

    ' A typed nickname becomes TextBox2's 11 units, as Loadpkm shows a plain name, unless the
    ' trash bytes are edited by hand.
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ' TextBox2 disabled means automatic trash bytes.
        If loaded = False And ready = 1 And TextBox2.Enabled = False Then
            ' Name length n gives n characters, one FFFF and 10 - n zero units, 11 in all; "Ab"
            ' gets 8 zeros. Names over 10 characters give a negative count, which
            ' Enumerable.Repeat throws on.
            TextBox2.Text = TextBox3.Text & "\FFFF" & String.Concat(Enumerable.Repeat("\0000", 10 - TextBox3.Text.Length))
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If loaded = False And ready = 1 Then
            ' With ready at 0, the TextBox16 handler ignores the EXP written here, so the two
            ' handlers cannot call each other without end.
            ready = 0
            TextBox16.Text = explist()
            ready = 1
        End If
    End Sub

    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        If loaded = False And ready = 1 Then
            ' Same guard in reverse, so any write levelcalc makes to TextBox4 does not re-enter
            ' TextBox4_TextChanged.
            ready = 0
            levelcalc()
            ready = 1
        End If
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        english()
    End Sub

    Private Sub EspañolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EspañolToolStripMenuItem.Click
        spanish()
    End Sub

    Private Sub LegalityAnalysisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LegalityAnalysisToolStripMenuItem.Click
        MsgBox("Ability: " & abilitychanged & Environment.NewLine &
               "Location met: " & invalidlocation & Environment.NewLine &
               "DW ability on a gen 3/4 pkm: " & If(dwgen4 = "DW", "Invalid", "Valid"), , "Legality Analysis")
    End Sub

    Private Sub LegalityAnalysisLoadToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LegalityAnalysisLoadToolStripMenuItem1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Loadpkm.loadpkm()
            LegalityAnalysisToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim report As String = ""
        ' Each pair links a move box to its PP box; the PP box numbers run downward as the moves
        ' go up.
        For Each slot In {(ComboBox5, TextBox34), (ComboBox6, TextBox33), (ComboBox7, TextBox32), (ComboBox8, TextBox31)}
            ' Shows the stored PP beside the value movepp returns for that move name.
            report &= slot.Item1.Text & ": " & slot.Item2.Text & " PP, " & movepp(slot.Item1.Text) & " PP" & Environment.NewLine
        Next
        MsgBox(report, , "Moveset Analysis")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        genderratioupdate()
        ' Gens 3 and 4 get both ID fields copied into their own generator; any other value,
        ' including 0 before a load, opens PID with the ComboBox16 choice.
        Select Case gen
            Case 3
                PID3gen.TextBox3.Text = TextBox14.Text
                PID3gen.TextBox2.Text = TextBox13.Text
                PID3gen.Show()
            Case 4
                PID4gen.TextBox3.Text = TextBox14.Text
                PID4gen.TextBox2.Text = TextBox13.Text
                PID4gen.Show()
            Case Else
                PID.ComboBox2.SelectedItem = ComboBox16.SelectedItem
                PID.Show()
        End Select
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Turning manual mode off leaves TextBox2 as it is until the nickname changes again.
        If TextBox2.Enabled Then
            TextBox2.Enabled = False
            Button5.Text = "Manual"
        Else
            TextBox2.Enabled = True
            Button5.Text = "Auto"
            Nicktrashbytes.TextBox2.Text = TextBox3.Text
            Nicktrashbytes.TextBox3.Text = TextBox2.Text
            Nicktrashbytes.Show()
        End If
    End Sub

    Private Sub MysteryGiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MysteryGiftToolStripMenuItem.Click
        MysteryGift.Show()
    End Sub

    Private Sub DownloadEventPkmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadEventPkmToolStripMenuItem.Click
        ' The list is loaded before the modal dialog opens, so it shows current entries.
        Pkmupload.loadlist()
        Publicpkm.ShowDialog()
    End Sub

    Private Sub PrivatePkmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrivatePkmToolStripMenuItem.Click
        Login.loadusers()
        Login.ShowDialog()
    End Sub

    Private Sub ChatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChatToolStripMenuItem.Click
        Login.loadusers()
        ' Copied after loadusers, so Chatlogin receives what that call set on Login.
        Chatlogin.user = Login.user
        Chatlogin.pass = Login.pass
        Chatlogin.ShowDialog()
    End Sub

    Private Sub SendMessageReportBugToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendMessageReportBugToolStripMenuItem.Click
        Report.ShowDialog()
    End Sub
End Class
