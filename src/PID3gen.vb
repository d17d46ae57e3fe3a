Public Class PID3gen
    Public sidall(100) As Integer
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox("Method 1 is used for some wild pokemon and for legendary/starter Pokemon and some pokemon that are battleable with overworld sprites" & Environment.NewLine & "All methods can be used for wild and hatched Pokemon", , "Methods")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        Button1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub srand(ByVal newSeed)
        '// Sets the initial seed
        seed = newSeed
    End Sub

    Private Function nrand() As UInteger
        seed = (seed * 1103515245 + 24691) And &HFFFFFFFFL
        Return CUInt(seed >> 16)
    End Function
    Private Function prand() As UInteger
        '// Returns a random value between 0 and 65535 (RAND_MAX)
        seed = (seed * -289805467 + 171270561) And &HFFFFFFFFL
        Return CUInt(seed >> 16)
    End Function

    Dim seed
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If ComboBox3.SelectedItem = "Method 1" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim gender2 As String = ComboBox2.SelectedItem
            Dim last0 As Integer = TextBox44.Text
            Dim last1 As Integer = TextBox43.Text
            Dim last2 As Integer = TextBox42.Text
            Dim last3 As Integer = TextBox39.Text
            Dim last4 As Integer = TextBox41.Text
            Dim last5 As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim secretID As Integer = TextBox3.Text
            Dim shinyid As Integer = TextBox2.Text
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
            If gender2 = "DW" Then
                gender2 = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = gender2)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                gender2 = rand.Next(0, 2)
            End If
            gender2 = gender2 Mod 2

            Dim genderr As String
            genderr = gender2
            Dim stringer As String
            stringer = ""
            Dim pp As String
            Select Case nature
                Case Is = "Hardy"
                    pp = 0
                Case Is = "Lonely"
                    pp = 1
                Case Is = "Brave"
                    pp = 2
                Case Is = "Adamant"
                    pp = 3
                Case Is = "Naughty"
                    pp = 4
                Case Is = "Bold"
                    pp = 5
                Case Is = "Docile"
                    pp = 6
                Case Is = "Relaxed"
                    pp = 7
                Case Is = "Impish"
                    pp = 8
                Case Is = "Lax"
                    pp = 9
                Case Is = "Timid"
                    pp = 10
                Case Is = "Hasty"
                    pp = 11
                Case Is = "Serious"
                    pp = 12
                Case Is = "Jolly"
                    pp = 13
                Case Is = "Naive"
                    pp = 14
                Case Is = "Modest"
                    pp = 15
                Case Is = "Mild"
                    pp = 16
                Case Is = "Quiet"
                    pp = 17
                Case Is = "Bashful"
                    pp = 18
                Case Is = "Rash"
                    pp = 19
                Case Is = "Calm"
                    pp = 20
                Case Is = "Gentle"
                    pp = 21
                Case Is = "Sassy"
                    pp = 22
                Case Is = "Careful"
                    pp = 23
                Case Is = "Quirky"
                    pp = 24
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
            Dim question As Boolean
            Dim gender3 As Boolean
            Dim nature1 As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim newbниз0 As Object
            Dim newbверх0 As Object
            newbверх0 = last3 + (last4 * 32) + (last5 * 32 * 32)
            newbниз0 = last0 + (last1 * 32) + (last2 * 32 * 32)
            Do Until jj > 131071
                num = newbверх0 * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                Dim upper As UInteger = prand()
                If upper Mod 32768 = newbниз0 Then
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    Else
                        question = True
                    End If

                    If gender2 = pid Mod 2 Then
                        gender3 = True
                    Else
                        gender3 = False
                    End If
                    If pid Mod 25 = pp Then
                        nature1 = True
                    Else
                        nature1 = False
                    End If

                    If nature1 = True And question = True And gender3 = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim a As Integer 'xoring inputs
                        a = secretID Xor shinyid
                        Dim b1 As Long
                        b1 = CLng(rand2) Xor CLng(rand1)
                        If CLng(b1 Xor a) < 8 Then
                            sidall(num1) = shinyid
                        Else
                            i = 0
                            Do Until i >= 65535
                                a = secretID Xor i
                                b1 = CLng(rand2) Xor CLng(rand1)
                                If CLng(b1 Xor a) < 8 Then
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
        If ComboBox3.SelectedItem = "Method 2" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim gender2 As String = ComboBox2.SelectedItem
            Dim last0 As Integer = TextBox44.Text
            Dim last1 As Integer = TextBox43.Text
            Dim last2 As Integer = TextBox42.Text
            Dim last3 As Integer = TextBox39.Text
            Dim last4 As Integer = TextBox41.Text
            Dim last5 As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim secretID As Integer = TextBox3.Text
            Dim shinyid As Integer = TextBox2.Text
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
            If gender2 = "DW" Then
                gender2 = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = gender2)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                gender2 = rand.Next(0, 2)
            End If
            gender2 = gender2 Mod 2

            Dim genderr As String
            genderr = gender2
            Dim stringer As String
            stringer = ""
            Dim pp As String
            Select Case nature
                Case Is = "Hardy"
                    pp = 0
                Case Is = "Lonely"
                    pp = 1
                Case Is = "Brave"
                    pp = 2
                Case Is = "Adamant"
                    pp = 3
                Case Is = "Naughty"
                    pp = 4
                Case Is = "Bold"
                    pp = 5
                Case Is = "Docile"
                    pp = 6
                Case Is = "Relaxed"
                    pp = 7
                Case Is = "Impish"
                    pp = 8
                Case Is = "Lax"
                    pp = 9
                Case Is = "Timid"
                    pp = 10
                Case Is = "Hasty"
                    pp = 11
                Case Is = "Serious"
                    pp = 12
                Case Is = "Jolly"
                    pp = 13
                Case Is = "Naive"
                    pp = 14
                Case Is = "Modest"
                    pp = 15
                Case Is = "Mild"
                    pp = 16
                Case Is = "Quiet"
                    pp = 17
                Case Is = "Bashful"
                    pp = 18
                Case Is = "Rash"
                    pp = 19
                Case Is = "Calm"
                    pp = 20
                Case Is = "Gentle"
                    pp = 21
                Case Is = "Sassy"
                    pp = 22
                Case Is = "Careful"
                    pp = 23
                Case Is = "Quirky"
                    pp = 24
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
            Dim question As Boolean
            Dim gender3 As Boolean
            Dim nature1 As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim newbниз0 As Object
            Dim newbверх0 As Object
            newbверх0 = last3 + (last4 * 32) + (last5 * 32 * 32)
            newbниз0 = last0 + (last1 * 32) + (last2 * 32 * 32)
            Do Until jj > 131071
                num = newbверх0 * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                Dim upper As UInteger = prand()
                If upper Mod 32768 = newbниз0 Then
                    prand()
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    Else
                        question = True
                    End If

                    If gender2 = pid Mod 2 Then
                        gender3 = True
                    Else
                        gender3 = False
                    End If
                    If pid Mod 25 = pp Then
                        nature1 = True
                    Else
                        nature1 = False
                    End If

                    If nature1 = True And question = True And gender3 = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim a As Integer 'xoring inputs
                        a = secretID Xor shinyid
                        Dim b1 As Long
                        b1 = CLng(rand2) Xor CLng(rand1)
                        If CLng(b1 Xor a) < 8 Then
                            sidall(num1) = shinyid
                        Else
                            i = 0
                            Do Until i >= 65535
                                a = secretID Xor i
                                b1 = CLng(rand2) Xor CLng(rand1)
                                If CLng(b1 Xor a) < 8 Then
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

        If ComboBox3.SelectedItem = "Method 3" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim gender2 As String = ComboBox2.SelectedItem
            Dim last0 As Integer = TextBox44.Text
            Dim last1 As Integer = TextBox43.Text
            Dim last2 As Integer = TextBox42.Text
            Dim last3 As Integer = TextBox39.Text
            Dim last4 As Integer = TextBox41.Text
            Dim last5 As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim secretID As Integer = TextBox3.Text
            Dim shinyid As Integer = TextBox2.Text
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
            If gender2 = "DW" Then
                gender2 = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = gender2)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                gender2 = rand.Next(0, 2)
            End If
            gender2 = gender2 Mod 2

            Dim genderr As String
            genderr = gender2
            Dim stringer As String
            stringer = ""
            Dim pp As String
            Select Case nature
                Case Is = "Hardy"
                    pp = 0
                Case Is = "Lonely"
                    pp = 1
                Case Is = "Brave"
                    pp = 2
                Case Is = "Adamant"
                    pp = 3
                Case Is = "Naughty"
                    pp = 4
                Case Is = "Bold"
                    pp = 5
                Case Is = "Docile"
                    pp = 6
                Case Is = "Relaxed"
                    pp = 7
                Case Is = "Impish"
                    pp = 8
                Case Is = "Lax"
                    pp = 9
                Case Is = "Timid"
                    pp = 10
                Case Is = "Hasty"
                    pp = 11
                Case Is = "Serious"
                    pp = 12
                Case Is = "Jolly"
                    pp = 13
                Case Is = "Naive"
                    pp = 14
                Case Is = "Modest"
                    pp = 15
                Case Is = "Mild"
                    pp = 16
                Case Is = "Quiet"
                    pp = 17
                Case Is = "Bashful"
                    pp = 18
                Case Is = "Rash"
                    pp = 19
                Case Is = "Calm"
                    pp = 20
                Case Is = "Gentle"
                    pp = 21
                Case Is = "Sassy"
                    pp = 22
                Case Is = "Careful"
                    pp = 23
                Case Is = "Quirky"
                    pp = 24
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
            Dim question As Boolean
            Dim gender3 As Boolean
            Dim nature1 As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim newbниз0 As Object
            Dim newbверх0 As Object
            newbверх0 = last3 + (last4 * 32) + (last5 * 32 * 32)
            newbниз0 = last0 + (last1 * 32) + (last2 * 32 * 32)
            Do Until jj > 131071
                num = newbверх0 * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                Dim upper As UInteger = prand()
                If upper Mod 32768 = newbниз0 Then

                    Dim rand1 As String = prand()
                    prand()


                    Dim rand2 As String = prand()
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    Else
                        question = True
                    End If

                    If gender2 = pid Mod 2 Then
                        gender3 = True
                    Else
                        gender3 = False
                    End If
                    If pid Mod 25 = pp Then
                        nature1 = True
                    Else
                        nature1 = False
                    End If

                    If nature1 = True And question = True And gender3 = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim a As Integer 'xoring inputs
                        a = secretID Xor shinyid
                        Dim b1 As Long
                        b1 = CLng(rand2) Xor CLng(rand1)
                        If CLng(b1 Xor a) < 8 Then
                            sidall(num1) = shinyid
                        Else
                            i = 0
                            Do Until i >= 65535
                                a = secretID Xor i
                                b1 = CLng(rand2) Xor CLng(rand1)
                                If CLng(b1 Xor a) < 8 Then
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
        If ComboBox3.SelectedItem = "Method 4" Then
            Dim num As Object
            Dim rand As New Random()
            Dim i As Integer = 0
            Dim pid As String
            Dim nature As String = ComboBox10.SelectedItem
            Dim gender2 As String = ComboBox2.SelectedItem
            Dim last0 As Integer = TextBox44.Text
            Dim last1 As Integer = TextBox43.Text
            Dim last2 As Integer = TextBox42.Text
            Dim last3 As Integer = TextBox39.Text
            Dim last4 As Integer = TextBox41.Text
            Dim last5 As Integer = TextBox40.Text
            Dim pokename As String = Form1.ComboBox14.SelectedItem
            Dim shiny As Boolean = Form1.CheckBox7.Checked
            Dim secretID As Integer = TextBox3.Text
            Dim shinyid As Integer = TextBox2.Text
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
            If gender2 = "DW" Then
                gender2 = rand.Next(0, 2)
                Me.Invoke(Sub() ComboBox2.SelectedItem = gender2)
            ElseIf pokename = "Shaymin Land Form" Or pokename = "Shaymin Sky Form" Or pokename = "Giratina Altered Form" Or pokename = "Giratina Origin Form" Then

                gender2 = rand.Next(0, 2)
            End If
            gender2 = gender2 Mod 2

            Dim genderr As String
            genderr = gender2
            Dim stringer As String
            stringer = ""
            Dim pp As String
            Select Case nature
                Case Is = "Hardy"
                    pp = 0
                Case Is = "Lonely"
                    pp = 1
                Case Is = "Brave"
                    pp = 2
                Case Is = "Adamant"
                    pp = 3
                Case Is = "Naughty"
                    pp = 4
                Case Is = "Bold"
                    pp = 5
                Case Is = "Docile"
                    pp = 6
                Case Is = "Relaxed"
                    pp = 7
                Case Is = "Impish"
                    pp = 8
                Case Is = "Lax"
                    pp = 9
                Case Is = "Timid"
                    pp = 10
                Case Is = "Hasty"
                    pp = 11
                Case Is = "Serious"
                    pp = 12
                Case Is = "Jolly"
                    pp = 13
                Case Is = "Naive"
                    pp = 14
                Case Is = "Modest"
                    pp = 15
                Case Is = "Mild"
                    pp = 16
                Case Is = "Quiet"
                    pp = 17
                Case Is = "Bashful"
                    pp = 18
                Case Is = "Rash"
                    pp = 19
                Case Is = "Calm"
                    pp = 20
                Case Is = "Gentle"
                    pp = 21
                Case Is = "Sassy"
                    pp = 22
                Case Is = "Careful"
                    pp = 23
                Case Is = "Quirky"
                    pp = 24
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
            Dim question As Boolean
            Dim gender3 As Boolean
            Dim nature1 As Boolean
            Dim jj As Integer = 0
            Dim num1 As Integer = 0
            Dim newbниз0 As Object
            Dim newbверх0 As Object
            newbверх0 = last3 + (last4 * 32) + (last5 * 32 * 32)
            newbниз0 = last0 + (last1 * 32) + (last2 * 32 * 32)
            Do Until jj > 131071
                num = newbверх0 * 65536 + ((jj) Mod 65536)
                If jj >= 65536 Then
                    num += 2147483648L
                End If

                srand(num)
                prand()
                Dim upper As UInteger = prand()
                If upper Mod 32768 = newbниз0 Then
                    Dim rand1 As String = prand()
                    Dim rand2 As String = prand()
                    pid = rand1 * 65536 + rand2
                    If gender = "Male" Then
                        If pid Mod 256 > ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    ElseIf gender = "Female" Then
                        If pid Mod 256 <= ratio Then
                            question = True
                        Else
                            question = False
                        End If
                    Else
                        question = True
                    End If

                    If gender2 = pid Mod 2 Then
                        gender3 = True
                    Else
                        gender3 = False
                    End If
                    If pid Mod 25 = pp Then
                        nature1 = True
                    Else
                        nature1 = False
                    End If

                    If nature1 = True And question = True And gender3 = True Then
                        Me.Invoke(Sub() ListView1.Items.Add(pid))
                        Dim a As Integer 'xoring inputs
                        a = secretID Xor shinyid
                        Dim b1 As Long
                        b1 = CLng(rand2) Xor CLng(rand1)
                        If CLng(b1 Xor a) < 8 Then
                            sidall(num1) = shinyid
                        Else
                            i = 0
                            Do Until i >= 65535
                                a = secretID Xor i
                                b1 = CLng(rand2) Xor CLng(rand1)
                                If CLng(b1 Xor a) < 8 Then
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

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try

            Dim n As Integer = 0
            Dim selected As Integer = 0
            Do Until n >= ListView1.Items.Count
                If ListView1.Items(n).Text = ListView1.SelectedItems(0).Text Then
                    selected = n

                End If

                n = n + 1
            Loop
            If sidall(selected) = Form1.TextBox13.Text Then
                CheckBox1.Checked = True
            ElseIf CheckBox1.Checked = True Then
                TextBox2.Text = sidall(selected)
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
