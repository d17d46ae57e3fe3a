''' <summary>
''' Generates a 32-bit PID for the main form from a chosen ability slot, gender and gender ratio,
''' and can optionally search for one whose shiny value is 8 or less. Button1_Click picks one of
''' three paths. When Form1.CheckBox7 is checked it uses PIDgen, either inline for a non-shiny
''' result or on BackgroundWorker1 for a shiny search. Otherwise BackgroundWorker2 or
''' BackgroundWorker3 build candidates by bit arithmetic. The handler and the workers share the
''' public fields, and ProgressBar1 serves as both the search counter and its cap. Results land in
''' TextBox1 as decimal text, and each RunWorkerCompleted handler copies it to Form1.TextBox1 and
''' mirrors CheckBox1 into Form1.CheckBox6.
''' </summary>
Public Class PID
    ''' <summary>
    ''' Form fields shared by the button handler and the three workers. ratio first holds the combo
    ''' text, then the numeric gender threshold. targetability holds the target ability bit the
    ''' workers compare against.
    ''' </summary>
    Public pid As String
    ''' <summary>
    ''' Starts as the ComboBox2 text and is reduced to a 0 or 1 slot by the Mod 2 step before any
    ''' generation uses it.
    ''' </summary>
    Public ability As String
    ''' <summary>
    ''' id and sid are copied as text from Form1; the workers combine them with Xor, which converts
    ''' them to numbers implicitly.
    ''' </summary>
    Public id As String
    Public sid As String
    Public ratio As String
    Public targetability As String
    ''' <summary>
    ''' Holds "Male", "Female" or "Unknown" from this form's radio buttons; the workers filter the
    ''' low byte by it, and the result step selects the matching Form1 radio button.
    ''' </summary>
    Public gender As String
    Public pid3 As String
    ''' <summary>
    ''' Acts as a toggle for the PIDgen shiny search: a click while BackgroundWorker1 is busy asks
    ''' it to stop instead of starting a new run. The bit-arithmetic paths instead disable Button1
    ''' until their worker completes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Form1.CheckBox7.Checked = True Then
            If Me.BackgroundWorker1.IsBusy <> True Then
                Dim count As Integer
                ' The selected form name is used only to decide whether the slot is drawn at
                ' random below.
                Dim formname As String = Form1.ComboBox14.SelectedItem
                ability = ComboBox2.SelectedItem
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ratio = ComboBox1.SelectedItem
                'Initialize the RNG
                Dim rand As New Random
                Dim shininess As String
                Dim holder As String = ""
                Dim ar() As String = New String(1) {}
                Dim abilitydigit As String = ""
                Dim pidstr5 As String
                Dim abilitychk As Integer
                Dim i As Integer = 0
                pidstr5 = ""
                count = 0
                abilitychk = 0
                ProgressBar1.Value = 0
                ' The maximum is the cap on shiny retries; BackgroundWorker1 gives up once Value
                ' reaches it.
                ProgressBar1.Maximum = 544225
                ProgressBar1.Visible = False
                Label3.Text = "0%"
                Label3.Visible = False

                'Dual ability check
                If ability = "DW" Then
                    ability = rand.Next(0, 2)

                ElseIf formname = "Shaymin Land Form" Or formname = "Shaymin Sky Form" Or formname = "Giratina Altered Form" Or formname = "Giratina Origin Form" Or formname = "Tornadus Incarnate" Or formname = "Thundurus Incarnate" Or formname = "Landorus Incarnate" Or formname = "Thundurus Therian" Or formname = "Tornadus Therian" Or formname = "Landorus Therian" Then
                    ability = rand.Next(0, 2)
                End If

                ' Numeric text is reduced by parity, so 2 gives 0 and 3 gives 1; targetability
                ' keeps this value for the bit comparisons.
                ability = ability Mod 2
                targetability = ability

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

                ' Male: draws a threshold above the species value, so 32 becomes Next(33, 255),
                ' which yields 33 to 254. All-male and genderless species draw from 0 to 254
                ' instead.
                If RadioButton1.Checked = True Then
                    If ratio = 254 Or ratio = 255 Then
                        ratio = rand.Next(0, 255)
                    Else
                        ratio = rand.Next(ratio + 1, 255)
                    End If
                End If

                ' Female: draws below the species value, so 192 becomes Next(0, 192), which yields
                ' 0 to 191; all-female (0) draws from 0 to 254.
                If RadioButton2.Checked = True Then
                    If ratio = 0 Then
                        ratio = rand.Next(0, 255)
                    Else
                        ratio = rand.Next(0, ratio)
                    End If

                End If

                ' Gender unknown replaces any earlier draw with a value from 0 to 254.
                If RadioButton3.Checked = True Then
                    ratio = rand.Next(0, 255)
                End If

                ' Both strings start empty, so the loop runs at least once. It keeps drawing a
                ' parity bit until one equals ability, then exits because abilitydigit is no
                ' longer empty; ability keeps its value.
                Do While (holder = abilitydigit)
                    abilitydigit = rand.Next(0, 15)
                    abilitydigit = abilitydigit >> 0 And 1
                    If abilitydigit = ability Then
                        ability = abilitydigit

                    Else
                        abilitydigit = ""
                        holder = ""
                    End If

                Loop

                ' Cleared so the variable can be reused for the hex digit below.
                abilitydigit = ""
                ' The non-shiny PIDgen path runs synchronously on the UI thread; the shiny path is
                ' handed to BackgroundWorker1.
                If CheckBox1.Checked = False Then
                    pid = PIDgen.genpid(ability, ratio)
                    Do While i = 0
                        ' Remove(0, 3) drops three characters and First takes the fourth. For
                        ' "1A2B3C4D" that is "B" (11), whose low bit 1 is bit 16 of the PID.
                        abilitydigit = pid.Remove(0, 3)
                        abilitydigit = abilitydigit.First
                        ' Regenerates until that bit equals targetability.
                        abilitydigit = CDec("&H" & abilitydigit)
                        abilitydigit = abilitydigit >> 0 And 1
                        If abilitydigit = targetability Then
                            i = 1
                        Else
                            pid = PIDgen.genpid(ability, ratio)
                        End If
                    Loop
                    ' Copies the chosen gender onto Form1's radio buttons so the main form agrees
                    ' with the generated PID.
                    If Me.gender = "Male" Then
                        Form1.RadioButton1.Checked = 1
                    End If

                    If Me.gender = "Female" Then
                        Form1.RadioButton2.Checked = 1
                    End If

                    If Me.gender = "Unknown" Then
                        Form1.RadioButton3.Checked = 1
                    End If

                    ' CDec accepts "&H" text, so hex such as "0000FFFF" becomes 65535 and is
                    ' displayed as decimal.
                    pid = CDec("&H" & pid)
                    TextBox1.Text = pid
                    Form1.TextBox1.Text = pid

                    If CheckBox1.Checked = True Then
                        Form1.CheckBox6.Checked = True
                    Else
                        Form1.CheckBox6.Checked = False
                    End If

                Else
                    ' Cancellation must be allowed before RunWorkerAsync, so that CancelAsync from
                    ' the Stop click or from form closing is accepted.
                    BackgroundWorker1.WorkerSupportsCancellation = True
                    BackgroundWorker1.RunWorkerAsync()
                    Button1.Text = "Stop"
                    ProgressBar1.Visible = True
                    Label3.Visible = True
                End If

            Else
                ' This is the Stop click. DoWork sees CancellationPending on its next retry and
                ' reports the last candidate as non-shiny.
                BackgroundWorker1.Dispose()
                BackgroundWorker1.CancelAsync()
                Button1.Text = "Generate 5 Gen PID"
                Label3.Visible = False
                ProgressBar1.Visible = False
            End If

        Else
            ' On these paths only id and sid are read here; the workers read the ability, ratio
            ' and gender controls themselves.
            If CheckBox1.Checked = False Then
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ProgressBar1.Visible = False
                Label3.Visible = False
                If Me.BackgroundWorker2.IsBusy <> True Then
                    BackgroundWorker2.RunWorkerAsync()
                    ' Re-enabled by BackgroundWorker2_RunWorkerCompleted, which prevents
                    ' overlapping runs.
                    Button1.Enabled = False
                End If

            Else
                id = Form1.TextBox14.Text
                sid = Form1.TextBox13.Text
                ' BackgroundWorker3 counts gender- and ability-matching candidates against this
                ' maximum.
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
    ''' PIDgen.pids returns text that is split on "/" into high and low hex halves. The last digit
    ''' of the high half carries the ability bit (bit 16). Results are filtered by that bit and then
    ''' retried until the shiny value is 8 or less, the cap is hit, or cancellation is requested.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim pidhex As String = PIDgen.pids(ability, ratio)
        Dim abilitydigit As String
        Dim halves() As String
        Dim lowhalf As String
        Dim shinyvalue As String
        Dim idxorsid As String
        Dim halvesxor As String
        Dim highhalf As String
        Dim abilityfound As Integer

        ' abilityfound starts at 0, the Integer default, so the first candidate is always
        ' filtered.
        Do While abilityfound = 0
            halves = pidhex.Split("/")
            highhalf = halves(0)
            abilitydigit = halves(0).Last
            abilitydigit = CDec("&H" & abilitydigit)
            lowhalf = halves(1)
            abilitydigit = abilitydigit >> 0 And 1
            If abilitydigit = targetability Then
                abilityfound = 1
            Else
                pidhex = PIDgen.pids(ability, ratio)
            End If
        Loop
        ' The shiny value is high Xor low Xor (id Xor sid). For example, halves 1234 and 5678 give
        ' 444C; id 12345 Xor sid 54321 gives E408; 444C Xor E408 = A044 (41028), which is above 8,
        ' so the search continues.
        pidhex = highhalf & lowhalf
        highhalf = CDec("&H" & highhalf)
        lowhalf = CDec("&H" & lowhalf)
        shinyvalue = highhalf Xor lowhalf
        idxorsid = id Xor sid
        shinyvalue = shinyvalue Xor idxorsid
        ' The empty first branch means every retry goes through the progress and cancellation
        ' checks below.
        Do While (shinyvalue > 8)
            If shinyvalue <= 8 Then
            ElseIf Me.ProgressBar1.Value <> Me.ProgressBar1.Maximum Then
                abilityfound = 0
                pidhex = PIDgen.pids(ability, ratio)
                Me.Invoke(Sub()
                              Me.ProgressBar1.Value += 1
                              Me.Label3.Text = "Searching shiny PID " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of PID generated: " & Me.ProgressBar1.Value
                              Me.Label3.Refresh()
                          End Sub)
                Do While abilityfound = 0
                    halves = pidhex.Split("/")
                    highhalf = halves(0)
                    abilitydigit = halves(0).Last
                    abilitydigit = CDec("&H" & abilitydigit)
                    lowhalf = halves(1)
                    abilitydigit = abilitydigit >> 0 And 1
                    If abilitydigit = targetability Then
                        abilityfound = 1
                    Else
                        pidhex = PIDgen.pids(ability, ratio)
                    End If
                Loop

                ' Reset so the next retry runs the ability filter again.
                abilityfound = 0
                pidhex = highhalf & lowhalf
                highhalf = CDec("&H" & highhalf)
                lowhalf = CDec("&H" & lowhalf)
                halvesxor = highhalf Xor lowhalf
                idxorsid = id Xor sid
                shinyvalue = halvesxor Xor idxorsid

                ' Setting shinyvalue to 0 ends the loop. Clearing CheckBox1 makes the label and
                ' Form1.CheckBox6 report a non-shiny result.
                If Me.BackgroundWorker1.CancellationPending = True Then
                    Me.Invoke(Sub() CheckBox1.Checked = False)
                    shinyvalue = 0
                    Me.Invoke(Sub() CheckBox1.Checked = False)
                    BackgroundWorker1.Dispose()
                End If

            Else
                ' Cap reached: zero ends the loop, and unchecking CheckBox1 makes the last
                ' candidate be reported as a normal PID.
                shinyvalue = 0
                Me.Invoke(Sub() CheckBox1.Checked = False)
            End If
        Loop

        ' CheckBox1 is read from this worker thread, which PID_Load permits; it is still checked
        ' only when a shiny PID was found.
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

        ' The halves were joined without "/", so the whole eight-digit hex text converts to one
        ' decimal number.
        pidhex = CDec("&H" & pidhex)
        Me.Invoke(Sub() TextBox1.Text = pidhex)
    End Sub

    ''' <summary>
    ''' Closing the window stops a running BackgroundWorker1 search; the other two workers are not
    ''' cancelled here.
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
    ''' Runs on the UI thread after DoWork returns, including after a Stop, restoring the button
    ''' text and pushing the result to Form1.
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
    ''' Builds random candidates directly and loops until one matches the ability bit, the gender
    ''' threshold and the id/sid parity rule. There is no cap and no cancellation check, and the
    ''' threshold is not randomized as in the PIDgen path.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim formname As String = Form1.ComboBox14.SelectedItem

        ability = ComboBox2.SelectedItem
        ratio = ComboBox1.SelectedItem

        Dim rand As New Random
        Dim shininess As String
        Dim holder As String = ""
        Dim ar() As String = New String(1) {}
        Dim i As Integer = 0
        Dim abilitymatches As Boolean
        Dim pidability As Integer
        Dim targetbit As Integer
        Dim gendermatches As Boolean
        Dim abilitychk As Integer
        Dim bit0 As String
        Dim pidnum As Object
        Dim candidate As Double
        Dim sidbit As Long
        Dim idbit As Long
        Dim found As Boolean
        Dim abilitydraw As String
        Dim idsidbit As Long
        Dim pidbits As Long
        Dim bit31 As String
        Dim count As Integer

        ' Control updates go through Invoke because this runs on the worker thread.
        Me.Invoke(Sub()
                      ProgressBar1.Value = 0
                      ProgressBar1.Maximum = 544225
                      Label3.Text = "0%"
                      Label3.Visible = False
                  End Sub)
        abilitychk = 0
        abilitydraw = ""
        count = 0

        'Dual ability check
        If ability = "DW" Then
            ability = rand.Next(0, 2)

        ElseIf formname = "Shaymin Land Form" Or formname = "Shaymin Sky Form" Or formname = "Giratina Altered Form" Or formname = "Giratina Origin Form" Or formname = "Tornadus Incarnate" Or formname = "Thundurus Incarnate" Or formname = "Landorus Incarnate" Or formname = "Thundurus Therian" Or formname = "Tornadus Therian" Or formname = "Landorus Therian" Then
            ability = rand.Next(0, 2)
        End If

        ability = ability Mod 2
        targetability = ability
        ' An Integer copy of the slot, compared with bit 16 of each candidate.
        targetbit = targetability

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

        ' The same parity-draw loop as in Button1_Click; it ends once a drawn bit equals ability.
        Do While (holder = abilitydraw)
            abilitydraw = rand.Next(0, 15)
            abilitydraw = abilitydraw >> 0 And 1
            If abilitydraw = ability Then
                ability = abilitydraw
            Else
                abilitydraw = ""
                holder = ""
            End If
        Loop

        abilitydraw = ""

        found = False
        abilitymatches = False
        gendermatches = False


        While (found = False)
            ' Adds the slot times 65536 to a random upper half and a random lower half. The
            ' upper-half term can carry into bit 16, so bit 16 is tested again later rather than
            ' assumed.
            candidate = (rand.Next(0, 1) * 2147483648) + (targetability * 65536) + (rand.Next(0, 32766) * 65536) + rand.Next(0, 65535)
            ' Xor on the Double yields a Long and flips bit 16.
            pidnum = candidate Xor 65536
            ' Only the low bits of id and sid matter for the parity rule.
            sidbit = sid And 1
            idbit = id And 1
            ' Dividing the masked value by 2147483648 turns bit 31 into 1 or 0.
            bit31 = (pidnum And 2147483648) / 2147483648
            bit0 = pidnum And 1

            idsidbit = sidbit Xor idbit
            pidbits = bit31 Xor bit0

            ' Flips bit 31 when bit 31 Xor bit 0 differs from the low bits of id Xor sid.
            If (idsidbit Xor pidbits) = 1 Then
                ' For example, id 12345 and sid 54321 are both odd, so their parity is 0. A
                ' candidate with bit 31 = 0 and bit 0 = 1 has parity 1, so bit 31 is set, making
                ' both parities 0.
                pidnum = pidnum Xor 2147483648
            End If

            bit31 = (pidnum And 2147483648) / 2147483648
            bit0 = pidnum And 1

            idsidbit = sidbit Xor idbit
            pidbits = bit31 Xor bit0

            ' Holds when bit 31 Xor bit 0 now equals the low bits of id Xor sid.
            If (idsidbit Xor pidbits) = 0 Then
                ' Bit 16 is the ability bit, the same one the PIDgen paths read from the hex text.
                pidability = ((pidnum >> 16) And 1)

                If pidability = targetbit Then
                    abilitymatches = True
                Else
                    abilitymatches = False
                End If

                If gender = "Male" Then
                    ' Uses the threshold straight from the Select; this path does not re-randomize
                    ' it. A genderless species takes any low byte.
                    If (pidnum Mod 256) > ratio Or ratio = 255 Then
                        gendermatches = True
                    Else
                        gendermatches = False
                    End If
                ElseIf gender = "Female" Then
                    ' With ratio 0 (all female), only a low byte of 0 passes; with 224, bytes 0 to
                    ' 224 pass.
                    If (pidnum Mod 256) <= ratio Then
                        gendermatches = True
                    Else
                        gendermatches = False
                    End If

                Else
                    gendermatches = True
                End If

                ' Both tests must hold; otherwise the loop draws a fresh candidate.
                If gendermatches = True And abilitymatches = True Then
                    found = True

                Else
                    found = False
                End If

            Else
                found = False

            End If

        End While

        ' pidnum is a Long by now, so the text box receives its decimal form.
        Me.Invoke(Sub() TextBox1.Text = pidnum)
    End Sub

    ''' <summary>
    ''' Re-enables Button1, which Button1_Click disabled, and copies the result to Form1.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Button1.Enabled = True
        Form1.TextBox1.Text = TextBox1.Text

        If CheckBox1.Checked = True Then
            Form1.CheckBox6.Checked = True
        Else
            Form1.CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same candidate construction as BackgroundWorker2, then applies a shiny test to
    ''' candidates that pass the gender and ability checks. The search is capped by the progress bar
    ''' maximum that Button1_Click set.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim formname As String = Form1.ComboBox14.SelectedItem
        ability = ComboBox2.SelectedItem
        ratio = ComboBox1.SelectedItem
        Dim rand As New Random
        Dim shininess As String
        Dim holder As String = ""
        Dim ar() As String = New String(1) {}
        Dim i As Integer = 0
        Dim abilitymatches As Boolean
        Dim pidability As Integer
        Dim targetbit As Integer
        Dim gendermatches As Boolean
        Dim abilitychk As Integer
        Dim bit0 As String
        Dim pidnum As Object
        Dim candidate As Double
        Dim sidbit As Long
        Dim idbit As Long
        Dim found As Boolean
        Dim abilitydraw As String
        Dim idsidbit As Long
        Dim pidbits As Long
        Dim bit31 As String
        Dim halvesxor
        Dim shinyvalue As Integer
        Dim idxorsid As Long
        Dim count As Integer

        ' Unlike BackgroundWorker2, Label3 is left visible so the search progress shows.
        Me.Invoke(Sub()
                      ProgressBar1.Value = 0
                      ProgressBar1.Maximum = 544225
                      Label3.Text = "0%"
                  End Sub)
        abilitychk = 0
        abilitydraw = ""
        count = 0

        'Dual ability check
        If ability = "DW" Then
            ability = rand.Next(0, 2)

        ElseIf formname = "Shaymin Land Form" Or formname = "Shaymin Sky Form" Or formname = "Giratina Altered Form" Or formname = "Giratina Origin Form" Or formname = "Tornadus Incarnate" Or formname = "Thundurus Incarnate" Or formname = "Landorus Incarnate" Or formname = "Thundurus Therian" Or formname = "Tornadus Therian" Or formname = "Landorus Therian" Then
            ability = rand.Next(0, 2)
        End If

        ability = ability Mod 2
        targetability = ability
        targetbit = targetability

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

        Do While (holder = abilitydraw)
            abilitydraw = rand.Next(0, 15)
            abilitydraw = abilitydraw >> 0 And 1
            If abilitydraw = ability Then
                ability = abilitydraw
            Else
                abilitydraw = ""
                holder = ""
            End If
        Loop

        abilitydraw = ""
        found = False
        abilitymatches = False
        gendermatches = False

        ' ProgressBar1 is read from the worker thread; the loop ends on a shiny find or when the
        ' count reaches the maximum.
        While (found = False And ProgressBar1.Value <> ProgressBar1.Maximum)
            ' The label refreshes for every candidate, but the count only rises for candidates
            ' that passed gender and ability and then failed the shiny test.
            Me.Invoke(Sub() Label3.Text = "Searching shiny PID " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of valid PID generated: " & ProgressBar1.Value)
            candidate = (rand.Next(0, 1) * 2147483648) + (targetability * 65536) + (rand.Next(0, 32766) * 65536) + rand.Next(0, 65535)
            pidnum = candidate Xor 65536
            sidbit = sid And 1
            idbit = id And 1
            bit31 = (pidnum And 2147483648) / 2147483648
            bit0 = pidnum And 1

            idsidbit = sidbit Xor idbit
            pidbits = bit31 Xor bit0

            If (idsidbit Xor pidbits) = 1 Then
                pidnum = pidnum Xor 2147483648

            End If

            bit31 = (pidnum And 2147483648) / 2147483648
            bit0 = pidnum And 1

            idsidbit = sidbit Xor idbit
            pidbits = bit31 Xor bit0

            If (idsidbit Xor pidbits) = 0 Then
                pidability = ((pidnum >> 16) And 1)

                If pidability = targetbit Then
                    abilitymatches = True
                Else
                    abilitymatches = False
                End If

                If gender = "Male" Then
                    If (pidnum Mod 256) > ratio Or ratio = 255 Then
                        gendermatches = True
                    Else
                        gendermatches = False
                    End If
                ElseIf gender = "Female" Then
                    If (pidnum Mod 256) <= ratio Then
                        gendermatches = True
                    Else
                        gendermatches = False
                    End If

                Else
                    gendermatches = True
                End If

                If gendermatches = True And abilitymatches = True Then
                    idxorsid = (sid Xor id)
                    ' Low half Xor high half of the candidate. For 56781234 this is 1234 Xor 5678
                    ' = 444C, which is then Xor'd with id Xor sid.
                    halvesxor = (pidnum And 65535) Xor (pidnum >> 16)
                    shinyvalue = idxorsid Xor halvesxor

                    ' A value of 8 or less counts as shiny and ends the search.
                    If shinyvalue <= 8 Then
                        found = True

                    Else
                        Me.Invoke(Sub() ProgressBar1.Value += 1)
                        found = False
                    End If

                Else
                    found = False
                End If

            Else
                found = False

            End If

        End While

        ' When nothing is found, TextBox1 keeps its previous text, and the completed handler
        ' copies that text to Form1.
        If found = False And ProgressBar1.Maximum = ProgressBar1.Value Then
            Me.Invoke(Sub() Label3.Text = "No shiny PID found")
        Else
            Me.Invoke(Sub()
                          TextBox1.Text = pidnum
                          Label3.Text = "Shiny PID found at " & (ProgressBar1.Value / ProgressBar1.Maximum) * 100 & "%" & vbTab & " No. of valid PID generated: " & ProgressBar1.Value
                      End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Re-enables Button1 and pushes TextBox1 and the CheckBox1 state to Form1.
    ''' </summary>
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
