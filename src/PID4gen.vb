Public Class PID4gen
    ' This generates possible 4 Gen PIDs from the IVs, nature, ability and gender.
    ' It also can find the shiny SID for each of them.
    Public sidall(100) As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        Button1.Enabled = False
        ' RunWorkerAsync throws while the worker is busy, so the button stays off until
        ' RunWorkerCompleted.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Dim seed
    ' Random Generator
    Private Sub srand(ByVal newSeed)
        seed = newSeed
    End Sub
    ' Game Random Numbers
    Private Function nrand() As UInt32
        ' The And binds looser than the arithmetic, so the multiply-add is done first and then cut
        ' to 32 bits; the result is the top 16 bits, 0 to 65535.
        seed = seed * 1103515245 + 24691 And 4294967295L
        Return seed >> 16
    End Function
    Private Function prand() As UInt32
        ' Same shape as nrand with other constants; the earlier comment below calls this the step
        ' from the previous seed.
        seed = seed * &HEEB9EB65 + &HA3561A1 And 4294967295L
        Return seed >> 16
    End Function

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim r As New Random
        Dim i As Integer
        Dim IVhpall As Integer
        Dim IVatkall As Integer
        Dim gndr As String
        Dim IVspe As Integer
        Dim IVdef As Integer
        Dim IVsatk As Integer
        Dim IVsdef As Integer
        Dim IVspd As Integer
        Dim Shinyall As Boolean
        Dim shinyText As String
        Dim finalSID As Integer
        Dim gndrrio As String
        Dim pidd As String
        Dim shinyval As String
        Dim nature As String
        Dim naturenum As String
        Dim direction As Boolean
        Dim infinity As Boolean
        Dim floored As Boolean
        Dim origPIDLOW As Object
        Dim buffer As Integer
        Dim tsv As Long

        Dim selectednature As String
        Dim selectedMethod As String

        selectednature = ComboBox10.SelectedItem
        selectedMethod = ComboBox2.SelectedItem
        IVspe = TextBox44.Text
        IVdef = TextBox43.Text
        IVsatk = TextBox42.Text
        IVspd = TextBox39.Text
        IVhpall = TextBox41.Text
        IVatkall = TextBox40.Text
        gndr = Form1.ComboBox14.SelectedItem
        Shinyall = Form1.CheckBox7.Checked
        IVsdef = TextBox3.Text
        finalSID = TextBox2.Text
        If RadioButton1.Checked = True Then
            gndrrio = "Male"
        ElseIf RadioButton2.Checked = True Then
            gndrrio = "Female"
        Else
            gndrrio = "Unknown"
        End If
        ' Here we use the game's values.
        Dim genderrand As String
        genderrand = Me.ComboBox1.SelectedItem
        Select Case genderrand
            Case "100% Male"
                genderrand = -1
            Case "100% Female"
                genderrand = 255
            Case "Genderless"
                genderrand = 255
            Case "87.5% Male-12.5% Female"
                genderrand = 30
            Case "75% Male-25% Female"
                genderrand = 62
            Case "50% Male-50% Female"
                genderrand = 126
            Case "25% Male-75% Female"
                genderrand = 190
            Case "12.5% Male-87.5% Female"
                genderrand = 223
            Case Else
                genderrand = 126
        End Select
        ' Shiny values
        If CheckBox1.Checked Then
            shinyval = 1
        Else
            shinyval = 0
        End If
        If RadioButton1.Checked = True Then
            gndrrio = "Male"
        End If
        If RadioButton2.Checked = True Then
            gndrrio = "Female"
        End If
        If RadioButton3.Checked = True Then
            gndrrio = "Genderless"
        End If
        If selectedMethod = "DW" Then
            ' Random.Next excludes its upper bound, so these branches pick method 0 or 1.
            selectedMethod = r.Next(0, 2)
            Me.Invoke(Sub() ComboBox2.SelectedItem = selectedMethod)
        ElseIf gndr = "Shaymin Land Form" Or _
                    gndr = "Shaymin Sky Form" Or _
                    gndr = "Giratina Altered Form" Or _
                    gndr = "Giratina Origin Form" Then
            selectedMethod = r.Next(0, 2)
        End If
        ' Cuts the method to 0 or 1 for the ability check.
        selectedMethod = selectedMethod Mod 2
        nature = selectedMethod
        shinyText = ""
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
        If gndrrio = "Male" Then
            Me.Invoke(Sub() Form1.RadioButton1.Checked = True)
        End If
        If gndrrio = "Female" Then
            Me.Invoke(Sub() Form1.RadioButton2.Checked = True)
        End If
        If gndrrio = "Unknown" Or gndrrio = "Genderless" Then
            Me.Invoke(Sub() Form1.RadioButton3.Checked = True)
        End If

        i = 0
        Dim listIndex As Integer = 0

        Dim num As String
        Dim numlow As String
        Dim numtwo As UInt32
        Dim fc As Integer = 0


        ' Packs TextBox39, TextBox41 and TextBox40 into five bits each, e.g. 1, 2, 3 give 1 + 64 +
        ' 3072 = 3137; at most 32767, so fifteen bits.
        Dim ivall As Object = (IVspd + (IVhpall * 32) + (IVatkall * 1024))
        ' Same packing for TextBox44, 43 and 42, checked against a fifteen-bit value below.
        Dim ivlowered As Object = (IVspe + (IVdef * 32) + (IVsatk * 1024))

        ' Runs 131072 times: every low half 0 to 65535 once with bit 31 clear and once with it
        ' set.
        While i <= 131071

            ' ivall times 65536 fills bits 16 to 30, so bit 31 stays free.
            origPIDLOW = (ivall * 65536) + (i Mod 65536)
            ' The high half is ivall. The low half advances by one.
            If i >= 65536 Then
                ' 2147483648 is bit 31, the one bit the packed values cannot reach.
                origPIDLOW = origPIDLOW + 2147483648
            End If

            ' Calcuates based on the previous seed.
            srand(origPIDLOW)
            ' Makes a number.
            numtwo = prand()
            ' Mod 32768 drops the top bit of the 16-bit result so it can match the fifteen-bit
            ' ivlowered.
            If numtwo Mod 32768 = ivlowered Then
                ' Now we get the high PID.
                num = prand()
                numlow = prand()
                ' Finalizes everything.
                pidd = num * 65536 + numlow
                If gndrrio = "Male" Then
                    ' The low byte is checked against genderrand; with -1 every byte counts as
                    ' male, with 255 none does.
                    If pidd Mod 256 > genderrand Then
                        direction = 1
                    Else
                        direction = 0
                    End If
                ElseIf gndrrio = "Female" Then
                    If pidd Mod 256 <= genderrand Then
                        direction = 1
                    Else
                        direction = 0
                    End If
                Else
                    ' Any other gender accepts every low byte.
                    direction = 1
                End If

                ' Checks if the ability corresponds to the PID.
                If selectedMethod = pidd Mod 2 Then
                    floored = 1
                Else
                    floored = 0

                End If
                ' Checks if nature and PID correspond to each other.
                If pidd Mod 25 = naturenum Then
                    infinity = 1
                Else
                    infinity = 0
                End If

                'Checks if PID is correct.
                If infinity And direction And floored Then
                    ' Sets the outputs
                    Me.Invoke(Sub() ListView1.Items.Add(pidd))

                    ' Makes the shiny SID.
                    buffer = IVsdef Xor finalSID
                    tsv = CLng(numlow) Xor CLng(num)
                    ' IVsdef holds TextBox3, the ID; a match is accepted when the XOR result is
                    ' below 8.
                    If (tsv Xor buffer) < 8 Then
                        sidall(listIndex) = finalSID
                    Else
                        fc = 0
                        ' That checks every single SID
                        While fc < 65535
                            buffer = IVsdef Xor fc
                            tsv = CLng(numlow) Xor CLng(num)
                            If (tsv Xor buffer) < 8 Then
                                ' Makes the outputs equal the actual SID if one is found.
                                sidall(listIndex) = fc
                                ' Setting fc to 65535 ends the loop after the next increment.
                                fc = 65535
                            End If
                            fc = fc + 1
                        End While
                    End If
                    ' Row listIndex was just added, so its sub-item lines up with
                    ' sidall(listIndex).
                    Me.Invoke(Sub() ListView1.Items(listIndex).SubItems.Add(sidall(listIndex)))
                    listIndex = listIndex + 1
                End If

            End If

            i = i + 1
        End While

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection clears; SelectedItems(0) then throws and the
        ' empty Catch drops it.
        Try
            'Sets the outputs of Form1
            Dim k As Integer = 0
            Dim c As Integer = 0
            While k < ListView1.Items.Count
                ' Keeps the last row with the same text; c stays 0 if none matches.
                If ListView1.Items.Item(k).Text = ListView1.SelectedItems(0).Text Then
                    c = k
                End If
                k = k + 1
            End While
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
            ' TextBox2 may have just been set to the shiny SID above.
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
