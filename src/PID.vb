Public Class PID
    ''' <summary>
    ''' Form fields shared by the button handler and the three workers. ratio first holds the combo
    ''' text, then the numeric gender threshold. de holds the target ability bit the workers compare
    ''' against.
    ''' </summary>
    Public pid As String
    Public ability As String
    Public id As String
    Public sid As String
    Public ratio As String
    Public de As String
    Public gender As String
    Public pid3 As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Form1.CheckBox7 selects the path: the PIDgen-based path in this branch (inline, or
        ' worker 1 when shiny), or the bit-built search in workers 2 and 3 below.
        If Form1.CheckBox7.Checked = True Then
            ' While worker 1 runs, Button1 reads "Stop" and a click takes the Else branch to
            ' cancel it.
            If Me.BackgroundWorker1.IsBusy <> True Then
                Dim count As Integer
                Dim pokestr As String = Form1.ComboBox14.SelectedItem
                ability = ComboBox2.SelectedItem
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ratio = ComboBox1.SelectedItem
                'Initialize the RNG
                Dim rand As New Random
                Dim shininess As String
                Dim holder As String = ""
                Dim ar() As String = New String(1) {}
                Dim ability3 As String = ""
                Dim pidstr5 As String
                Dim abilitychk As Integer
                Dim i As Integer = 0
                pidstr5 = ""
                count = 0
                abilitychk = 0
                ProgressBar1.Value = 0
                ' Worker 1 also uses Maximum as its attempt cap, so it must be set before
                ' RunWorkerAsync.
                ProgressBar1.Maximum = 544225
                ProgressBar1.Visible = False
                Label3.Text = "0%"
                Label3.Visible = False

                'Dual ability check
                If ability = "DW" Then
                    ability = rand.Next(0, 2)

                ElseIf pokestr = "Shaymin Land Form" Or pokestr = "Shaymin Sky Form" Or pokestr = "Giratina Altered Form" Or pokestr = "Giratina Origin Form" Or pokestr = "Tornadus Incarnate" Or pokestr = "Thundurus Incarnate" Or pokestr = "Landorus Incarnate" Or pokestr = "Thundurus Therian" Or pokestr = "Tornadus Therian" Or pokestr = "Landorus Therian" Then
                    ability = rand.Next(0, 2)
                End If

                ' ComboBox2 items "0" and "1" convert to numbers here. "DW" must be replaced above
                ' first, or this conversion would throw.
                ability = ability Mod 2
                de = ability

                ' Unknown covers both Genderless and no radio checked.
                If RadioButton1.Checked = True Then
                    Me.gender = "Male"
                ElseIf RadioButton2.Checked = True Then
                    Me.gender = "Female"
                Else
                    Me.gender = "Unknown"
                End If

                'Gender ratio 1
                Select Case ratio
                    Case "100% Male"
                        ratio = 254
                    Case "100% Female"
                        ratio = 0
                    Case "Genderless"
                        ratio = 255
                    Case "87.5% Male-12.5% Female"
                        ratio = 32
                    Case "75% Male-25% Female"
                        ratio = 64
                    Case "50% Male-50% Female"
                        ratio = 128
                    Case "25% Male-75% Female"
                        ratio = 192
                    Case "12.5% Male-87.5% Female"
                        ratio = 224
                    Case Else
                        ratio = 128

                End Select

                If CheckBox1.Checked = True Then
                    shininess = 1
                Else
                    shininess = 0
                End If

                If RadioButton1.Checked = True Then
                    If ratio = 254 Or ratio = 255 Then
                        ratio = rand.Next(0, 255)
                    Else
                        ' Random.Next excludes its upper bound. For 75/25 (64) this gives 65..254,
                        ' every value above the threshold.
                        ratio = rand.Next(ratio + 1, 255)
                    End If
                End If

                If RadioButton2.Checked = True Then
                    If ratio = 0 Then
                        ratio = rand.Next(0, 255)
                    Else
                        ' Gives 0..ratio-1. For 25/75 (192) that is 0..191.
                        ratio = rand.Next(0, ratio)
                    End If

                End If

                If RadioButton3.Checked = True Then
                    ratio = rand.Next(0, 255)
                End If

                Do While (holder = ability3)
                    ability3 = rand.Next(0, 15)
                    ability3 = ability3 >> 0 And 1
                    If ability3 = ability Then
                        ability = ability3

                    Else
                        ability3 = ""
                        holder = ""
                    End If

                Loop

                ability3 = ""
                If CheckBox1.Checked = False Then
                    pid = PIDgen.genpid(ability, ratio)
                    Do While i = 0
                        ' Takes the fourth hex digit. With an eight-digit string its low bit is
                        ' bit 16, the ability bit.
                        ability3 = pid.Remove(0, 3)
                        ability3 = ability3.First
                        ' Regenerates until that bit equals de.
                        ability3 = CDec("&H" & ability3)
                        ability3 = ability3 >> 0 And 1
                        If ability3 = de Then
                            i = 1
                        Else
                            pid = PIDgen.genpid(ability, ratio)
                        End If
                    Loop
                    If Me.gender = "Male" Then
                        Form1.RadioButton1.Checked = 1
                    End If

                    If Me.gender = "Female" Then
                        Form1.RadioButton2.Checked = 1
                    End If

                    If Me.gender = "Unknown" Then
                        Form1.RadioButton3.Checked = 1
                    End If

                    ' Hex text to decimal text. Example: "0001E240" becomes "123456".
                    pid = CDec("&H" & pid)
                    TextBox1.Text = pid
                    Form1.TextBox1.Text = pid

                    If CheckBox1.Checked = True Then
                        Form1.CheckBox6.Checked = True
                    Else
                        Form1.CheckBox6.Checked = False
                    End If

                Else
                    ' Needed so CancelAsync sets CancellationPending, which the worker polls after
                    ' each attempt.
                    BackgroundWorker1.WorkerSupportsCancellation = True
                    BackgroundWorker1.RunWorkerAsync()
                    Button1.Text = "Stop"
                    ProgressBar1.Visible = True
                    Label3.Visible = True
                End If

            Else
                BackgroundWorker1.Dispose()
                BackgroundWorker1.CancelAsync()
                Button1.Text = "Generate 5 Gen PID"
                Label3.Visible = False
                ProgressBar1.Visible = False
            End If

        Else
            If CheckBox1.Checked = False Then
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ProgressBar1.Visible = False
                Label3.Visible = False
                If Me.BackgroundWorker2.IsBusy <> True Then
                    BackgroundWorker2.RunWorkerAsync()
                    Button1.Enabled = False
                End If

            Else
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ProgressBar1.Value = 0
                ProgressBar1.Maximum = 544225
                ProgressBar1.Visible = True
                Label3.Visible = True
                If Me.BackgroundWorker3.IsBusy <> True Then
                    BackgroundWorker3.RunWorkerAsync()
                    Button1.Enabled = False
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws PIDgen.pids values until the ability bit matches, then keeps drawing until the shiny
    ''' test passes, cancellation is requested, or ProgressBar1 reaches Maximum. In the last two
    ''' cases the final candidate is kept and CheckBox1 is cleared.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim PIDa As String = PIDgen.pids(ability, ratio)
        Dim pidstr5 As String
        Dim ar() As String
        Dim idfc As String
        Dim idxor As String
        Dim idxor1 As String
        Dim idxor2 As String
        Dim pidstr As String
        Dim abilitychk As Integer

        Do While abilitychk = 0
            ' pids returns two hex halves separated by "/". The low bit of the first half's last
            ' digit is the ability bit.
            ar = PIDa.Split("/")
            pidstr = ar(0)
            pidstr5 = ar(0).Last
            pidstr5 = CDec("&H" & pidstr5)
            idfc = ar(1)
            pidstr5 = pidstr5 >> 0 And 1
            If pidstr5 = de Then
                abilitychk = 1
            Else
                PIDa = PIDgen.pids(ability, ratio)
            End If
        Loop
        ' Joined as one hex string for the decimal conversion at the end.
        PIDa = pidstr & idfc
        pidstr = CDec("&H" & pidstr)
        idfc = CDec("&H" & idfc)
        ' Shiny value is first half Xor second half Xor id Xor sid. The loop below repeats while
        ' it exceeds 8.
        idxor = pidstr Xor idfc
        idxor1 = id Xor sid
        idxor = idxor Xor idxor1
        Do While (idxor > 8)
            If idxor <= 8 Then
            ElseIf Me.ProgressBar1.Value <> Me.ProgressBar1.Maximum Then
                abilitychk = 0
                PIDa = PIDgen.pids(ability, ratio)
                Me.Invoke(Sub()
                              Me.ProgressBar1.Value += 1
                              Me.Label3.Text = "Searching shiny PID " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of PID generated: " & Me.ProgressBar1.Value
                              Me.Label3.Refresh()
                          End Sub)
                Do While abilitychk = 0
                    ar = PIDa.Split("/")
                    pidstr = ar(0)
                    pidstr5 = ar(0).Last
                    pidstr5 = CDec("&H" & pidstr5)
                    idfc = ar(1)
                    pidstr5 = pidstr5 >> 0 And 1
                    If pidstr5 = de Then
                        abilitychk = 1
                    Else
                        PIDa = PIDgen.pids(ability, ratio)
                    End If
                Loop

                abilitychk = 0
                PIDa = pidstr & idfc
                pidstr = CDec("&H" & pidstr)
                idfc = CDec("&H" & idfc)
                idxor2 = pidstr Xor idfc
                idxor1 = id Xor sid
                idxor = idxor2 Xor idxor1

                ' Setting idxor to 0 ends the loop. Clearing CheckBox1 makes the label and
                ' Form1.CheckBox6 report a non-shiny result.
                If Me.BackgroundWorker1.CancellationPending = True Then
                    Me.Invoke(Sub() CheckBox1.Checked = False)
                    idxor = 0
                    Me.Invoke(Sub() CheckBox1.Checked = False)
                    BackgroundWorker1.Dispose()
                End If

            Else
                ' Attempt cap reached: the last non-shiny candidate is used.
                idxor = 0
                Me.Invoke(Sub() CheckBox1.Checked = False)
            End If
        Loop

        If CheckBox1.Checked = True Then
            Me.Invoke(Sub() Me.Label3.Text = "PID found at " & (Me.ProgressBar1.Value / Me.ProgressBar1.Maximum) * 100 & "%" & vbTab & " PID No. " & Me.ProgressBar1.Value)
        Else
            Me.Invoke(Sub() Me.Label3.Text = "No shiny PID found, generating a normal PID")
        End If

        If Me.gender = "Male" Then
            Me.Invoke(Sub() Form1.RadioButton1.Checked = 1)
        End If

        If Me.gender = "Female" Then
            Me.Invoke(Sub() Form1.RadioButton2.Checked = 1)
        End If

        If Me.gender = "Unknown" Then
            Me.Invoke(Sub() Form1.RadioButton3.Checked = 1)
        End If

        PIDa = CDec("&H" & PIDa)
        Me.Invoke(Sub() TextBox1.Text = PIDa)
    End Sub

    ''' <summary>
    ''' Only worker 1 supports cancellation, so it is the only one signalled here.
    ''' </summary>
    Private Sub PID_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.BackgroundWorker1.IsBusy = True Then
            BackgroundWorker1.Dispose()
            BackgroundWorker1.CancelAsync()
        End If
    End Sub

    Private Sub PID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The DoWork handlers read controls from the worker thread, and write them through Invoke.
        ' This turns off the check that would throw on such reads.
        Control.CheckForIllegalCrossThreadCalls = False
        Dim str As String = Application.ProductVersion.Replace(".0", "")

        Me.Text = "Pokemon Data Checker BW2 v" & str & " 5 gen PID Generator"
    End Sub

    ''' <summary>
    ''' Clearing CheckBox1 in the worker on cancel or exhaustion leaves Form1.CheckBox6 unchecked
    ''' here.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        TextBox1.SelectAll()
        Button1.Text = "Generate 5 Gen PID"
        Form1.TextBox1.Text = TextBox1.Text
        If CheckBox1.Checked = True Then
            Form1.CheckBox6.Checked = True
        Else
            Form1.CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Builds candidates bit by bit with no attempt cap and no shiny test. It ends only when the
    ''' ability bit and gender both match.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim pokestr As String = Form1.ComboBox14.SelectedItem

        ability = ComboBox2.SelectedItem
        ratio = ComboBox1.SelectedItem

        Dim rand As New Random
        Dim shininess As String
        Dim holder As String = ""
        Dim ar() As String = New String(1) {}
        Dim i As Integer = 0
        Dim click As Boolean
        Dim fetchID As Integer
        Dim fetchgen As Integer
        Dim genders As Boolean
        Dim abilitychk As Integer
        Dim idxor As String
        Dim pidnum As Object
        Dim pidc As Double
        Dim idc As Long
        Dim idc1 As Long
        Dim idxor1 As Boolean
        Dim idxor6 As String
        Dim idxor7 As Long
        Dim idc6 As Long
        Dim idstr5 As String
        Dim count As Integer

        Me.Invoke(Sub()
                      ProgressBar1.Value = 0
                      ProgressBar1.Maximum = 544225
                      Label3.Text = "0%"
                      Label3.Visible = False
                  End Sub)
        abilitychk = 0
        idxor6 = ""
        count = 0

        'Dual ability check
        If ability = "DW" Then
            ability = rand.Next(0, 2)

        ElseIf pokestr = "Shaymin Land Form" Or pokestr = "Shaymin Sky Form" Or pokestr = "Giratina Altered Form" Or pokestr = "Giratina Origin Form" Or pokestr = "Tornadus Incarnate" Or pokestr = "Thundurus Incarnate" Or pokestr = "Landorus Incarnate" Or pokestr = "Thundurus Therian" Or pokestr = "Tornadus Therian" Or pokestr = "Landorus Therian" Then
            ability = rand.Next(0, 2)
        End If

        ability = ability Mod 2
        de = ability
        fetchgen = de

        If RadioButton1.Checked = True Then
            Me.gender = "Male"
        ElseIf RadioButton2.Checked = True Then
            Me.gender = "Female"
        Else
            Me.gender = "Unknown"
        End If

        'Gender ratio 1
        Select Case ratio
            Case "100% Male"
                ratio = 254
            Case "100% Female"
                ratio = 0
            Case "Genderless"
                ratio = 255
            Case "87.5% Male-12.5% Female"
                ratio = 32
            Case "75% Male-25% Female"
                ratio = 64
            Case "50% Male-50% Female"
                ratio = 128
            Case "25% Male-75% Female"
                ratio = 192
            Case "12.5% Male-87.5% Female"
                ratio = 224
            Case Else
                ratio = 128
        End Select

        If CheckBox1.Checked = True Then
            shininess = 1
        Else
            shininess = 0
        End If

        Do While (holder = idxor6)
            idxor6 = rand.Next(0, 15)
            idxor6 = idxor6 >> 0 And 1
            If idxor6 = ability Then
                ability = idxor6
            Else
                idxor6 = ""
                holder = ""
            End If
        Loop

        idxor6 = ""

        idxor1 = False
        click = False
        genders = False


        While (idxor1 = False)
            ' High part scaled by 65536 plus a low 16-bit part. Random.Next excludes each upper
            ' bound.
            pidc = (rand.Next(0, 1) * 2147483648) + (de * 65536) + (rand.Next(0, 32766) * 65536) + rand.Next(0, 65535)
            ' Flips bit 16, the bit read back as the ability bit below.
            pidnum = pidc Xor 65536
            idc = sid And 1
            idc1 = id And 1
            ' Bit 31 as 0 or 1.
            idstr5 = (pidnum And 2147483648) / 2147483648
            idxor = pidnum And 1

            idxor7 = idc Xor idc1
            idc6 = idstr5 Xor idxor

            ' Flips bit 31 when bit 31 Xor bit 0 differs from the low bits of id Xor sid.
            If (idxor7 Xor idc6) = 1 Then
                pidnum = pidnum Xor 2147483648
            End If

            idstr5 = (pidnum And 2147483648) / 2147483648
            idxor = pidnum And 1

            idxor7 = idc Xor idc1
            idc6 = idstr5 Xor idxor

            ' Holds when bit 31 Xor bit 0 now equals the low bits of id Xor sid.
            If (idxor7 Xor idc6) = 0 Then
                fetchID = ((pidnum >> 16) And 1)

                If fetchID = fetchgen Then
                    click = True
                Else
                    click = False
                End If

                If gender = "Male" Then
                    ' Uses the threshold straight from the Select; this path does not re-randomize
                    ' it. A genderless species takes any low byte.
                    If (pidnum Mod 256) > ratio Or ratio = 255 Then
                        genders = True
                    Else
                        genders = False
                    End If
                ElseIf gender = "Female" Then
                    If (pidnum Mod 256) <= ratio Then
                        genders = True
                    Else
                        genders = False
                    End If

                Else
                    genders = True
                End If

                If genders = True And click = True Then
                    idxor1 = True

                Else
                    idxor1 = False
                End If

            Else
                idxor1 = False

            End If

        End While

        Me.Invoke(Sub() TextBox1.Text = pidnum)
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' Button1 was disabled when the worker started, since workers 2 and 3 offer no Stop.
        Button1.Enabled = True
        Form1.TextBox1.Text = TextBox1.Text

        If CheckBox1.Checked = True Then
            Form1.CheckBox6.Checked = True
        Else
            Form1.CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same construction as worker 2, adding the shiny test. Only candidates passing the ability
    ''' and gender tests count toward Maximum.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim pokestr As String = Form1.ComboBox14.SelectedItem
        ability = ComboBox2.SelectedItem
        ratio = ComboBox1.SelectedItem
        Dim rand As New Random
        Dim shininess As String
        Dim holder As String = ""
        Dim ar() As String = New String(1) {}
        Dim i As Integer = 0
        Dim click As Boolean
        Dim fetchID As Integer
        Dim fetchgen As Integer
        Dim genders As Boolean
        Dim abilitychk As Integer
        Dim idxor As String
        Dim pidnum As Object
        Dim pidc As Double
        Dim idc As Long
        Dim idc1 As Long
        Dim idxor1 As Boolean
        Dim idxor6 As String
        Dim idxor7 As Long
        Dim idc6 As Long
        Dim idstr5 As String
        Dim idstr7
        Dim idstr8 As Integer
        Dim idstr9 As Long
        Dim count As Integer

        Me.Invoke(Sub()
                      ProgressBar1.Value = 0
                      ProgressBar1.Maximum = 544225
                      Label3.Text = "0%"
                  End Sub)
        abilitychk = 0
        idxor6 = ""
        count = 0

        'Dual ability check
        If ability = "DW" Then
            ability = rand.Next(0, 2)

        ElseIf pokestr = "Shaymin Land Form" Or pokestr = "Shaymin Sky Form" Or pokestr = "Giratina Altered Form" Or pokestr = "Giratina Origin Form" Or pokestr = "Tornadus Incarnate" Or pokestr = "Thundurus Incarnate" Or pokestr = "Landorus Incarnate" Or pokestr = "Thundurus Therian" Or pokestr = "Tornadus Therian" Or pokestr = "Landorus Therian" Then
            ability = rand.Next(0, 2)
        End If

        ability = ability Mod 2
        de = ability
        fetchgen = de

        If RadioButton1.Checked = True Then
            Me.gender = "Male"
        ElseIf RadioButton2.Checked = True Then
            Me.gender = "Female"

        Else
            Me.gender = "Unknown"
        End If

        'Gender ratio 1
        Select Case ratio
            Case "100% Male"
                ratio = 254
            Case "100% Female"
                ratio = 0
            Case "Genderless"
                ratio = 255
            Case "87.5% Male-12.5% Female"
                ratio = 32
            Case "75% Male-25% Female"
                ratio = 64
            Case "50% Male-50% Female"
                ratio = 128
            Case "25% Male-75% Female"
                ratio = 192
            Case "12.5% Male-87.5% Female"
                ratio = 224
            Case Else
                ratio = 128
        End Select

        If CheckBox1.Checked = True Then
            shininess = 1
        Else
            shininess = 0
        End If

        Do While (holder = idxor6)
            idxor6 = rand.Next(0, 15)
            idxor6 = idxor6 >> 0 And 1
            If idxor6 = ability Then
                ability = idxor6
            Else
                idxor6 = ""
                holder = ""
            End If
        Loop

        idxor6 = ""
        idxor1 = False
        click = False
        genders = False

        ' Stops on a shiny match or once Maximum valid candidates have failed the shiny test.
        While (idxor1 = False And ProgressBar1.Value <> ProgressBar1.Maximum)
            Me.Invoke(Sub() Label3.Text = "Searching shiny PID " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of valid PID generated: " & ProgressBar1.Value)
            pidc = (rand.Next(0, 1) * 2147483648) + (de * 65536) + (rand.Next(0, 32766) * 65536) + rand.Next(0, 65535)
            pidnum = pidc Xor 65536
            idc = sid And 1
            idc1 = id And 1
            idstr5 = (pidnum And 2147483648) / 2147483648
            idxor = pidnum And 1

            idxor7 = idc Xor idc1
            idc6 = idstr5 Xor idxor

            If (idxor7 Xor idc6) = 1 Then
                pidnum = pidnum Xor 2147483648

            End If

            idstr5 = (pidnum And 2147483648) / 2147483648
            idxor = pidnum And 1

            idxor7 = idc Xor idc1
            idc6 = idstr5 Xor idxor

            If (idxor7 Xor idc6) = 0 Then
                fetchID = ((pidnum >> 16) And 1)

                If fetchID = fetchgen Then
                    click = True
                Else
                    click = False
                End If

                If gender = "Male" Then
                    If (pidnum Mod 256) > ratio Or ratio = 255 Then
                        genders = True
                    Else
                        genders = False
                    End If
                ElseIf gender = "Female" Then
                    If (pidnum Mod 256) <= ratio Then
                        genders = True
                    Else
                        genders = False
                    End If

                Else
                    genders = True
                End If

                If genders = True And click = True Then
                    idstr9 = (sid Xor id)
                    ' Low 16 bits Xor high 16 bits. Example: with id and sid both 0, 0x12341230
                    ' gives 0x1234 Xor 0x1230 = 4, which is 8 or less, so it counts as shiny.
                    idstr7 = (pidnum And 65535) Xor (pidnum >> 16)
                    idstr8 = idstr9 Xor idstr7

                    If idstr8 <= 8 Then
                        idxor1 = True

                    Else
                        Me.Invoke(Sub() ProgressBar1.Value += 1)
                        idxor1 = False
                    End If

                Else
                    idxor1 = False
                End If

            Else
                idxor1 = False

            End If

        End While

        ' TextBox1 is left unchanged here, so the completed handler passes its previous text to
        ' Form1.
        If idxor1 = False And ProgressBar1.Maximum = ProgressBar1.Value Then
            Me.Invoke(Sub() Label3.Text = "No shiny PID found")
        Else
            Me.Invoke(Sub()
                          TextBox1.Text = pidnum
                          Label3.Text = "Shiny PID found at " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of valid PID generated: " & ProgressBar1.Value
                      End Sub)
        End If
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        Button1.Enabled = True
        Form1.TextBox1.Text = TextBox1.Text
        If CheckBox1.Checked = True Then
            Form1.CheckBox6.Checked = True
        Else
            Form1.CheckBox6.Checked = False
        End If
    End Sub
End Class
