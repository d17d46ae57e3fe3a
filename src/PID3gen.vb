''' <summary>
''' Searches for 32-bit values built from two 16-bit outputs of a 32-bit linear congruential
''' generator, keeping those whose low byte, lowest bit and remainder mod 25 fit the chosen gender
''' ratio, ability and nature. Button1 clears ListView1 and starts BackgroundWorker1. DoWork reads
''' the form's inputs and walks 131072 seeds for the branch picked in ComboBox3, adding each hit to
''' ListView1 through Me.Invoke and pairing it with a secret id kept in sidall. RunWorkerCompleted
''' turns Button1 back on, and picking a row copies the inputs and the hit into Form1's controls.
''' srand, nrand and prand share the seed field, so each candidate must be seeded with srand before
''' any prand call.
''' </summary>
Public Class PID3gen
    ''' <summary>
    ''' Holds one secret id per result row, indexed by the same counter (num1) that numbers the rows
    ''' added to ListView1, so sidall(k) belongs to ListView1.Items(k).
    ''' ListView1_SelectedIndexChanged reads it back by row index.
    ''' </summary>
    Public sidall(100) As Integer
    ''' <summary>
    ''' Shows a fixed help text about the four methods in a message box; it reads and changes no
    ''' state.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox("Method 1 is used for some wild pokemon and for legendary/starter Pokemon and some pokemon that are battleable with overworld sprites" & Environment.NewLine & "All methods can be used for wild and hatched Pokemon", , "Methods")
    End Sub
    ''' <summary>
    ''' Starts a search. Clearing the list first is what lets DoWork use its own counter num1 as the
    ''' row index when it adds the secret-id subitem.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        ' Disabling the button keeps RunWorkerAsync from being called again while the worker is
        ' still busy, which BackgroundWorker rejects with an exception; RunWorkerCompleted enables
        ' it again.
        Button1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' The argument is untyped, so whatever numeric value DoWork passes (a Long-sized seed) is
    ''' stored as is and used by the next prand or nrand step.
    ''' </summary>
    Private Sub srand(ByVal newSeed)
        '// Sets the initial seed
        seed = newSeed
    End Sub

    ''' <summary>
    ''' Advances seed by multiplying, adding a constant and keeping the low 32 bits, then returns
    ''' the top 16 bits of the new state, so results run 0..65535. Example: from seed 0 the state
    ''' becomes 24691 and the result is 24691 &gt;&gt; 16 = 0.
    ''' </summary>
    Private Function nrand() As UInteger
        ' The And with &HFFFFFFFFL keeps only the low 32 bits, so the state always stays in
        ' 0..4294967295 and the next product stays within Long range.
        seed = (seed * 1103515245 + 24691) And &HFFFFFFFFL
        Return CUInt(seed >> 16)
    End Function
    ''' <summary>
    ''' Same step shape as nrand but with other constants. Each call moves the shared state one
    ''' step, so the number and order of prand calls after srand decide which values a caller sees.
    ''' Example: from seed 0 the state becomes 171270561 and the result is 171270561 &gt;&gt; 16 =
    ''' 2613.
    ''' </summary>
    Private Function prand() As UInteger
        '// Returns a random value between 0 and 65535 (RAND_MAX)
        seed = (seed * -289805467 + 171270561) And &HFFFFFFFFL
        Return CUInt(seed >> 16)
    End Function

    ''' <summary>
    ''' Untyped state shared by srand, nrand and prand. It is only meaningful after srand has set it
    ''' for the current candidate.
    ''' </summary>
    Dim seed
    ''' <summary>
    ''' Runs on the worker thread. Only the branch whose text equals ComboBox3.SelectedItem runs;
    ''' any other selection ends the handler with no results. The four branches share one set-up and
    ''' one matching test and differ only in where a discarded prand call sits.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Method 1 order after seeding: the first prand output is tested against the packed
        ' hp/atk/def values, and the next two outputs become the high and low halves of the
        ' candidate.
        If ComboBox3.SelectedItem = "Method 1" Then
            Dim num As Object
            ' System.Random is used only for the coin flip that picks ability 0 or 1 below. It
            ' plays no part in the seeded search.
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim ability As String = ComboBox2.SelectedItem
            ' Each text box is converted to Integer directly. The packing below keeps the three
            ' values of a group apart only when each lies in 0..31.
            Dim hpiv As Integer = TextBox44.Text
            Dim atkiv As Integer = TextBox43.Text
            Dim defiv As Integer = TextBox42.Text
            Dim spdiv As Integer = TextBox39.Text
            Dim spatkiv As Integer = TextBox41.Text
            Dim spdefiv As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            ' trainerid and secretid are used only after a hit, to find a secret id that passes
            ' the XOR test.
            Dim trainerid As Integer = TextBox3.Text
            Dim secretid As Integer = TextBox2.Text
            Dim gender As String
            Dim ratio As String
            ' First gender pass: RadioButton1 gives "Male", RadioButton2 gives "Female", and
            ' anything else gives "Unknown".
            If RadioButton1.Checked = True Then
                gender = "Male"
            ElseIf RadioButton2.Checked = True Then
                gender = "Female"
            Else
                gender = "Unknown"
            End If
            ' Turns the ratio text into a threshold for the candidate's low byte (pid Mod 256). A
            ' "Male" match needs low byte > ratio, and a "Female" match needs low byte <= ratio.
            ' Example: "75% Male-25% Female" gives 62, so low byte 100 counts as male and 40 as
            ' female.
            ratio = ComboBox1.SelectedItem
            Select Case ratio
                Case Is = "100% Male"
                    ' With -1, every low byte 0..255 is greater than the threshold, so "Male"
                    ' always matches and "Female" never does.
                    ratio = -1
                Case Is = "100% Female"
                    ' With 255, no low byte is greater, so "Male" never matches and "Female"
                    ' always does. "Genderless" uses the same threshold.
                    ratio = 255
                Case Is = "Genderless"
                    ratio = 255
                Case Is = "87.5% Male-12.5% Female"
                    ratio = 30
                Case Is = "75% Male-25% Female"
                    ratio = 62
                Case Is = "50% Male-50% Female"
                    ratio = 126
                Case Is = "25% Male-75% Female"
                    ratio = 190
                Case Is = "12.5% Male-87.5% Female"
                    ratio = 223
                ' Any unlisted text falls back to the 50/50 threshold of 126.
                Case Else
                    ratio = 126
            End Select
            Dim shiny1 As String
            If CheckBox1.Checked = True Then
                shiny1 = 1
            Else
                shiny1 = 0
            End If

            ' Second gender pass. RadioButton3 now sets "Genderless". Both "Unknown" and
            ' "Genderless" skip the gender test later, so either way every candidate passes on
            ' gender.
            If RadioButton1.Checked = True Then
                gender = "Male"
            End If
            If RadioButton2.Checked = True Then
                gender = "Female"
            End If
            If RadioButton3.Checked = True Then
                gender = "Genderless"
            End If
            ' "DW" is replaced by a random 0 or 1 (the upper bound 2 is exclusive), and the choice
            ' is written back to ComboBox2 on the UI thread, so the box shows which ability the
            ' search used.
            If ability = "DW" Then
                ability = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = ability)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                ability = rand.Next(0, 2)
            End If
            ' Folds the ability text to its parity, so 0 and 1 stay as they are and a larger
            ' number becomes 0 or 1. That parity is then compared with the candidate's lowest bit.
            ability = ability Mod 2

            Dim genderr As String
            genderr = ability
            Dim stringer As String
            stringer = ""
            Dim naturecode As String
            ' Maps the nature name to its position 0..24 in this list. A candidate matches when
            ' pid Mod 25 equals this code.
            Select Case nature
                Case Is = "Hardy"
                    naturecode = 0
                Case Is = "Lonely"
                    naturecode = 1
                Case Is = "Brave"
                    naturecode = 2
                Case Is = "Adamant"
                    naturecode = 3
                Case Is = "Naughty"
                    naturecode = 4
                Case Is = "Bold"
                    naturecode = 5
                Case Is = "Docile"
                    naturecode = 6
                Case Is = "Relaxed"
                    naturecode = 7
                Case Is = "Impish"
                    naturecode = 8
                Case Is = "Lax"
                    naturecode = 9
                Case Is = "Timid"
                    naturecode = 10
                Case Is = "Hasty"
                    naturecode = 11
                Case Is = "Serious"
                    naturecode = 12
                Case Is = "Jolly"
                    naturecode = 13
                Case Is = "Naive"
                    naturecode = 14
                Case Is = "Modest"
                    naturecode = 15
                Case Is = "Mild"
                    naturecode = 16
                Case Is = "Quiet"
                    naturecode = 17
                Case Is = "Bashful"
                    naturecode = 18
                Case Is = "Rash"
                    naturecode = 19
                Case Is = "Calm"
                    naturecode = 20
                Case Is = "Gentle"
                    naturecode = 21
                Case Is = "Sassy"
                    naturecode = 22
                Case Is = "Careful"
                    naturecode = 23
                Case Is = "Quirky"
                    naturecode = 24
            End Select
            ' Mirrors the chosen gender into Form1's radio buttons. The change goes through
            ' Me.Invoke because this code runs on the worker thread.
            If gender = "Male" Then
                Me.Invoke(Sub() Form1.RadioButton1.Checked = True)
            End If
            If gender = "Female" Then
                Me.Invoke(Sub() Form1.RadioButton2.Checked = True)
            End If
            If gender = "Unknown" Or gender = "Genderless" Then
                Me.Invoke(Sub() Form1.RadioButton3.Checked = True)
            End If
            Dim gendermatches As Boolean
            Dim abilitymatches As Boolean
            Dim naturematches As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim lowerivs As Object
            Dim upperivs As Object
            ' Packs three values into 15 bits, 5 bits each: spdiv in bits 0..4, spatkiv in bits
            ' 5..9, spdefiv in bits 10..14. Example: 31, 31 and 31 give 31 + 992 + 31744 = 32767.
            upperivs = spdiv + (spatkiv * 32) + (spdefiv * 32 * 32)
            ' Packs hpiv, atkiv and defiv the same way. This value is compared with the low 15
            ' bits of the first tested prand output.
            lowerivs = hpiv + (atkiv * 32) + (defiv * 32 * 32)
            ' Tries 131072 seeds (jj = 0..131071): 65536 with the top bit clear, then 65536 with
            ' it set.
            Do Until jj > 131071
                ' Seed layout: bits 16..30 come from upperivs and bits 0..15 from jj Mod 65536.
                ' Example: upperivs 31 and jj 70000 give 31*65536 + 4464 = 2036080, and the next
                ' step raises that to 2149519728.
                num = upperivs * 65536 + ((jj) Mod 65536)
                ' The second half of the loop sets bit 31, so both values of the top bit are
                ' searched.
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                ' Reseeds for every candidate. This is what makes the prand calls below start from
                ' this candidate's seed and not from the previous candidate's state.
                srand(num)
                Dim upper As UInteger = prand()
                ' Mod 32768 keeps the low 15 bits of the 16-bit output, the same width as
                ' lowerivs, so only seeds whose first step reproduces hp/atk/def go on.
                If upper Mod 32768 = lowerivs Then
                    ' The next two outputs are kept as Strings. The sum below converts them back
                    ' to numbers and stores the result as decimal text, which is also what
                    ' ListView1 shows.
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    ' High half times 65536 plus low half gives 0..4294967295. Example: rand1 1
                    ' and rand2 2 give "65538". Its low byte is 2, its lowest bit is 0, and 65538
                    ' Mod 25 = 13, so it fits Jolly, ability 0, and Female at ratio 126 because 2
                    ' <= 126.
                    pid = rand1 * 65536 + rand2
                    ' The low byte is compared with the ratio threshold. Any gender other than
                    ' "Male" or "Female" passes without a check.
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    Else
                        gendermatches = True
                    End If

                    ' The lowest bit of the candidate must equal the ability parity computed
                    ' above.
                    If ability = pid Mod 2 Then
                        abilitymatches = True
                    Else
                        abilitymatches = False
                    End If
                    If pid Mod 25 = naturecode Then
                        naturematches = True
                    Else
                        naturematches = False
                    End If

                    ' A row is produced only when nature, gender and ability all match. The And
                    ' evaluates all three, and each flag was set fresh for this candidate.
                    If naturematches = True And gendermatches = True And abilitymatches = True Then
                        ' The row text is the decimal candidate, added on the UI thread. Rows are
                        ' added in the same order num1 counts, so row num1 is the one just added.
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim idxor As Integer 'xoring inputs
                        ' XOR of the two ids. The test below XORs it with rand1 Xor rand2 and
                        ' accepts any result under 8, which means the two 16-bit XORs differ only
                        ' in their lowest 3 bits.
                        idxor = trainerid Xor secretid
                        Dim pidxor As Long
                        pidxor = CLng(rand2) Xor CLng(rand1)
                        ' If the entered secret id already passes, it is kept for this row without
                        ' a search.
                        If CLng(pidxor Xor idxor) < 8 Then
                            sidall(num1) = secretid
                        Else
                            ' Otherwise scans i = 0..65534 for the first secret id that passes
                            ' with this trainerid. Example: trainerid 0 and rand1 Xor rand2 = 4660
                            ' accept i from 4656 to 4663, and the scan stops at 4656.
                            i = 0
                            Do Until i >= 65535
                                idxor = trainerid Xor i
                                pidxor = CLng(rand2) Xor CLng(rand1)
                                If CLng(pidxor Xor idxor) < 8 Then
                                    sidall(num1) = i
                                    ' Setting i to 65535 ends the scan after the first hit. The
                                    ' following increment and the loop test then leave the loop.
                                    i = 65535
                                End If
                                i = i + 1
                            Loop

                        End If
                        ' Adds the secret id as a second column of row num1. This relies on
                        ' ListView1 having been cleared before the run, so the row index and num1
                        ' agree.
                        Me.Invoke(Sub() ListView1.Items(num1).SubItems.Add(sidall(num1)))
                        ' Moves on to the next row and the next sidall slot.
                        num1 = num1 + 1
                    End If

                End If

                jj = jj + 1

            Loop


        End If
        ' Method 2 uses the same set-up, packing and tests as Method 1. The only difference is one
        ' extra prand output, discarded between the tested output and the two halves.
        If ComboBox3.SelectedItem = "Method 2" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim ability As String = ComboBox2.SelectedItem
            Dim hpiv As Integer = TextBox44.Text
            Dim atkiv As Integer = TextBox43.Text
            Dim defiv As Integer = TextBox42.Text
            Dim spdiv As Integer = TextBox39.Text
            Dim spatkiv As Integer = TextBox41.Text
            Dim spdefiv As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim trainerid As Integer = TextBox3.Text
            Dim secretid As Integer = TextBox2.Text
            Dim gender As String
            Dim ratio As String
            If RadioButton1.Checked = True Then
                gender = "Male"
            ElseIf RadioButton2.Checked = True Then
                gender = "Female"
            Else
                gender = "Unknown"
            End If
            ratio = ComboBox1.SelectedItem
            Select Case ratio
                Case Is = "100% Male"
                    ratio = -1
                Case Is = "100% Female"
                    ratio = 255
                Case Is = "Genderless"
                    ratio = 255
                Case Is = "87.5% Male-12.5% Female"
                    ratio = 30
                Case Is = "75% Male-25% Female"
                    ratio = 62
                Case Is = "50% Male-50% Female"
                    ratio = 126
                Case Is = "25% Male-75% Female"
                    ratio = 190
                Case Is = "12.5% Male-87.5% Female"
                    ratio = 223
                Case Else
                    ratio = 126
            End Select
            Dim shiny1 As String
            If CheckBox1.Checked = True Then
                shiny1 = 1
            Else
                shiny1 = 0
            End If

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
                ability = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = ability)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                ability = rand.Next(0, 2)
            End If
            ability = ability Mod 2

            Dim genderr As String
            genderr = ability
            Dim stringer As String
            stringer = ""
            Dim naturecode As String
            Select Case nature
                Case Is = "Hardy"
                    naturecode = 0
                Case Is = "Lonely"
                    naturecode = 1
                Case Is = "Brave"
                    naturecode = 2
                Case Is = "Adamant"
                    naturecode = 3
                Case Is = "Naughty"
                    naturecode = 4
                Case Is = "Bold"
                    naturecode = 5
                Case Is = "Docile"
                    naturecode = 6
                Case Is = "Relaxed"
                    naturecode = 7
                Case Is = "Impish"
                    naturecode = 8
                Case Is = "Lax"
                    naturecode = 9
                Case Is = "Timid"
                    naturecode = 10
                Case Is = "Hasty"
                    naturecode = 11
                Case Is = "Serious"
                    naturecode = 12
                Case Is = "Jolly"
                    naturecode = 13
                Case Is = "Naive"
                    naturecode = 14
                Case Is = "Modest"
                    naturecode = 15
                Case Is = "Mild"
                    naturecode = 16
                Case Is = "Quiet"
                    naturecode = 17
                Case Is = "Bashful"
                    naturecode = 18
                Case Is = "Rash"
                    naturecode = 19
                Case Is = "Calm"
                    naturecode = 20
                Case Is = "Gentle"
                    naturecode = 21
                Case Is = "Sassy"
                    naturecode = 22
                Case Is = "Careful"
                    naturecode = 23
                Case Is = "Quirky"
                    naturecode = 24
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
            Dim gendermatches As Boolean
            Dim abilitymatches As Boolean
            Dim naturematches As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim lowerivs As Object
            Dim upperivs As Object
            upperivs = spdiv + (spatkiv * 32) + (spdefiv * 32 * 32)
            lowerivs = hpiv + (atkiv * 32) + (defiv * 32 * 32)
            ' Same 131072-seed walk and seed layout as the Method 1 branch.
            Do Until jj > 131071
                num = upperivs * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                Dim upper As UInteger = prand()
                ' Output 1 after seeding is tested here, just as in Method 1.
                If upper Mod 32768 = lowerivs Then
                    ' Discards output 2, so the halves come from outputs 3 and 4, not from 2 and 3
                    ' as in Method 1. Removing this call would make this branch produce exactly
                    ' the Method 1 results.
                    prand()
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    ' Combined the same way as in Method 1: the high half times 65536 plus the low
                    ' half, kept as decimal text.
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    Else
                        gendermatches = True
                    End If

                    If ability = pid Mod 2 Then
                        abilitymatches = True
                    Else
                        abilitymatches = False
                    End If
                    If pid Mod 25 = naturecode Then
                        naturematches = True
                    Else
                        naturematches = False
                    End If

                    If naturematches = True And gendermatches = True And abilitymatches = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim idxor As Integer 'xoring inputs
                        idxor = trainerid Xor secretid
                        Dim pidxor As Long
                        pidxor = CLng(rand2) Xor CLng(rand1)
                        ' Same secret-id rule as Method 1: keep the entered id if the XOR test
                        ' passes, else scan for the first passing id.
                        If CLng(pidxor Xor idxor) < 8 Then
                            sidall(num1) = secretid
                        Else
                            i = 0
                            Do Until i >= 65535
                                idxor = trainerid Xor i
                                pidxor = CLng(rand2) Xor CLng(rand1)
                                If CLng(pidxor Xor idxor) < 8 Then
                                    sidall(num1) = i
                                    i = 65535
                                End If
                                i = i + 1
                            Loop

                        End If
                        ' Pairs the secret id with row num1, which matches the row just added
                        ' because the list starts empty.
                        Me.Invoke(Sub() ListView1.Items(num1).SubItems.Add(sidall(num1)))
                        num1 = num1 + 1
                    End If

                End If

                jj = jj + 1

            Loop


        End If

        ' Method 3 uses the same set-up as Method 1, except that one prand output is discarded
        ' between the high and the low half.
        If ComboBox3.SelectedItem = "Method 3" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim ability As String = ComboBox2.SelectedItem
            Dim hpiv As Integer = TextBox44.Text
            Dim atkiv As Integer = TextBox43.Text
            Dim defiv As Integer = TextBox42.Text
            Dim spdiv As Integer = TextBox39.Text
            Dim spatkiv As Integer = TextBox41.Text
            Dim spdefiv As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim trainerid As Integer = TextBox3.Text
            Dim secretid As Integer = TextBox2.Text
            Dim gender As String
            Dim ratio As String
            If RadioButton1.Checked = True Then
                gender = "Male"
            ElseIf RadioButton2.Checked = True Then
                gender = "Female"
            Else
                gender = "Unknown"
            End If
            ratio = ComboBox1.SelectedItem
            Select Case ratio
                Case Is = "100% Male"
                    ratio = -1
                Case Is = "100% Female"
                    ratio = 255
                Case Is = "Genderless"
                    ratio = 255
                Case Is = "87.5% Male-12.5% Female"
                    ratio = 30
                Case Is = "75% Male-25% Female"
                    ratio = 62
                Case Is = "50% Male-50% Female"
                    ratio = 126
                Case Is = "25% Male-75% Female"
                    ratio = 190
                Case Is = "12.5% Male-87.5% Female"
                    ratio = 223
                Case Else
                    ratio = 126
            End Select
            Dim shiny1 As String
            If CheckBox1.Checked = True Then
                shiny1 = 1
            Else
                shiny1 = 0
            End If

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
                ability = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = ability)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                ability = rand.Next(0, 2)
            End If
            ability = ability Mod 2

            Dim genderr As String
            genderr = ability
            Dim stringer As String
            stringer = ""
            Dim naturecode As String
            Select Case nature
                Case Is = "Hardy"
                    naturecode = 0
                Case Is = "Lonely"
                    naturecode = 1
                Case Is = "Brave"
                    naturecode = 2
                Case Is = "Adamant"
                    naturecode = 3
                Case Is = "Naughty"
                    naturecode = 4
                Case Is = "Bold"
                    naturecode = 5
                Case Is = "Docile"
                    naturecode = 6
                Case Is = "Relaxed"
                    naturecode = 7
                Case Is = "Impish"
                    naturecode = 8
                Case Is = "Lax"
                    naturecode = 9
                Case Is = "Timid"
                    naturecode = 10
                Case Is = "Hasty"
                    naturecode = 11
                Case Is = "Serious"
                    naturecode = 12
                Case Is = "Jolly"
                    naturecode = 13
                Case Is = "Naive"
                    naturecode = 14
                Case Is = "Modest"
                    naturecode = 15
                Case Is = "Mild"
                    naturecode = 16
                Case Is = "Quiet"
                    naturecode = 17
                Case Is = "Bashful"
                    naturecode = 18
                Case Is = "Rash"
                    naturecode = 19
                Case Is = "Calm"
                    naturecode = 20
                Case Is = "Gentle"
                    naturecode = 21
                Case Is = "Sassy"
                    naturecode = 22
                Case Is = "Careful"
                    naturecode = 23
                Case Is = "Quirky"
                    naturecode = 24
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
            Dim gendermatches As Boolean
            Dim abilitymatches As Boolean
            Dim naturematches As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim lowerivs As Object
            Dim upperivs As Object
            upperivs = spdiv + (spatkiv * 32) + (spdefiv * 32 * 32)
            lowerivs = hpiv + (atkiv * 32) + (defiv * 32 * 32)
            Do Until jj > 131071
                num = upperivs * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                Dim upper As UInteger = prand()
                ' Output 1 after seeding is tested against the packed hp/atk/def values.
                If upper Mod 32768 = lowerivs Then

                    ' The high half is output 2, as in Method 1.
                    Dim rand1 As String = prand()
                    ' Discards output 3, so the low half is output 4. Moving this call before the
                    ' line above would turn the branch into Method 2.
                    prand()


                    Dim rand2 As String = prand()
                    ' With the halves taken from outputs 2 and 4, the same nature, gender and
                    ' ability tests as in the other branches follow.
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    Else
                        gendermatches = True
                    End If

                    If ability = pid Mod 2 Then
                        abilitymatches = True
                    Else
                        abilitymatches = False
                    End If
                    If pid Mod 25 = naturecode Then
                        naturematches = True
                    Else
                        naturematches = False
                    End If

                    If naturematches = True And gendermatches = True And abilitymatches = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim idxor As Integer 'xoring inputs
                        idxor = trainerid Xor secretid
                        Dim pidxor As Long
                        pidxor = CLng(rand2) Xor CLng(rand1)
                        ' Same secret-id rule as the earlier branches.
                        If CLng(pidxor Xor idxor) < 8 Then
                            sidall(num1) = secretid
                        Else
                            i = 0
                            Do Until i >= 65535
                                idxor = trainerid Xor i
                                pidxor = CLng(rand2) Xor CLng(rand1)
                                If CLng(pidxor Xor idxor) < 8 Then
                                    sidall(num1) = i
                                    i = 65535
                                End If
                                i = i + 1
                            Loop

                        End If
                        Me.Invoke(Sub() ListView1.Items(num1).SubItems.Add(sidall(num1)))
                        num1 = num1 + 1
                    End If

                End If

                jj = jj + 1

            Loop


        End If
        ' Method 4 uses the same set-up as Method 1, except that one prand output is discarded
        ' right after seeding, before the tested output.
        If ComboBox3.SelectedItem = "Method 4" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim ability As String = ComboBox2.SelectedItem
            Dim hpiv As Integer = TextBox44.Text
            Dim atkiv As Integer = TextBox43.Text
            Dim defiv As Integer = TextBox42.Text
            Dim spdiv As Integer = TextBox39.Text
            Dim spatkiv As Integer = TextBox41.Text
            Dim spdefiv As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim trainerid As Integer = TextBox3.Text
            Dim secretid As Integer = TextBox2.Text
            Dim gender As String
            Dim ratio As String
            If RadioButton1.Checked = True Then
                gender = "Male"
            ElseIf RadioButton2.Checked = True Then
                gender = "Female"
            Else
                gender = "Unknown"
            End If
            ratio = ComboBox1.SelectedItem
            Select Case ratio
                Case Is = "100% Male"
                    ratio = -1
                Case Is = "100% Female"
                    ratio = 255
                Case Is = "Genderless"
                    ratio = 255
                Case Is = "87.5% Male-12.5% Female"
                    ratio = 30
                Case Is = "75% Male-25% Female"
                    ratio = 62
                Case Is = "50% Male-50% Female"
                    ratio = 126
                Case Is = "25% Male-75% Female"
                    ratio = 190
                Case Is = "12.5% Male-87.5% Female"
                    ratio = 223
                Case Else
                    ratio = 126
            End Select
            Dim shiny1 As String
            If CheckBox1.Checked = True Then
                shiny1 = 1
            Else
                shiny1 = 0
            End If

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
                ability = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = ability)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                ability = rand.Next(0, 2)
            End If
            ability = ability Mod 2

            Dim genderr As String
            genderr = ability
            Dim stringer As String
            stringer = ""
            Dim naturecode As String
            Select Case nature
                Case Is = "Hardy"
                    naturecode = 0
                Case Is = "Lonely"
                    naturecode = 1
                Case Is = "Brave"
                    naturecode = 2
                Case Is = "Adamant"
                    naturecode = 3
                Case Is = "Naughty"
                    naturecode = 4
                Case Is = "Bold"
                    naturecode = 5
                Case Is = "Docile"
                    naturecode = 6
                Case Is = "Relaxed"
                    naturecode = 7
                Case Is = "Impish"
                    naturecode = 8
                Case Is = "Lax"
                    naturecode = 9
                Case Is = "Timid"
                    naturecode = 10
                Case Is = "Hasty"
                    naturecode = 11
                Case Is = "Serious"
                    naturecode = 12
                Case Is = "Jolly"
                    naturecode = 13
                Case Is = "Naive"
                    naturecode = 14
                Case Is = "Modest"
                    naturecode = 15
                Case Is = "Mild"
                    naturecode = 16
                Case Is = "Quiet"
                    naturecode = 17
                Case Is = "Bashful"
                    naturecode = 18
                Case Is = "Rash"
                    naturecode = 19
                Case Is = "Calm"
                    naturecode = 20
                Case Is = "Gentle"
                    naturecode = 21
                Case Is = "Sassy"
                    naturecode = 22
                Case Is = "Careful"
                    naturecode = 23
                Case Is = "Quirky"
                    naturecode = 24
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
            Dim gendermatches As Boolean
            Dim abilitymatches As Boolean
            Dim naturematches As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim lowerivs As Object
            Dim upperivs As Object
            upperivs = spdiv + (spatkiv * 32) + (spdefiv * 32 * 32)
            lowerivs = hpiv + (atkiv * 32) + (defiv * 32 * 32)
            ' Same seed walk. Because of the discard below, each seed's tested output is step 2,
            ' not step 1.
            Do Until jj > 131071
                num = upperivs * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                ' Discards output 1. The tested value is output 2, and the halves are outputs 3
                ' and 4, so every step shifts by one compared with Method 1.
                prand()
                Dim upper As UInteger = prand()
                ' The tested output's low 15 bits must still equal the packed hp/atk/def value.
                If upper Mod 32768 = lowerivs Then
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    ' Halves from outputs 3 and 4, combined as in the other branches.
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            gendermatches = True
                        Else
                            gendermatches = False
                        End If
                    Else
                        gendermatches = True
                    End If

                    If ability = pid Mod 2 Then
                        abilitymatches = True
                    Else
                        abilitymatches = False
                    End If
                    If pid Mod 25 = naturecode Then
                        naturematches = True
                    Else
                        naturematches = False
                    End If

                    If naturematches = True And gendermatches = True And abilitymatches = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim idxor As Integer 'xoring inputs
                        idxor = trainerid Xor secretid
                        Dim pidxor As Long
                        pidxor = CLng(rand2) Xor CLng(rand1)
                        ' Same secret-id rule as the earlier branches.
                        If CLng(pidxor Xor idxor) < 8 Then
                            sidall(num1) = secretid
                        Else
                            i = 0
                            Do Until i >= 65535
                                idxor = trainerid Xor i
                                pidxor = CLng(rand2) Xor CLng(rand1)
                                If CLng(pidxor Xor idxor) < 8 Then
                                    sidall(num1) = i
                                    i = 65535
                                End If
                                i = i + 1
                            Loop

                        End If
                        ' Same row pairing by num1 as the earlier branches.
                        Me.Invoke(Sub() ListView1.Items(num1).SubItems.Add(sidall(num1)))
                        num1 = num1 + 1
                    End If

                End If

                jj = jj + 1

            Loop


        End If

    End Sub

    ''' <summary>
    ''' Raised on the UI thread after DoWork returns, whether or not anything matched, so Button1
    ''' becomes clickable again.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads a chosen result into Form1. It finds the row, settles the secret id and CheckBox1,
    ''' then copies the search inputs, the chosen value and the id into Form1's controls.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' When the selection is cleared, SelectedItems(0) throws on its first use, and the empty
        ' Catch ends the handler.
        Try

            Dim n As Integer = 0
            Dim selected As Integer = 0
            ' Finds the row index by comparing each row's text with the selected text. If two rows
            ' hold the same value, the last one wins, and its sidall entry is used.
            Do Until n >= ListView1.Items.Count
                If ListView1.Items(n).Text = ListView1.SelectedItems(0).Text Then
                    selected = n

                End If

                n = n + 1
            Loop
            ' This compares the row's secret id with the value Form1 held before this handler.
            ' Form1.TextBox13 is overwritten only further down, so this test must stay ahead of
            ' that line.
            If sidall(selected) = Form1.TextBox13.Text Then
                CheckBox1.Checked = True
            ElseIf CheckBox1.Checked = True Then
                TextBox2.Text = sidall(selected)
            End If
            ' Copies ability, nature and the six stat boxes to Form1, field by field under the
            ' same control names.
            Form1.ComboBox16.SelectedItem = ComboBox2.SelectedItem
            Form1.ComboBox10.SelectedItem = ComboBox10.SelectedItem
            Form1.TextBox44.Text = TextBox44.Text
            Form1.TextBox43.Text = TextBox43.Text
            Form1.TextBox42.Text = TextBox42.Text
            Form1.TextBox41.Text = TextBox41.Text
            Form1.TextBox40.Text = TextBox40.Text
            Form1.TextBox39.Text = TextBox39.Text

            ' Copies all three gender radio states to Form1 directly, so Form1 follows this form's
            ' current choice.
            Form1.RadioButton1.Checked = RadioButton1.Checked
            Form1.RadioButton2.Checked = RadioButton2.Checked
            Form1.RadioButton3.Checked = RadioButton3.Checked
            ' The selected row's text is the decimal candidate value, shown here and in
            ' Form1.TextBox1.
            TextBox1.Text = ListView1.SelectedItems(0).Text

            ' Form1 receives the secret id only after the possible replacement above, so it gets
            ' the row's id when CheckBox1 was set.
            Form1.TextBox13.Text = TextBox2.Text
            Form1.TextBox1.Text = ListView1.SelectedItems(0).Text
            ' Form1.CheckBox6 is set to match CheckBox1, including the case where the comparison
            ' above just turned CheckBox1 on.
            If CheckBox1.Checked = True Then
                Form1.CheckBox6.Checked = True
            Else
                Form1.CheckBox6.Checked = False
            End If
        Catch
        End Try
    End Sub
End Class
