''' <summary>
''' Searches for 32-bit PIDs whose IVs, nature, gender and ability match what the user entered, and
''' finds a secret ID that makes each one shiny. Button1 starts BackgroundWorker1. Its DoWork packs
''' the six IVs into two 15-bit numbers and tries every seed whose bits 16 to 30 hold the upper
''' number. For each seed it steps a 32-bit multiply-add generator once to test the lower IVs, then
''' twice more for the PID's high and low words. Matching PIDs are added to ListView1 through
''' Invoke, and sidall keeps each row's SID at the same index. Selecting a row copies the inputs,
''' PID and SID into Form1.
''' </summary>
Public Class PID4gen
    ' This generates possible 4 Gen PIDs from the IVs, nature, ability and gender.
    ' It also can find the shiny SID for each of them.
    Public sidall(100) As Integer
    ''' <summary>
    ''' The button stays disabled until RunWorkerCompleted turns it back on. This stops a second
    ''' RunWorkerAsync while the worker is busy, which BackgroundWorker rejects with an exception.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        Button1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The generator state is kept between calls, so each prand or nrand continues from the value
    ''' the previous call left behind. srand must be called first to set the starting point.
    ''' </summary>
    Dim seed
    ' Random Generator
    Private Sub srand(ByVal newSeed)
        seed = newSeed
    End Sub
    ' Game Random Numbers
    Private Function nrand() As UInt32
        ' The And mask keeps only the low 32 bits of multiply-plus-add, which is arithmetic modulo
        ' 2^32. The shift returns the top 16 of those bits.
        seed = seed * 1103515245 + 24691 And 4294967295L
        Return seed >> 16
    End Function
    Private Function prand() As UInt32
        seed = seed * &HEEB9EB65 + &HA3561A1 And 4294967295L
        Return seed >> 16
    End Function

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim r As New Random
        Dim i As Integer
        Dim spatkiv As Integer
        Dim spdefiv As Integer
        Dim formname As String
        Dim hpiv As Integer
        Dim atkiv As Integer
        Dim defiv As Integer
        Dim trainerid As Integer
        Dim spdiv As Integer
        Dim Shinyall As Boolean
        Dim shinyText As String
        Dim secretid As Integer
        Dim gender As String
        Dim pid As String
        Dim shinyval As String
        Dim abilitybit As String
        Dim naturenum As String
        Dim gendermatches As Boolean
        Dim naturematches As Boolean
        Dim abilitymatches As Boolean
        Dim startseed As Object
        Dim idxor As Integer
        Dim pidxor As Long

        Dim selectednature As String
        Dim ability As String

        ' The IV text boxes are converted to Integer on assignment. Text that is not a number
        ' throws inside DoWork, and the worker then ends with that error.
        selectednature = ComboBox10.SelectedItem
        ability = ComboBox2.SelectedItem
        hpiv = TextBox44.Text
        atkiv = TextBox43.Text
        defiv = TextBox42.Text
        spdiv = TextBox39.Text
        spatkiv = TextBox41.Text
        spdefiv = TextBox40.Text
        formname = Form1.ComboBox14.SelectedItem
        Shinyall = Form1.CheckBox7.Checked
        trainerid = TextBox3.Text
        secretid = TextBox2.Text
        If RadioButton1.Checked = True Then
            gender = "Male"
        ElseIf RadioButton2.Checked = True Then
            gender = "Female"
        Else
            gender = "Unknown"
        End If
        ' Here we use the game's values.
        Dim ratio As String
        ' ratio is the gender threshold used later on the PID's low byte. For example, 30 means
        ' low bytes 0 to 30 give female and 31 to 255 give male. Text that is not listed here
        ' falls back to 126.
        ratio = Me.ComboBox1.SelectedItem
        Select Case ratio
            Case "100% Male"
                ratio = -1
            Case "100% Female"
                ratio = 255
            Case "Genderless"
                ratio = 255
            Case "87.5% Male-12.5% Female"
                ratio = 30
            Case "75% Male-25% Female"
                ratio = 62
            Case "50% Male-50% Female"
                ratio = 126
            Case "25% Male-75% Female"
                ratio = 190
            Case "12.5% Male-87.5% Female"
                ratio = 223
            Case Else
                ratio = 126
        End Select
        ' Shiny values
        If CheckBox1.Checked Then
            shinyval = 1
        Else
            shinyval = 0
        End If
        ' These lines run again after the earlier If block. A checked RadioButton3 therefore gives
        ' "Genderless" instead of "Unknown". Both values skip the gender test below.
        If RadioButton1.Checked = True Then
            gender = "Male"
        End If
        If RadioButton2.Checked = True Then
            gender = "Female"
        End If
        If RadioButton3.Checked = True Then
            gender = "Genderless"
        End If
        If ability = "DW" Then
            ' Random.Next excludes its upper bound, so these branches pick method 0 or 1.
            ability = r.Next(0, 2)
            Me.Invoke(Sub() ComboBox2.SelectedItem = ability)
        ElseIf formname = "Shaymin Land Form" Or _
                    formname = "Shaymin Sky Form" Or _
                    formname = "Giratina Altered Form" Or _
                    formname = "Giratina Origin Form" Then
            ability = r.Next(0, 2)
        End If
        ' Whatever the ability value is, only its parity is kept. It must equal the PID's lowest
        ' bit.
        ability = ability Mod 2
        abilitybit = ability
        shinyText = ""
        ' The nature index is the position in this list, and it must equal pid Mod 25. For
        ' example, a PID of 1003 gives 1003 Mod 25 = 3, which is Adamant.
        Select Case selectednature
            Case "Hardy"
                naturenum = 0
            Case "Lonely"
                naturenum = 1
            Case "Brave"
                naturenum = 2
            Case "Adamant"
                naturenum = 3
            Case "Naughty"
                naturenum = 4
            Case "Bold"
                naturenum = 5
            Case "Docile"
                naturenum = 6
            Case "Relaxed"
                naturenum = 7
            Case "Impish"
                naturenum = 8
            Case "Lax"
                naturenum = 9
            Case "Timid"
                naturenum = 10
            Case "Hasty"
                naturenum = 11
            Case "Serious"
                naturenum = 12
            Case "Jolly"
                naturenum = 13
            Case "Naive"
                naturenum = 14
            Case "Modest"
                naturenum = 15
            Case "Mild"
                naturenum = 16
            Case "Quiet"
                naturenum = 17
            Case "Bashful"
                naturenum = 18
            Case "Rash"
                naturenum = 19
            Case "Calm"
                naturenum = 20
            Case "Gentle"
                naturenum = 21
            Case "Sassy"
                naturenum = 22
            Case "Careful"
                naturenum = 23
            Case "Quirky"
                naturenum = 24
        End Select
        If gender = "Male" Then
            Me.Invoke(Sub() Form1.RadioButton1.Checked = True)
        End If
        If gender = "Female" Then
            Me.Invoke(Sub() Form1.RadioButton2.Checked = True)
        End If
        If gender = "Unknown" Or gender = "Genderless" Then
            Me.Invoke(Sub() Form1.RadioButton3.Checked = True)
        End If

        i = 0
        Dim listIndex As Integer = 0

        Dim pidhigh As String
        Dim pidlow As String
        Dim seedivs As UInt32
        Dim candidatesid As Integer = 0


        ' Each IV takes 5 bits: speed in bits 0 to 4, special attack in bits 5 to 9 and special
        ' defence in bits 10 to 14. For example, 1, 2 and 3 give 1 + 64 + 3072 = 3137. All 31s
        ' give 32767.
        Dim upperivs As Object = (spdiv + (spatkiv * 32) + (spdefiv * 1024))
        ' HP, attack and defence are packed the same way into the 15-bit value that the first
        ' prand result is compared with.
        Dim lowerivs As Object = (hpiv + (atkiv * 32) + (defiv * 1024))

        ' 131072 iterations cover both values of bit 31, each with all 65536 low halves.
        While i <= 131071

            ' upperivs times 65536 fills bits 16 to 30, so bit 31 stays free.
            startseed = (upperivs * 65536) + (i Mod 65536)
            ' The high half is upperivs. The low half advances by one.
            If i >= 65536 Then
                ' Adding 2^31 sets bit 31 for the second half of the loop. The upper IVs in bits
                ' 16 to 30 are left unchanged.
                startseed = startseed + 2147483648
            End If

            ' Calcuates based on the previous seed.
            srand(startseed)
            ' Makes a number.
            seedivs = prand()
            ' Mod 32768 drops the top bit of the 16-bit result so it can match the fifteen-bit
            ' lowerivs.
            If seedivs Mod 32768 = lowerivs Then
                ' Now we get the high PID.
                pidhigh = prand()
                ' The PID's high word comes from the second generator step and its low word from
                ' the third, so the order of these two calls matters.
                pidlow = prand()
                ' Finalizes everything.
                pid = pidhigh * 65536 + pidlow
                If gender = "Male" Then
                    ' The low byte is checked against ratio; with -1 every byte counts as
                    ' male, with 255 none does.
                    If pid Mod 256 > ratio Then
                        gendermatches = 1
                    Else
                        gendermatches = 0
                    End If
                ElseIf gender = "Female" Then
                    If pid Mod 256 <= ratio Then
                        gendermatches = 1
                    Else
                        gendermatches = 0
                    End If
                Else
                    gendermatches = 1
                End If

                ' Checks if the ability corresponds to the PID.
                If ability = pid Mod 2 Then
                    abilitymatches = 1
                Else
                    abilitymatches = 0

                End If
                ' Checks if nature and PID correspond to each other.
                If pid Mod 25 = naturenum Then
                    naturematches = 1
                Else
                    naturematches = 0
                End If

                'Checks if PID is correct.
                If naturematches And gendermatches And abilitymatches Then
                    ' Sets the outputs
                    Me.Invoke(Sub() ListView1.Items.Add(pid))

                    ' Makes the shiny SID.
                    idxor = trainerid Xor secretid
                    ' A PID is shiny for a trainer when (pidhigh Xor pidlow) Xor (TID Xor SID) is
                    ' below 8. The entered SID is kept if it already passes.
                    pidxor = CLng(pidlow) Xor CLng(pidhigh)
                    ' trainerid holds TextBox3, the ID; a match is accepted when the XOR result is
                    ' below 8.
                    If (pidxor Xor idxor) < 8 Then
                        sidall(listIndex) = secretid
                    Else
                        candidatesid = 0
                        ' That checks every single SID
                        While candidatesid < 65535
                            idxor = trainerid Xor candidatesid
                            pidxor = CLng(pidlow) Xor CLng(pidhigh)
                            If (pidxor Xor idxor) < 8 Then
                                ' Makes the outputs equal the actual SID if one is found.
                                sidall(listIndex) = candidatesid
                                ' Setting candidatesid to 65535 ends the loop after the next
                                ' increment.
                                candidatesid = 65535
                            End If
                            candidatesid = candidatesid + 1
                        End While
                    End If
                    ' Invoke runs on the UI thread and waits for it to finish, so the row added
                    ' above already exists when its SID subitem is added at listIndex.
                    Me.Invoke(Sub() ListView1.Items(listIndex).SubItems.Add(sidall(listIndex)))
                    listIndex = listIndex + 1
                End If

            End If

            i = i + 1
        End While

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs after DoWork finishes, whether or not it threw, so the button is always enabled
        ' again.
        Button1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared. SelectedItems(0) then
        ' throws, and the empty Catch ignores it.
        Try
            'Sets the outputs of Form1
            Dim k As Integer = 0
            Dim c As Integer = 0
            While k < ListView1.Items.Count
                ' If several rows have the same PID text, c ends at the last of them.
                If ListView1.Items.Item(k).Text = ListView1.SelectedItems(0).Text Then
                    c = k
                End If
                k = k + 1
            End While
            ' When the found SID already equals Form1's SID, the shiny box is ticked. Otherwise
            ' the found SID is copied into TextBox2, but only when shiny is already requested.
            If sidall(c) = Form1.TextBox13.Text Then
                CheckBox1.Checked = True
            Else
                If CheckBox1.Checked = True Then
                    TextBox2.Text = sidall(c)
                End If
            End If
            Form1.ComboBox16.SelectedItem = ComboBox2.SelectedItem
            Form1.ComboBox10.SelectedItem = ComboBox10.SelectedItem
            Form1.TextBox44.Text = TextBox44.Text
            Form1.TextBox43.Text = TextBox43.Text
            Form1.TextBox42.Text = TextBox42.Text
            Form1.TextBox41.Text = TextBox41.Text
            Form1.TextBox40.Text = TextBox40.Text
            Form1.TextBox39.Text = TextBox39.Text
            Form1.RadioButton1.Checked = RadioButton1.Checked
            Form1.RadioButton2.Checked = RadioButton2.Checked
            Form1.RadioButton3.Checked = RadioButton3.Checked
            TextBox1.Text = ListView1.SelectedItems(0).Text
            ' TextBox2 may have just been given the row's SID above, so Form1 receives the shiny
            ' SID.
            Form1.TextBox13.Text = TextBox2.Text
            Form1.TextBox1.Text = ListView1.SelectedItems(0).Text
            If CheckBox1.Checked = True Then
                Form1.CheckBox6.Checked = True
            Else
                Form1.CheckBox6.Checked = False
            End If
        Catch
        End Try
    End Sub
End Class
