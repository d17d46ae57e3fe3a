<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegalityAnalysisLoadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadEncryptedPkmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveEncryptedPkmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportPartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyNewEventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegalityAnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MysteryGiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadEventPkmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrivatePkmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendMessageReportBugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.LegalityAnalysisToolStripMenuItem, Me.MysteryGiftToolStripMenuItem, Me.DownloadEventPkmToolStripMenuItem, Me.PrivatePkmToolStripMenuItem, Me.ChatToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1004, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem2, Me.SaveToolStripMenuItem2, Me.ImportPartyToolStripMenuItem, Me.ExportPartyToolStripMenuItem, Me.SaveFileToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem2
        '
        Me.LoadToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem3, Me.LegalityAnalysisLoadToolStripMenuItem1, Me.LoadEncryptedPkmToolStripMenuItem1})
        Me.LoadToolStripMenuItem2.Name = "LoadToolStripMenuItem2"
        Me.LoadToolStripMenuItem2.Text = "Load"
        '
        'LoadToolStripMenuItem3
        '
        Me.LoadToolStripMenuItem3.Name = "LoadToolStripMenuItem3"
        Me.LoadToolStripMenuItem3.Text = "Load"
        '
        'LegalityAnalysisLoadToolStripMenuItem1
        '
        Me.LegalityAnalysisLoadToolStripMenuItem1.Name = "LegalityAnalysisLoadToolStripMenuItem1"
        Me.LegalityAnalysisLoadToolStripMenuItem1.Text = "Legality Analysis Load"
        '
        'LoadEncryptedPkmToolStripMenuItem1
        '
        Me.LoadEncryptedPkmToolStripMenuItem1.Name = "LoadEncryptedPkmToolStripMenuItem1"
        Me.LoadEncryptedPkmToolStripMenuItem1.Text = "Load encrypted pkm"
        '
        'SaveToolStripMenuItem2
        '
        Me.SaveToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem3, Me.SaveEncryptedPkmToolStripMenuItem1})
        Me.SaveToolStripMenuItem2.Name = "SaveToolStripMenuItem2"
        Me.SaveToolStripMenuItem2.Text = "Save"
        '
        'SaveToolStripMenuItem3
        '
        Me.SaveToolStripMenuItem3.Name = "SaveToolStripMenuItem3"
        Me.SaveToolStripMenuItem3.Text = "Save"
        '
        'SaveEncryptedPkmToolStripMenuItem1
        '
        Me.SaveEncryptedPkmToolStripMenuItem1.Name = "SaveEncryptedPkmToolStripMenuItem1"
        Me.SaveEncryptedPkmToolStripMenuItem1.Text = "Save encrypted pkm"
        '
        'ImportPartyToolStripMenuItem
        '
        Me.ImportPartyToolStripMenuItem.Name = "ImportPartyToolStripMenuItem"
        Me.ImportPartyToolStripMenuItem.Text = "Import party"
        '
        'ExportPartyToolStripMenuItem
        '
        Me.ExportPartyToolStripMenuItem.Name = "ExportPartyToolStripMenuItem"
        Me.ExportPartyToolStripMenuItem.Text = "Export Party"
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Text = "Save File"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.NotifyNewEventsToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.EspañolToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Disable Manual Trash Bytes Editing messages"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Always Enable Manual PID"
        '
        'NotifyNewEventsToolStripMenuItem
        '
        Me.NotifyNewEventsToolStripMenuItem.Name = "NotifyNewEventsToolStripMenuItem"
        Me.NotifyNewEventsToolStripMenuItem.Text = "Notify new events"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'LegalityAnalysisToolStripMenuItem
        '
        Me.LegalityAnalysisToolStripMenuItem.Name = "LegalityAnalysisToolStripMenuItem"
        Me.LegalityAnalysisToolStripMenuItem.Text = "Legality Analysis of Current pkm"
        '
        'MysteryGiftToolStripMenuItem
        '
        Me.MysteryGiftToolStripMenuItem.Name = "MysteryGiftToolStripMenuItem"
        Me.MysteryGiftToolStripMenuItem.Text = "Mystery Gift"
        '
        'DownloadEventPkmToolStripMenuItem
        '
        Me.DownloadEventPkmToolStripMenuItem.Name = "DownloadEventPkmToolStripMenuItem"
        Me.DownloadEventPkmToolStripMenuItem.Text = "Download event pkm"
        '
        'PrivatePkmToolStripMenuItem
        '
        Me.PrivatePkmToolStripMenuItem.Name = "PrivatePkmToolStripMenuItem"
        Me.PrivatePkmToolStripMenuItem.Text = "Private pkm"
        '
        'ChatToolStripMenuItem
        '
        Me.ChatToolStripMenuItem.Name = "ChatToolStripMenuItem"
        Me.ChatToolStripMenuItem.Text = "Chat"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionChangesToolStripMenuItem, Me.UpdateMessagesToolStripMenuItem, Me.SendMessageReportBugToolStripMenuItem, Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionChangesToolStripMenuItem
        '
        Me.VersionChangesToolStripMenuItem.Name = "VersionChangesToolStripMenuItem"
        Me.VersionChangesToolStripMenuItem.Text = "Version Changes"
        '
        'UpdateMessagesToolStripMenuItem
        '
        Me.UpdateMessagesToolStripMenuItem.Name = "UpdateMessagesToolStripMenuItem"
        Me.UpdateMessagesToolStripMenuItem.Text = "Update Messages"
        '
        'SendMessageReportBugToolStripMenuItem
        '
        Me.SendMessageReportBugToolStripMenuItem.Name = "SendMessageReportBugToolStripMenuItem"
        Me.SendMessageReportBugToolStripMenuItem.Text = "Report bug/Send Message"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.Text = "PID"
        Me.Label1.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(110, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(210, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.Text = "Species"
        Me.Label2.TabIndex = 3
        '
        'ComboBox12
        '
        Me.ComboBox12.Location = New System.Drawing.Point(110, 62)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox12.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.Text = "Form"
        Me.Label16.TabIndex = 5
        '
        'ComboBox14
        '
        Me.ComboBox14.Enabled = False
        Me.ComboBox14.Items.AddRange(New Object() {"None", "Unown A", "Unown B", "Unown C", "Unown D", "Unown E", "Unown F", "Unown G", "Unown H", "Unown I", "Unown J", "Unown K", "Unown L", "Unown M", "Unown N", "Unown O", "Unown P", "Unown Q", "Unown R", "Unown S", "Unown T", "Unown U", "Unown V", "Unown W", "Unown X", "Unown Y", "Unown Z", "Unown !", "Unown ?", "Deoxys Normal", "Deoxys Attack", "Deoxys Defense", "Deoxys Speed", "Burmy/Wormadam Plant", "Burmy/Wormadam Sandy", "Burmy/Wormadam Thrash", "Shellos/Gastrodon West", "Shellos/Gastrodon East", "Rotom Normal", "Rotom Heat", "Rotom Wash", "Rotom Frost", "Rotom Fan", "Rotom Mow", "Giratina Altered", "Giratina Origin", "Shaymin Land", "Shaymin Sky", "Tornadus Incarnate", "Tornadus Therian", "Thundurus Incarnate", "Thundurus Therian", "Landorus Incarnate", "Landorus Therian", "Kyurem Normal", "White Kyurem", "Black Kyurem", "Keldeo Usual", "Keldeo Resolution"})
        Me.ComboBox14.Location = New System.Drawing.Point(110, 89)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox14.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.Text = "Nick"
        Me.Label3.TabIndex = 7
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(110, 116)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Size = New System.Drawing.Size(210, 20)
        Me.TextBox3.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.Text = "Nickname data"
        Me.Label17.TabIndex = 9
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(110, 143)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(210, 20)
        Me.TextBox2.TabIndex = 10
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(325, 142)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 23)
        Me.Button5.Text = "Manual"
        Me.Button5.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.Text = "Item"
        Me.Label13.TabIndex = 12
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(110, 170)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox3.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 13)
        Me.Label21.Text = "Ability"
        Me.Label21.TabIndex = 14
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(110, 197)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox4.TabIndex = 15
        '
        'ComboBox16
        '
        Me.ComboBox16.Items.AddRange(New Object() {"0", "1", "DW"})
        Me.ComboBox16.Location = New System.Drawing.Point(265, 197)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox16.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.Text = "Nature"
        Me.Label6.TabIndex = 17
        '
        'ComboBox10
        '
        Me.ComboBox10.Items.AddRange(New Object() {"Hardy", "Lonely", "Brave", "Adamant", "Naughty", "Bold", "Docile", "Relaxed", "Impish", "Lax", "Timid", "Hasty", "Serious", "Jolly", "Naive", "Modest", "Mild", "Quiet", "Bashful", "Rash", "Calm", "Gentle", "Sassy", "Careful", "Quirky"})
        Me.ComboBox10.Location = New System.Drawing.Point(110, 224)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox10.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 254)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.Text = "Level"
        Me.Label4.TabIndex = 19
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(110, 251)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(210, 20)
        Me.TextBox4.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 281)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.Text = "EXP"
        Me.Label9.TabIndex = 21
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(110, 278)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(210, 20)
        Me.TextBox16.TabIndex = 22
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 308)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.Text = "Happiness"
        Me.Label20.TabIndex = 23
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(110, 305)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(210, 20)
        Me.TextBox18.TabIndex = 24
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 335)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 13)
        Me.Label19.Text = "Language"
        Me.Label19.TabIndex = 25
        '
        'ComboBox13
        '
        Me.ComboBox13.Items.AddRange(New Object() {"Japan", "English", "French", "Italian", "German", "Spanish", "Korean", "Data problem"})
        Me.ComboBox13.Location = New System.Drawing.Point(110, 332)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox13.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 362)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.Text = "Version to Send"
        Me.Label12.TabIndex = 27
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {"Ruby", "Sapphire", "Emerald", "Fire Red", "Leaf Green", "Heart Gold", "Soul Silver", "Diamond", "Pearl", "Platinum", "Colosseum/XD", "White", "Black", "White 2", "Black 2"})
        Me.ComboBox9.Location = New System.Drawing.Point(110, 359)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox9.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 389)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 13)
        Me.Label14.Text = "ID"
        Me.Label14.TabIndex = 29
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(110, 386)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(210, 20)
        Me.TextBox14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 416)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 13)
        Me.Label15.Text = "SID"
        Me.Label15.TabIndex = 31
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(110, 413)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(210, 20)
        Me.TextBox13.TabIndex = 32
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 443)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 13)
        Me.Label34.Text = "OT"
        Me.Label34.TabIndex = 33
        '
        'TextBox46
        '
        Me.TextBox46.Enabled = False
        Me.TextBox46.Location = New System.Drawing.Point(110, 440)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(100, 20)
        Me.TextBox46.TabIndex = 34
        '
        'TextBox17
        '
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(215, 440)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(105, 20)
        Me.TextBox17.TabIndex = 35
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 470)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(95, 13)
        Me.Label39.Text = "OT Gender"
        Me.Label39.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton4, Me.RadioButton5})
        Me.Panel2.Location = New System.Drawing.Point(110, 464)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(210, 24)
        Me.Panel2.TabIndex = 37
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton4.Text = "Male"
        Me.RadioButton4.TabIndex = 38
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(75, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton5.Text = "Female"
        Me.RadioButton5.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 497)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.Text = "Gender"
        Me.Label11.TabIndex = 40
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton1, Me.RadioButton2, Me.RadioButton3})
        Me.Panel1.Location = New System.Drawing.Point(110, 491)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(270, 24)
        Me.Panel1.TabIndex = 41
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton1.Text = "Male"
        Me.RadioButton1.TabIndex = 42
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(62, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton2.Text = "Female"
        Me.RadioButton2.TabIndex = 43
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(134, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.Text = "Genderless"
        Me.RadioButton3.TabIndex = 44
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 524)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.Text = "Checksum"
        Me.Label10.TabIndex = 45
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(110, 521)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(210, 20)
        Me.TextBox8.TabIndex = 46
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 548)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox1.Text = "Egg"
        Me.CheckBox1.TabIndex = 47
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(140, 548)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox2.Text = "Nicknamed"
        Me.CheckBox2.TabIndex = 48
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 572)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox3.Text = "Fateful Encounter"
        Me.CheckBox3.TabIndex = 49
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(140, 572)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox5.Text = "DW Ability"
        Me.CheckBox5.TabIndex = 50
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(12, 596)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox6.Text = "Shiny"
        Me.CheckBox6.TabIndex = 51
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(140, 596)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox7.Text = "Hatched from egg"
        Me.CheckBox7.TabIndex = 52
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 620)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 23)
        Me.Button2.Text = "Generate PID"
        Me.Button2.TabIndex = 53
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(140, 620)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 23)
        Me.Button1.Text = "Moveset Analysis"
        Me.Button1.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(400, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.Text = "Stats"
        Me.Label5.TabIndex = 55
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(530, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(95, 13)
        Me.Label28.Text = "IV"
        Me.Label28.TabIndex = 56
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(580, 38)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 13)
        Me.Label32.Text = "EV"
        Me.Label32.TabIndex = 57
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(630, 38)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 13)
        Me.Label33.Text = "Value"
        Me.Label33.TabIndex = 58
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(400, 63)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 13)
        Me.Label22.Text = "HP"
        Me.Label22.TabIndex = 59
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(530, 60)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(45, 20)
        Me.TextBox44.TabIndex = 60
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(580, 60)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(45, 20)
        Me.TextBox21.TabIndex = 61
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(630, 60)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(45, 20)
        Me.TextBox15.TabIndex = 62
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(680, 60)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(45, 20)
        Me.TextBox11.TabIndex = 63
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(400, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 13)
        Me.Label23.Text = "Attack"
        Me.Label23.TabIndex = 64
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(530, 87)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(45, 20)
        Me.TextBox43.TabIndex = 65
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(580, 87)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(45, 20)
        Me.TextBox22.TabIndex = 66
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(630, 87)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(45, 20)
        Me.TextBox12.TabIndex = 67
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(400, 117)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 13)
        Me.Label25.Text = "Defense"
        Me.Label25.TabIndex = 68
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(530, 114)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(45, 20)
        Me.TextBox42.TabIndex = 69
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(580, 114)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(45, 20)
        Me.TextBox23.TabIndex = 70
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(630, 114)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(45, 20)
        Me.TextBox10.TabIndex = 71
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(400, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.Text = "Sp. Attack"
        Me.Label24.TabIndex = 72
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(530, 141)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(45, 20)
        Me.TextBox41.TabIndex = 73
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(580, 141)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(45, 20)
        Me.TextBox24.TabIndex = 74
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(630, 141)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(45, 20)
        Me.TextBox7.TabIndex = 75
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(400, 171)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 13)
        Me.Label27.Text = "Sp. Defense"
        Me.Label27.TabIndex = 76
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(530, 168)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(45, 20)
        Me.TextBox40.TabIndex = 77
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(580, 168)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(45, 20)
        Me.TextBox25.TabIndex = 78
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(630, 168)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(45, 20)
        Me.TextBox6.TabIndex = 79
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(400, 198)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 13)
        Me.Label26.Text = "Speed"
        Me.Label26.TabIndex = 80
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(530, 195)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(45, 20)
        Me.TextBox39.TabIndex = 81
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(580, 195)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(45, 20)
        Me.TextBox26.TabIndex = 82
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(630, 195)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(45, 20)
        Me.TextBox5.TabIndex = 83
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(400, 222)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(325, 12)
        Me.ProgressBar1.TabIndex = 84
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(400, 247)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 13)
        Me.Label29.Text = "Moves"
        Me.Label29.TabIndex = 85
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(600, 247)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.Text = "Current PP"
        Me.Label30.TabIndex = 86
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(670, 247)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 13)
        Me.Label31.Text = "PP Ups"
        Me.Label31.TabIndex = 87
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(400, 266)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox5.TabIndex = 88
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(600, 266)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(55, 20)
        Me.TextBox34.TabIndex = 89
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(670, 266)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(55, 20)
        Me.TextBox38.TabIndex = 90
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(400, 293)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox6.TabIndex = 91
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(600, 293)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(55, 20)
        Me.TextBox33.TabIndex = 92
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(670, 293)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(55, 20)
        Me.TextBox37.TabIndex = 93
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(400, 320)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox7.TabIndex = 94
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(600, 320)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(55, 20)
        Me.TextBox32.TabIndex = 95
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(670, 320)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(55, 20)
        Me.TextBox36.TabIndex = 96
        '
        'ComboBox8
        '
        Me.ComboBox8.Location = New System.Drawing.Point(400, 347)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox8.TabIndex = 97
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(600, 347)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(55, 20)
        Me.TextBox31.TabIndex = 98
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(670, 347)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(55, 20)
        Me.TextBox35.TabIndex = 99
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(400, 377)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 13)
        Me.Label41.Text = "Status"
        Me.Label41.TabIndex = 100
        '
        'ComboBox18
        '
        Me.ComboBox18.Items.AddRange(New Object() {"None", "Asleep 1 Turn(s)", "Asleep 2 Turn(s)", "Asleep 3 Turn(s)", "Asleep 4 Turn(s)", "Asleep 5 Turn(s)", "Asleep 6 Turn(s)", "Asleep 7 Turn(s)", "Poisoned", "Burned", "Frozen", "Paralyzed", "Badly Poisoned"})
        Me.ComboBox18.Location = New System.Drawing.Point(510, 374)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox18.TabIndex = 101
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(400, 404)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.Text = "Pokérus"
        Me.Label18.TabIndex = 102
        '
        'ComboBox19
        '
        Me.ComboBox19.Items.AddRange(New Object() {"None", "Cured", "Infected"})
        Me.ComboBox19.Location = New System.Drawing.Point(510, 401)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox19.TabIndex = 103
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(400, 431)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 13)
        Me.Label37.Text = "Poké Ball"
        Me.Label37.TabIndex = 104
        '
        'ComboBox15
        '
        Me.ComboBox15.Items.AddRange(New Object() {"Poké Ball", "Master Ball", "Ultra Ball", "Great Ball", "Safari Ball", "Net Ball", "Dive Ball", "Nest Ball", "Repeat Ball", "Timer Ball", "Luxury Ball", "Premier Ball", "Dusk Ball", "Heal Ball", "Quick Ball", "Cherish Ball", "Fast Ball", "Level Ball", "Lure Ball", "Heavy Ball", "Love Ball", "Friend Ball", "Moon Ball", "Sport Ball", "Dream Ball"})
        Me.ComboBox15.Location = New System.Drawing.Point(510, 428)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox15.TabIndex = 105
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(400, 458)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(95, 13)
        Me.Label40.Text = "Encounter Type"
        Me.Label40.TabIndex = 106
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"Black(2)/White(2) Pokémon", "Egg/Pal Park/Event/Shaymin/Honey Tree", "Tall grass/Darkrai", "Dialga/Palkia", "Cave/Giratina", "Water", "Building", "Safari Zone", "Starter/Fossil", "Distortion World", "Starter/Fossil/Bebe's Eevee (Platinum)"})
        Me.ComboBox11.Location = New System.Drawing.Point(510, 455)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox11.TabIndex = 107
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(400, 485)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 13)
        Me.Label36.Text = "Date Met"
        Me.Label36.TabIndex = 108
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(510, 482)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(215, 20)
        Me.TextBox48.TabIndex = 109
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(400, 512)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.Text = "Location Met"
        Me.Label7.TabIndex = 110
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(510, 509)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox1.TabIndex = 111
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(400, 539)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(95, 13)
        Me.Label38.Text = "Level met"
        Me.Label38.TabIndex = 112
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(510, 536)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(215, 20)
        Me.TextBox50.TabIndex = 113
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(400, 566)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 13)
        Me.Label35.Text = "Date egg recieved"
        Me.Label35.TabIndex = 114
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(510, 563)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(215, 20)
        Me.TextBox47.TabIndex = 115
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(400, 593)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.Text = "Location Hatched"
        Me.Label8.TabIndex = 116
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(510, 590)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(215, 21)
        Me.ComboBox2.TabIndex = 117
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox20, Me.CheckBox21, Me.CheckBox22, Me.CheckBox23, Me.CheckBox24, Me.CheckBox25, Me.CheckBox26, Me.CheckBox27, Me.CheckBox28, Me.CheckBox29, Me.CheckBox30, Me.CheckBox31, Me.CheckBox32, Me.CheckBox33, Me.CheckBox34, Me.CheckBox35, Me.CheckBox8, Me.CheckBox9, Me.CheckBox10, Me.CheckBox11, Me.CheckBox12, Me.CheckBox13, Me.CheckBox14, Me.CheckBox15, Me.CheckBox16, Me.CheckBox17, Me.CheckBox18, Me.CheckBox19})
        Me.GroupBox1.Location = New System.Drawing.Point(750, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 600)
        Me.GroupBox1.Text = "Ribbons"
        Me.GroupBox1.TabIndex = 118
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(10, 20)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox20.Text = "Sinnoh Champ"
        Me.CheckBox20.TabIndex = 119
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(10, 40)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox21.Text = "Ability"
        Me.CheckBox21.TabIndex = 120
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(10, 60)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox22.Text = "Great Ability"
        Me.CheckBox22.TabIndex = 121
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(10, 80)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox23.Text = "Double Ability"
        Me.CheckBox23.TabIndex = 122
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(10, 100)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox24.Text = "Multi Ability"
        Me.CheckBox24.TabIndex = 123
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(10, 120)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox25.Text = "Pair Ability"
        Me.CheckBox25.TabIndex = 124
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox26.Text = "World Ability"
        Me.CheckBox26.TabIndex = 125
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(10, 160)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox27.Text = "Alert"
        Me.CheckBox27.TabIndex = 126
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(10, 180)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox28.Text = "Shock"
        Me.CheckBox28.TabIndex = 127
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(10, 200)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox29.Text = "Downcast"
        Me.CheckBox29.TabIndex = 128
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(10, 220)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox30.Text = "Careless"
        Me.CheckBox30.TabIndex = 129
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(10, 240)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox31.Text = "Relax"
        Me.CheckBox31.TabIndex = 130
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(10, 260)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox32.Text = "Snooze"
        Me.CheckBox32.TabIndex = 131
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(10, 280)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox33.Text = "Smile"
        Me.CheckBox33.TabIndex = 132
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(125, 20)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox34.Text = "Gorgeous"
        Me.CheckBox34.TabIndex = 133
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(125, 40)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox35.Text = "Royal"
        Me.CheckBox35.TabIndex = 134
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(125, 60)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox8.Text = "Gorgeous Royal"
        Me.CheckBox8.TabIndex = 135
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(125, 80)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox9.Text = "Footprint"
        Me.CheckBox9.TabIndex = 136
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(125, 100)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox10.Text = "Record"
        Me.CheckBox10.TabIndex = 137
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(125, 120)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox11.Text = "History"
        Me.CheckBox11.TabIndex = 138
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(125, 140)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox12.Text = "Legend"
        Me.CheckBox12.TabIndex = 139
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(125, 160)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox13.Text = "Red"
        Me.CheckBox13.TabIndex = 140
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(125, 180)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox14.Text = "Green"
        Me.CheckBox14.TabIndex = 141
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(125, 200)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox15.Text = "Blue"
        Me.CheckBox15.TabIndex = 142
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(125, 220)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox16.Text = "Festival"
        Me.CheckBox16.TabIndex = 143
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(125, 240)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox17.Text = "Carnival"
        Me.CheckBox17.TabIndex = 144
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(125, 260)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox18.Text = "Classic"
        Me.CheckBox18.TabIndex = 145
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(125, 280)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox19.Text = "Premier"
        Me.CheckBox19.TabIndex = 146
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "pkm files (*.pkm)|*.pkm|All files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Party pkm, 220 bytes (*.pkm)|*.pkm|Box pkm, 136 bytes (*.pkm)|*.pkm"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 690)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MenuStrip1, Me.Label1, Me.TextBox1, Me.Label2, Me.ComboBox12, Me.Label16, Me.ComboBox14, Me.Label3, Me.TextBox3, Me.Label17, Me.TextBox2, Me.Button5, Me.Label13, Me.ComboBox3, Me.Label21, Me.ComboBox4, Me.ComboBox16, Me.Label6, Me.ComboBox10, Me.Label4, Me.TextBox4, Me.Label9, Me.TextBox16, Me.Label20, Me.TextBox18, Me.Label19, Me.ComboBox13, Me.Label12, Me.ComboBox9, Me.Label14, Me.TextBox14, Me.Label15, Me.TextBox13, Me.Label34, Me.TextBox46, Me.TextBox17, Me.Label39, Me.Panel2, Me.Label11, Me.Panel1, Me.Label10, Me.TextBox8, Me.CheckBox1, Me.CheckBox2, Me.CheckBox3, Me.CheckBox5, Me.CheckBox6, Me.CheckBox7, Me.Button2, Me.Button1, Me.Label5, Me.Label28, Me.Label32, Me.Label33, Me.Label22, Me.TextBox44, Me.TextBox21, Me.TextBox15, Me.TextBox11, Me.Label23, Me.TextBox43, Me.TextBox22, Me.TextBox12, Me.Label25, Me.TextBox42, Me.TextBox23, Me.TextBox10, Me.Label24, Me.TextBox41, Me.TextBox24, Me.TextBox7, Me.Label27, Me.TextBox40, Me.TextBox25, Me.TextBox6, Me.Label26, Me.TextBox39, Me.TextBox26, Me.TextBox5, Me.ProgressBar1, Me.Label29, Me.Label30, Me.Label31, Me.ComboBox5, Me.TextBox34, Me.TextBox38, Me.ComboBox6, Me.TextBox33, Me.TextBox37, Me.ComboBox7, Me.TextBox32, Me.TextBox36, Me.ComboBox8, Me.TextBox31, Me.TextBox35, Me.Label41, Me.ComboBox18, Me.Label18, Me.ComboBox19, Me.Label37, Me.ComboBox15, Me.Label40, Me.ComboBox11, Me.Label36, Me.TextBox48, Me.Label7, Me.ComboBox1, Me.Label38, Me.TextBox50, Me.Label35, Me.TextBox47, Me.Label8, Me.ComboBox2, Me.GroupBox1})
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Pokemon Data Checker BW2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegalityAnalysisLoadToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadEncryptedPkmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveEncryptedPkmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportPartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportPartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyNewEventsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegalityAnalysisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MysteryGiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadEventPkmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrivatePkmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateMessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendMessageReportBugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
