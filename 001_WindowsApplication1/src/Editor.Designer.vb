Partial Class Editor
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten mit dem Windows Form-Designer ist möglich. 
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.rt_Text = New System.Windows.Forms.RichTextBox()
        Me.pb_Zusatz = New System.Windows.Forms.PictureBox()
        Me.tb_Lueckenwort_1 = New System.Windows.Forms.TextBox()
        Me.tb_Lueckenwort_2 = New System.Windows.Forms.TextBox()
        Me.tb_Lueckenwort_3 = New System.Windows.Forms.TextBox()
        Me.tb_Lueckenwort_6 = New System.Windows.Forms.TextBox()
        Me.tb_Lueckenwort_5 = New System.Windows.Forms.TextBox()
        Me.tb_Lueckenwort_4 = New System.Windows.Forms.TextBox()
        Me.pb_Hinweis = New System.Windows.Forms.PictureBox()
        Me.lb_Aufforderung = New System.Windows.Forms.Label()
        Me.pb_Aufforderung = New System.Windows.Forms.PictureBox()
        Me.tb_MC_Antwort_1 = New System.Windows.Forms.TextBox()
        Me.tb_MC_Antwort_2 = New System.Windows.Forms.TextBox()
        Me.tb_MC_Antwort_3 = New System.Windows.Forms.TextBox()
        Me.tb_MC_Antwort_4 = New System.Windows.Forms.TextBox()
        Me.tb_Frage_MC = New System.Windows.Forms.TextBox()
        Me.tb_Kreuz1 = New System.Windows.Forms.TextBox()
        Me.tb_Kreuz2 = New System.Windows.Forms.TextBox()
        Me.tb_Kreuz3 = New System.Windows.Forms.TextBox()
        Me.tb_Kreuz4 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragenkatalogSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragenkatalogSpeichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragenkatalogEntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RueckgaengigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrageAendernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frage_LoeschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrageAusschneidenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrageEinfuegenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LueckentextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipleChoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusDerZwischenablageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrafikBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrafikEntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrafikHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZugriffskennwortAendernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bn_vorwaerts = New System.Windows.Forms.Button()
        Me.bn_zurueck = New System.Windows.Forms.Button()
        Me.bn_abschliessen = New System.Windows.Forms.Button()
        Me.bn_LT_Text = New System.Windows.Forms.Button()
        Me.bn_MC_Text = New System.Windows.Forms.Button()
        Me.gb_Anfangsbuchstabe = New System.Windows.Forms.GroupBox()
        Me.cb_Luecke_4 = New System.Windows.Forms.CheckBox()
        Me.cb_Luecke_3 = New System.Windows.Forms.CheckBox()
        Me.cb_Luecke_2 = New System.Windows.Forms.CheckBox()
        Me.cb_Luecke_1 = New System.Windows.Forms.CheckBox()
        Me.bn_Anfangsbuchstabe = New System.Windows.Forms.Button()
        Me.bn_Luecke = New System.Windows.Forms.Button()
        Me.bn_Unsinn = New System.Windows.Forms.Button()
        Me.bn_Einfuegen = New System.Windows.Forms.Button()
        Me.gb_Kopiert = New System.Windows.Forms.GroupBox()
        Me.lb_Meldung = New System.Windows.Forms.Label()
        Me.bn_kopiert = New System.Windows.Forms.Button()
        Me.gb_speichern = New System.Windows.Forms.GroupBox()
        Me.bn_Speichern_abbrechen = New System.Windows.Forms.Button()
        Me.bn_Speichern_Nein = New System.Windows.Forms.Button()
        Me.bn_Speichern_ja = New System.Windows.Forms.Button()
        Me.gb_sichern = New System.Windows.Forms.GroupBox()
        Me.bn_sichern_2 = New System.Windows.Forms.Button()
        Me.bn_sichern_1 = New System.Windows.Forms.Button()
        Me.bn_Abbruch = New System.Windows.Forms.Button()
        Me.tb_speichern = New System.Windows.Forms.TextBox()
        Me.lb_speichern = New System.Windows.Forms.Label()
        Me.bn_sichern = New System.Windows.Forms.Button()
        Me.gb_Dateien = New System.Windows.Forms.GroupBox()
        Me.LB_Vorhandene_Dateien = New System.Windows.Forms.ListBox()
        Me.bn_durchsuchen = New System.Windows.Forms.Button()
        Me.lb_Dateien = New System.Windows.Forms.Label()
        Me.gb_Passwort = New System.Windows.Forms.GroupBox()
        Me.tb_Passwort = New System.Windows.Forms.TextBox()
        Me.bn_Passwort = New System.Windows.Forms.Button()
        Me.bn_Abbruch_PW = New System.Windows.Forms.Button()
        Me.bn_Erstellen_Abbruch = New System.Windows.Forms.Button()
        CType(Me.pb_Zusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.gb_Anfangsbuchstabe.SuspendLayout()
        Me.gb_Kopiert.SuspendLayout()
        Me.gb_speichern.SuspendLayout()
        Me.gb_sichern.SuspendLayout()
        Me.gb_Dateien.SuspendLayout()
        Me.gb_Passwort.SuspendLayout()
        Me.SuspendLayout()
        '
        'rt_Text
        '
        Me.rt_Text.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rt_Text.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rt_Text.Location = New System.Drawing.Point(42, 233)
        Me.rt_Text.Name = "rt_Text"
        Me.rt_Text.Size = New System.Drawing.Size(348, 248)
        Me.rt_Text.TabIndex = 80
        Me.rt_Text.Text = ""
        Me.rt_Text.Visible = False
        '
        'pb_Zusatz
        '
        Me.pb_Zusatz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pb_Zusatz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Zusatz.Location = New System.Drawing.Point(393, 233)
        Me.pb_Zusatz.Name = "pb_Zusatz"
        Me.pb_Zusatz.Size = New System.Drawing.Size(281, 249)
        Me.pb_Zusatz.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Zusatz.TabIndex = 81
        Me.pb_Zusatz.TabStop = False
        Me.pb_Zusatz.Visible = False
        '
        'tb_Lueckenwort_1
        '
        Me.tb_Lueckenwort_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_1.Location = New System.Drawing.Point(43, 170)
        Me.tb_Lueckenwort_1.Name = "tb_Lueckenwort_1"
        Me.tb_Lueckenwort_1.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_1.TabIndex = 82
        Me.tb_Lueckenwort_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_1.Visible = False
        '
        'tb_Lueckenwort_2
        '
        Me.tb_Lueckenwort_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_2.Location = New System.Drawing.Point(253, 170)
        Me.tb_Lueckenwort_2.Name = "tb_Lueckenwort_2"
        Me.tb_Lueckenwort_2.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_2.TabIndex = 83
        Me.tb_Lueckenwort_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_2.Visible = False
        '
        'tb_Lueckenwort_3
        '
        Me.tb_Lueckenwort_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_3.Location = New System.Drawing.Point(463, 170)
        Me.tb_Lueckenwort_3.Name = "tb_Lueckenwort_3"
        Me.tb_Lueckenwort_3.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_3.TabIndex = 84
        Me.tb_Lueckenwort_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_3.Visible = False
        '
        'tb_Lueckenwort_6
        '
        Me.tb_Lueckenwort_6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_6.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_6.Location = New System.Drawing.Point(463, 201)
        Me.tb_Lueckenwort_6.Name = "tb_Lueckenwort_6"
        Me.tb_Lueckenwort_6.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_6.TabIndex = 87
        Me.tb_Lueckenwort_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_6.Visible = False
        '
        'tb_Lueckenwort_5
        '
        Me.tb_Lueckenwort_5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_5.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_5.Location = New System.Drawing.Point(253, 201)
        Me.tb_Lueckenwort_5.Name = "tb_Lueckenwort_5"
        Me.tb_Lueckenwort_5.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_5.TabIndex = 86
        Me.tb_Lueckenwort_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_5.Visible = False
        '
        'tb_Lueckenwort_4
        '
        Me.tb_Lueckenwort_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Lueckenwort_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_4.Location = New System.Drawing.Point(43, 201)
        Me.tb_Lueckenwort_4.Name = "tb_Lueckenwort_4"
        Me.tb_Lueckenwort_4.Size = New System.Drawing.Size(210, 26)
        Me.tb_Lueckenwort_4.TabIndex = 85
        Me.tb_Lueckenwort_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_4.Visible = False
        '
        'pb_Hinweis
        '
        Me.pb_Hinweis.BackColor = System.Drawing.Color.White
        Me.pb_Hinweis.BackgroundImage = My.Resources.Resources.Hinweis1
        Me.pb_Hinweis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Hinweis.InitialImage = My.Resources.Resources.Hinweis1
        Me.pb_Hinweis.Location = New System.Drawing.Point(676, 138)
        Me.pb_Hinweis.Name = "pb_Hinweis"
        Me.pb_Hinweis.Size = New System.Drawing.Size(115, 428)
        Me.pb_Hinweis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Hinweis.TabIndex = 88
        Me.pb_Hinweis.TabStop = False
        '
        'lb_Aufforderung
        '
        Me.lb_Aufforderung.BackColor = System.Drawing.Color.White
        Me.lb_Aufforderung.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufforderung.ForeColor = System.Drawing.Color.Black
        Me.lb_Aufforderung.Location = New System.Drawing.Point(89, 59)
        Me.lb_Aufforderung.Name = "lb_Aufforderung"
        Me.lb_Aufforderung.Size = New System.Drawing.Size(519, 92)
        Me.lb_Aufforderung.TabIndex = 89
        Me.lb_Aufforderung.Text = "Aufforderung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufforderung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufforderun" & _
            "g"
        Me.lb_Aufforderung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Aufforderung
        '
        Me.pb_Aufforderung.Image = CType(resources.GetObject("pb_Aufforderung.Image"), System.Drawing.Image)
        Me.pb_Aufforderung.Location = New System.Drawing.Point(41, 45)
        Me.pb_Aufforderung.Name = "pb_Aufforderung"
        Me.pb_Aufforderung.Size = New System.Drawing.Size(649, 126)
        Me.pb_Aufforderung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Aufforderung.TabIndex = 90
        Me.pb_Aufforderung.TabStop = False
        '
        'tb_MC_Antwort_1
        '
        Me.tb_MC_Antwort_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_MC_Antwort_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_MC_Antwort_1.Location = New System.Drawing.Point(95, 234)
        Me.tb_MC_Antwort_1.Multiline = True
        Me.tb_MC_Antwort_1.Name = "tb_MC_Antwort_1"
        Me.tb_MC_Antwort_1.Size = New System.Drawing.Size(295, 60)
        Me.tb_MC_Antwort_1.TabIndex = 101
        Me.tb_MC_Antwort_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_MC_Antwort_1.Visible = False
        '
        'tb_MC_Antwort_2
        '
        Me.tb_MC_Antwort_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_MC_Antwort_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_MC_Antwort_2.Location = New System.Drawing.Point(95, 296)
        Me.tb_MC_Antwort_2.Multiline = True
        Me.tb_MC_Antwort_2.Name = "tb_MC_Antwort_2"
        Me.tb_MC_Antwort_2.Size = New System.Drawing.Size(295, 60)
        Me.tb_MC_Antwort_2.TabIndex = 102
        Me.tb_MC_Antwort_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_MC_Antwort_2.Visible = False
        '
        'tb_MC_Antwort_3
        '
        Me.tb_MC_Antwort_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_MC_Antwort_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_MC_Antwort_3.Location = New System.Drawing.Point(95, 358)
        Me.tb_MC_Antwort_3.Multiline = True
        Me.tb_MC_Antwort_3.Name = "tb_MC_Antwort_3"
        Me.tb_MC_Antwort_3.Size = New System.Drawing.Size(295, 60)
        Me.tb_MC_Antwort_3.TabIndex = 103
        Me.tb_MC_Antwort_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_MC_Antwort_3.Visible = False
        '
        'tb_MC_Antwort_4
        '
        Me.tb_MC_Antwort_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_MC_Antwort_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_MC_Antwort_4.Location = New System.Drawing.Point(95, 420)
        Me.tb_MC_Antwort_4.Multiline = True
        Me.tb_MC_Antwort_4.Name = "tb_MC_Antwort_4"
        Me.tb_MC_Antwort_4.Size = New System.Drawing.Size(295, 60)
        Me.tb_MC_Antwort_4.TabIndex = 104
        Me.tb_MC_Antwort_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_MC_Antwort_4.Visible = False
        '
        'tb_Frage_MC
        '
        Me.tb_Frage_MC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb_Frage_MC.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Frage_MC.Location = New System.Drawing.Point(44, 171)
        Me.tb_Frage_MC.Multiline = True
        Me.tb_Frage_MC.Name = "tb_Frage_MC"
        Me.tb_Frage_MC.Size = New System.Drawing.Size(630, 60)
        Me.tb_Frage_MC.TabIndex = 106
        Me.tb_Frage_MC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Frage_MC.Visible = False
        '
        'tb_Kreuz1
        '
        Me.tb_Kreuz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz1.Location = New System.Drawing.Point(52, 248)
        Me.tb_Kreuz1.MaxLength = 1
        Me.tb_Kreuz1.Name = "tb_Kreuz1"
        Me.tb_Kreuz1.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz1.TabIndex = 107
        Me.tb_Kreuz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Kreuz1.Visible = False
        '
        'tb_Kreuz2
        '
        Me.tb_Kreuz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz2.Location = New System.Drawing.Point(52, 308)
        Me.tb_Kreuz2.MaxLength = 1
        Me.tb_Kreuz2.Name = "tb_Kreuz2"
        Me.tb_Kreuz2.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz2.TabIndex = 108
        Me.tb_Kreuz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Kreuz2.Visible = False
        '
        'tb_Kreuz3
        '
        Me.tb_Kreuz3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz3.Location = New System.Drawing.Point(52, 372)
        Me.tb_Kreuz3.MaxLength = 1
        Me.tb_Kreuz3.Name = "tb_Kreuz3"
        Me.tb_Kreuz3.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz3.TabIndex = 109
        Me.tb_Kreuz3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Kreuz3.Visible = False
        '
        'tb_Kreuz4
        '
        Me.tb_Kreuz4.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz4.Location = New System.Drawing.Point(52, 434)
        Me.tb_Kreuz4.MaxLength = 1
        Me.tb_Kreuz4.Name = "tb_Kreuz4"
        Me.tb_Kreuz4.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz4.TabIndex = 110
        Me.tb_Kreuz4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Kreuz4.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem1, Me.HilfeToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 27)
        Me.MenuStrip1.TabIndex = 113
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FragenkatalogSpeichernToolStripMenuItem, Me.FragenkatalogSpeichernUnterToolStripMenuItem, Me.FragenkatalogEntfernenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(57, 23)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'FragenkatalogSpeichernToolStripMenuItem
        '
        Me.FragenkatalogSpeichernToolStripMenuItem.Name = "FragenkatalogSpeichernToolStripMenuItem"
        Me.FragenkatalogSpeichernToolStripMenuItem.Size = New System.Drawing.Size(289, 24)
        Me.FragenkatalogSpeichernToolStripMenuItem.Text = "Fragenkatalog speichern"
        '
        'FragenkatalogSpeichernUnterToolStripMenuItem
        '
        Me.FragenkatalogSpeichernUnterToolStripMenuItem.Name = "FragenkatalogSpeichernUnterToolStripMenuItem"
        Me.FragenkatalogSpeichernUnterToolStripMenuItem.Size = New System.Drawing.Size(289, 24)
        Me.FragenkatalogSpeichernUnterToolStripMenuItem.Text = "Fragenkatalog speichern unter ..."
        '
        'FragenkatalogEntfernenToolStripMenuItem
        '
        Me.FragenkatalogEntfernenToolStripMenuItem.Name = "FragenkatalogEntfernenToolStripMenuItem"
        Me.FragenkatalogEntfernenToolStripMenuItem.Size = New System.Drawing.Size(289, 24)
        Me.FragenkatalogEntfernenToolStripMenuItem.Text = "Fragenkatalog entfernen"
        '
        'BearbeitenToolStripMenuItem1
        '
        Me.BearbeitenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RueckgaengigToolStripMenuItem, Me.FrageAendernToolStripMenuItem, Me.Frage_LoeschenToolStripMenuItem, Me.FrageKopierenToolStripMenuItem, Me.FrageAusschneidenToolStripMenuItem, Me.FrageEinfuegenToolStripMenuItem, Me.GrafikBearbeitenToolStripMenuItem, Me.ZugriffskennwortAendernToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem1.Name = "BearbeitenToolStripMenuItem1"
        Me.BearbeitenToolStripMenuItem1.Size = New System.Drawing.Size(94, 23)
        Me.BearbeitenToolStripMenuItem1.Text = "Bearbeiten"
        '
        'RueckgaengigToolStripMenuItem
        '
        Me.RueckgaengigToolStripMenuItem.Enabled = False
        Me.RueckgaengigToolStripMenuItem.Name = "RueckgaengigToolStripMenuItem"
        Me.RueckgaengigToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.RueckgaengigToolStripMenuItem.Text = "Rückgängig"
        '
        'FrageAendernToolStripMenuItem
        '
        Me.FrageAendernToolStripMenuItem.Name = "FrageAendernToolStripMenuItem"
        Me.FrageAendernToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.FrageAendernToolStripMenuItem.Text = "Frage bearbeiten"
        '
        'Frage_LoeschenToolStripMenuItem
        '
        Me.Frage_LoeschenToolStripMenuItem.Name = "Frage_LoeschenToolStripMenuItem"
        Me.Frage_LoeschenToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.Frage_LoeschenToolStripMenuItem.Text = "Frage löschen"
        '
        'FrageKopierenToolStripMenuItem
        '
        Me.FrageKopierenToolStripMenuItem.Name = "FrageKopierenToolStripMenuItem"
        Me.FrageKopierenToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.FrageKopierenToolStripMenuItem.Text = "Frage kopieren"
        '
        'FrageAusschneidenToolStripMenuItem
        '
        Me.FrageAusschneidenToolStripMenuItem.Name = "FrageAusschneidenToolStripMenuItem"
        Me.FrageAusschneidenToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.FrageAusschneidenToolStripMenuItem.Text = "Frage ausschneiden"
        '
        'FrageEinfuegenToolStripMenuItem
        '
        Me.FrageEinfuegenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LueckentextToolStripMenuItem, Me.MultipleChoiceToolStripMenuItem, Me.AusDerZwischenablageToolStripMenuItem})
        Me.FrageEinfuegenToolStripMenuItem.Name = "FrageEinfuegenToolStripMenuItem"
        Me.FrageEinfuegenToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.FrageEinfuegenToolStripMenuItem.Text = "Frage einfügen"
        '
        'LueckentextToolStripMenuItem
        '
        Me.LueckentextToolStripMenuItem.Name = "LueckentextToolStripMenuItem"
        Me.LueckentextToolStripMenuItem.Size = New System.Drawing.Size(199, 24)
        Me.LueckentextToolStripMenuItem.Text = "Lueckentext"
        '
        'MultipleChoiceToolStripMenuItem
        '
        Me.MultipleChoiceToolStripMenuItem.Name = "MultipleChoiceToolStripMenuItem"
        Me.MultipleChoiceToolStripMenuItem.Size = New System.Drawing.Size(199, 24)
        Me.MultipleChoiceToolStripMenuItem.Text = "Multiple Choice"
        '
        'AusDerZwischenablageToolStripMenuItem
        '
        Me.AusDerZwischenablageToolStripMenuItem.Enabled = False
        Me.AusDerZwischenablageToolStripMenuItem.Name = "AusDerZwischenablageToolStripMenuItem"
        Me.AusDerZwischenablageToolStripMenuItem.Size = New System.Drawing.Size(199, 24)
        Me.AusDerZwischenablageToolStripMenuItem.Text = "Interner Speicher"
        '
        'GrafikBearbeitenToolStripMenuItem
        '
        Me.GrafikBearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrafikEntfernenToolStripMenuItem, Me.GrafikHinzufügenToolStripMenuItem})
        Me.GrafikBearbeitenToolStripMenuItem.Name = "GrafikBearbeitenToolStripMenuItem"
        Me.GrafikBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.GrafikBearbeitenToolStripMenuItem.Text = "Grafik bearbeiten"
        '
        'GrafikEntfernenToolStripMenuItem
        '
        Me.GrafikEntfernenToolStripMenuItem.Name = "GrafikEntfernenToolStripMenuItem"
        Me.GrafikEntfernenToolStripMenuItem.Size = New System.Drawing.Size(193, 24)
        Me.GrafikEntfernenToolStripMenuItem.Text = "Grafik entfernen"
        '
        'GrafikHinzufügenToolStripMenuItem
        '
        Me.GrafikHinzufügenToolStripMenuItem.Name = "GrafikHinzufügenToolStripMenuItem"
        Me.GrafikHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(193, 24)
        Me.GrafikHinzufügenToolStripMenuItem.Text = "Grafik hinzufügen"
        '
        'ZugriffskennwortAendernToolStripMenuItem
        '
        Me.ZugriffskennwortAendernToolStripMenuItem.Name = "ZugriffskennwortAendernToolStripMenuItem"
        Me.ZugriffskennwortAendernToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.ZugriffskennwortAendernToolStripMenuItem.Text = "Zugriffskennwort ändern..."
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(55, 23)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        Me.BeendenToolStripMenuItem1.Size = New System.Drawing.Size(76, 23)
        Me.BeendenToolStripMenuItem1.Text = "Beenden"
        '
        'bn_vorwaerts
        '
        Me.bn_vorwaerts.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_vorwaerts.Location = New System.Drawing.Point(134, 498)
        Me.bn_vorwaerts.Name = "bn_vorwaerts"
        Me.bn_vorwaerts.Size = New System.Drawing.Size(120, 38)
        Me.bn_vorwaerts.TabIndex = 114
        Me.bn_vorwaerts.Text = "Vorwärts"
        Me.bn_vorwaerts.UseVisualStyleBackColor = True
        Me.bn_vorwaerts.Visible = False
        '
        'bn_zurueck
        '
        Me.bn_zurueck.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_zurueck.Location = New System.Drawing.Point(14, 498)
        Me.bn_zurueck.Name = "bn_zurueck"
        Me.bn_zurueck.Size = New System.Drawing.Size(120, 38)
        Me.bn_zurueck.TabIndex = 115
        Me.bn_zurueck.Text = "Zurück"
        Me.bn_zurueck.UseVisualStyleBackColor = True
        Me.bn_zurueck.Visible = False
        '
        'bn_abschliessen
        '
        Me.bn_abschliessen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.bn_abschliessen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_abschliessen.Location = New System.Drawing.Point(496, 498)
        Me.bn_abschliessen.Name = "bn_abschliessen"
        Me.bn_abschliessen.Size = New System.Drawing.Size(190, 38)
        Me.bn_abschliessen.TabIndex = 117
        Me.bn_abschliessen.Text = "Bearbeitung beenden"
        Me.bn_abschliessen.UseVisualStyleBackColor = False
        Me.bn_abschliessen.Visible = False
        '
        'bn_LT_Text
        '
        Me.bn_LT_Text.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_LT_Text.Location = New System.Drawing.Point(254, 498)
        Me.bn_LT_Text.Name = "bn_LT_Text"
        Me.bn_LT_Text.Size = New System.Drawing.Size(120, 38)
        Me.bn_LT_Text.TabIndex = 118
        Me.bn_LT_Text.Text = "Lückentext"
        Me.bn_LT_Text.UseVisualStyleBackColor = True
        Me.bn_LT_Text.Visible = False
        '
        'bn_MC_Text
        '
        Me.bn_MC_Text.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_MC_Text.Location = New System.Drawing.Point(375, 498)
        Me.bn_MC_Text.Name = "bn_MC_Text"
        Me.bn_MC_Text.Size = New System.Drawing.Size(120, 38)
        Me.bn_MC_Text.TabIndex = 119
        Me.bn_MC_Text.Text = "Mult. Choice"
        Me.bn_MC_Text.UseVisualStyleBackColor = True
        Me.bn_MC_Text.Visible = False
        '
        'gb_Anfangsbuchstabe
        '
        Me.gb_Anfangsbuchstabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Anfangsbuchstabe.Controls.Add(Me.cb_Luecke_4)
        Me.gb_Anfangsbuchstabe.Controls.Add(Me.cb_Luecke_3)
        Me.gb_Anfangsbuchstabe.Controls.Add(Me.cb_Luecke_2)
        Me.gb_Anfangsbuchstabe.Controls.Add(Me.cb_Luecke_1)
        Me.gb_Anfangsbuchstabe.Controls.Add(Me.bn_Anfangsbuchstabe)
        Me.gb_Anfangsbuchstabe.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Anfangsbuchstabe.ForeColor = System.Drawing.Color.Blue
        Me.gb_Anfangsbuchstabe.Location = New System.Drawing.Point(484, 238)
        Me.gb_Anfangsbuchstabe.Name = "gb_Anfangsbuchstabe"
        Me.gb_Anfangsbuchstabe.Size = New System.Drawing.Size(186, 146)
        Me.gb_Anfangsbuchstabe.TabIndex = 120
        Me.gb_Anfangsbuchstabe.TabStop = False
        Me.gb_Anfangsbuchstabe.Text = "Anfangsbuchstabe?"
        Me.gb_Anfangsbuchstabe.Visible = False
        '
        'cb_Luecke_4
        '
        Me.cb_Luecke_4.AutoSize = True
        Me.cb_Luecke_4.Location = New System.Drawing.Point(14, 118)
        Me.cb_Luecke_4.Name = "cb_Luecke_4"
        Me.cb_Luecke_4.Size = New System.Drawing.Size(79, 23)
        Me.cb_Luecke_4.TabIndex = 126
        Me.cb_Luecke_4.Text = "Lücke 4"
        Me.cb_Luecke_4.UseVisualStyleBackColor = True
        '
        'cb_Luecke_3
        '
        Me.cb_Luecke_3.AutoSize = True
        Me.cb_Luecke_3.Location = New System.Drawing.Point(14, 88)
        Me.cb_Luecke_3.Name = "cb_Luecke_3"
        Me.cb_Luecke_3.Size = New System.Drawing.Size(79, 23)
        Me.cb_Luecke_3.TabIndex = 125
        Me.cb_Luecke_3.Text = "Lücke 3"
        Me.cb_Luecke_3.UseVisualStyleBackColor = True
        '
        'cb_Luecke_2
        '
        Me.cb_Luecke_2.AutoSize = True
        Me.cb_Luecke_2.Location = New System.Drawing.Point(14, 57)
        Me.cb_Luecke_2.Name = "cb_Luecke_2"
        Me.cb_Luecke_2.Size = New System.Drawing.Size(79, 23)
        Me.cb_Luecke_2.TabIndex = 124
        Me.cb_Luecke_2.Text = "Lücke 2"
        Me.cb_Luecke_2.UseVisualStyleBackColor = True
        '
        'cb_Luecke_1
        '
        Me.cb_Luecke_1.AutoSize = True
        Me.cb_Luecke_1.Location = New System.Drawing.Point(14, 28)
        Me.cb_Luecke_1.Name = "cb_Luecke_1"
        Me.cb_Luecke_1.Size = New System.Drawing.Size(76, 23)
        Me.cb_Luecke_1.TabIndex = 123
        Me.cb_Luecke_1.Text = "Lücke 1"
        Me.cb_Luecke_1.UseVisualStyleBackColor = True
        '
        'bn_Anfangsbuchstabe
        '
        Me.bn_Anfangsbuchstabe.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Anfangsbuchstabe.Location = New System.Drawing.Point(129, 98)
        Me.bn_Anfangsbuchstabe.Name = "bn_Anfangsbuchstabe"
        Me.bn_Anfangsbuchstabe.Size = New System.Drawing.Size(50, 40)
        Me.bn_Anfangsbuchstabe.TabIndex = 121
        Me.bn_Anfangsbuchstabe.Text = "OK"
        Me.bn_Anfangsbuchstabe.UseVisualStyleBackColor = True
        '
        'bn_Luecke
        '
        Me.bn_Luecke.BackColor = System.Drawing.Color.LightSteelBlue
        Me.bn_Luecke.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Luecke.Location = New System.Drawing.Point(405, 433)
        Me.bn_Luecke.Name = "bn_Luecke"
        Me.bn_Luecke.Size = New System.Drawing.Size(50, 40)
        Me.bn_Luecke.TabIndex = 122
        Me.bn_Luecke.Text = "OK"
        Me.bn_Luecke.UseVisualStyleBackColor = False
        Me.bn_Luecke.Visible = False
        '
        'bn_Unsinn
        '
        Me.bn_Unsinn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.bn_Unsinn.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Unsinn.ForeColor = System.Drawing.Color.Blue
        Me.bn_Unsinn.Location = New System.Drawing.Point(405, 242)
        Me.bn_Unsinn.Name = "bn_Unsinn"
        Me.bn_Unsinn.Size = New System.Drawing.Size(50, 40)
        Me.bn_Unsinn.TabIndex = 123
        Me.bn_Unsinn.Text = "OK"
        Me.bn_Unsinn.UseVisualStyleBackColor = False
        Me.bn_Unsinn.Visible = False
        '
        'bn_Einfuegen
        '
        Me.bn_Einfuegen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Einfuegen.Location = New System.Drawing.Point(557, 498)
        Me.bn_Einfuegen.Name = "bn_Einfuegen"
        Me.bn_Einfuegen.Size = New System.Drawing.Size(120, 38)
        Me.bn_Einfuegen.TabIndex = 124
        Me.bn_Einfuegen.Text = "Einfügen"
        Me.bn_Einfuegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bn_Einfuegen.UseVisualStyleBackColor = True
        Me.bn_Einfuegen.Visible = False
        '
        'gb_Kopiert
        '
        Me.gb_Kopiert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Kopiert.Controls.Add(Me.lb_Meldung)
        Me.gb_Kopiert.Controls.Add(Me.bn_kopiert)
        Me.gb_Kopiert.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Kopiert.Location = New System.Drawing.Point(226, 394)
        Me.gb_Kopiert.Name = "gb_Kopiert"
        Me.gb_Kopiert.Size = New System.Drawing.Size(331, 60)
        Me.gb_Kopiert.TabIndex = 125
        Me.gb_Kopiert.TabStop = False
        Me.gb_Kopiert.Visible = False
        '
        'lb_Meldung
        '
        Me.lb_Meldung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Meldung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Meldung.Location = New System.Drawing.Point(19, 14)
        Me.lb_Meldung.Name = "lb_Meldung"
        Me.lb_Meldung.Size = New System.Drawing.Size(242, 30)
        Me.lb_Meldung.TabIndex = 127
        Me.lb_Meldung.Text = "Frage kopiert und gelöscht!"
        Me.lb_Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Meldung.UseWaitCursor = True
        '
        'bn_kopiert
        '
        Me.bn_kopiert.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_kopiert.ForeColor = System.Drawing.Color.Blue
        Me.bn_kopiert.Location = New System.Drawing.Point(267, 12)
        Me.bn_kopiert.Name = "bn_kopiert"
        Me.bn_kopiert.Size = New System.Drawing.Size(50, 35)
        Me.bn_kopiert.TabIndex = 126
        Me.bn_kopiert.Text = "OK"
        Me.bn_kopiert.UseVisualStyleBackColor = True
        '
        'gb_speichern
        '
        Me.gb_speichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_speichern.Controls.Add(Me.bn_Speichern_abbrechen)
        Me.gb_speichern.Controls.Add(Me.bn_Speichern_Nein)
        Me.gb_speichern.Controls.Add(Me.bn_Speichern_ja)
        Me.gb_speichern.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_speichern.Location = New System.Drawing.Point(149, 66)
        Me.gb_speichern.Name = "gb_speichern"
        Me.gb_speichern.Size = New System.Drawing.Size(429, 80)
        Me.gb_speichern.TabIndex = 126
        Me.gb_speichern.TabStop = False
        Me.gb_speichern.Text = "Fragenkatalog nicht gespeichert. Jetzt speichern?"
        Me.gb_speichern.Visible = False
        '
        'bn_Speichern_abbrechen
        '
        Me.bn_Speichern_abbrechen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Speichern_abbrechen.ForeColor = System.Drawing.Color.Blue
        Me.bn_Speichern_abbrechen.Location = New System.Drawing.Point(228, 34)
        Me.bn_Speichern_abbrechen.Name = "bn_Speichern_abbrechen"
        Me.bn_Speichern_abbrechen.Size = New System.Drawing.Size(180, 35)
        Me.bn_Speichern_abbrechen.TabIndex = 129
        Me.bn_Speichern_abbrechen.Text = "Abbrechen"
        Me.bn_Speichern_abbrechen.UseVisualStyleBackColor = True
        '
        'bn_Speichern_Nein
        '
        Me.bn_Speichern_Nein.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Speichern_Nein.ForeColor = System.Drawing.Color.Blue
        Me.bn_Speichern_Nein.Location = New System.Drawing.Point(125, 34)
        Me.bn_Speichern_Nein.Name = "bn_Speichern_Nein"
        Me.bn_Speichern_Nein.Size = New System.Drawing.Size(86, 35)
        Me.bn_Speichern_Nein.TabIndex = 128
        Me.bn_Speichern_Nein.Text = "Nein"
        Me.bn_Speichern_Nein.UseVisualStyleBackColor = True
        '
        'bn_Speichern_ja
        '
        Me.bn_Speichern_ja.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Speichern_ja.ForeColor = System.Drawing.Color.Blue
        Me.bn_Speichern_ja.Location = New System.Drawing.Point(19, 34)
        Me.bn_Speichern_ja.Name = "bn_Speichern_ja"
        Me.bn_Speichern_ja.Size = New System.Drawing.Size(86, 35)
        Me.bn_Speichern_ja.TabIndex = 127
        Me.bn_Speichern_ja.Text = "Ja"
        Me.bn_Speichern_ja.UseVisualStyleBackColor = True
        '
        'gb_sichern
        '
        Me.gb_sichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_sichern.Controls.Add(Me.bn_sichern_2)
        Me.gb_sichern.Controls.Add(Me.bn_sichern_1)
        Me.gb_sichern.Controls.Add(Me.bn_Abbruch)
        Me.gb_sichern.Controls.Add(Me.tb_speichern)
        Me.gb_sichern.Controls.Add(Me.lb_speichern)
        Me.gb_sichern.Controls.Add(Me.bn_sichern)
        Me.gb_sichern.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.gb_sichern.Location = New System.Drawing.Point(36, 323)
        Me.gb_sichern.Name = "gb_sichern"
        Me.gb_sichern.Size = New System.Drawing.Size(644, 96)
        Me.gb_sichern.TabIndex = 127
        Me.gb_sichern.TabStop = False
        Me.gb_sichern.Visible = False
        '
        'bn_sichern_2
        '
        Me.bn_sichern_2.ForeColor = System.Drawing.Color.Blue
        Me.bn_sichern_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_sichern_2.Location = New System.Drawing.Point(544, 54)
        Me.bn_sichern_2.Name = "bn_sichern_2"
        Me.bn_sichern_2.Size = New System.Drawing.Size(92, 30)
        Me.bn_sichern_2.TabIndex = 19
        Me.bn_sichern_2.Text = "OK"
        Me.bn_sichern_2.UseVisualStyleBackColor = True
        Me.bn_sichern_2.Visible = False
        '
        'bn_sichern_1
        '
        Me.bn_sichern_1.ForeColor = System.Drawing.Color.Blue
        Me.bn_sichern_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_sichern_1.Location = New System.Drawing.Point(545, 54)
        Me.bn_sichern_1.Name = "bn_sichern_1"
        Me.bn_sichern_1.Size = New System.Drawing.Size(92, 30)
        Me.bn_sichern_1.TabIndex = 18
        Me.bn_sichern_1.Text = "OK"
        Me.bn_sichern_1.UseVisualStyleBackColor = True
        Me.bn_sichern_1.Visible = False
        '
        'bn_Abbruch
        '
        Me.bn_Abbruch.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Abbruch.ForeColor = System.Drawing.Color.Blue
        Me.bn_Abbruch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Abbruch.Location = New System.Drawing.Point(544, 20)
        Me.bn_Abbruch.Name = "bn_Abbruch"
        Me.bn_Abbruch.Size = New System.Drawing.Size(92, 30)
        Me.bn_Abbruch.TabIndex = 17
        Me.bn_Abbruch.Text = "Abbruch"
        Me.bn_Abbruch.UseVisualStyleBackColor = True
        '
        'tb_speichern
        '
        Me.tb_speichern.Location = New System.Drawing.Point(10, 53)
        Me.tb_speichern.Name = "tb_speichern"
        Me.tb_speichern.Size = New System.Drawing.Size(530, 26)
        Me.tb_speichern.TabIndex = 17
        '
        'lb_speichern
        '
        Me.lb_speichern.AutoSize = True
        Me.lb_speichern.ForeColor = System.Drawing.Color.Blue
        Me.lb_speichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_speichern.Location = New System.Drawing.Point(6, 18)
        Me.lb_speichern.Name = "lb_speichern"
        Me.lb_speichern.Size = New System.Drawing.Size(440, 19)
        Me.lb_speichern.TabIndex = 16
        Me.lb_speichern.Text = "Der Dateiname existiert bereits und kann jetzt geändert werden."
        Me.lb_speichern.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_sichern
        '
        Me.bn_sichern.ForeColor = System.Drawing.Color.Blue
        Me.bn_sichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_sichern.Location = New System.Drawing.Point(544, 55)
        Me.bn_sichern.Name = "bn_sichern"
        Me.bn_sichern.Size = New System.Drawing.Size(92, 30)
        Me.bn_sichern.TabIndex = 1
        Me.bn_sichern.Text = "OK"
        Me.bn_sichern.UseVisualStyleBackColor = True
        '
        'gb_Dateien
        '
        Me.gb_Dateien.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Dateien.Controls.Add(Me.LB_Vorhandene_Dateien)
        Me.gb_Dateien.Controls.Add(Me.bn_durchsuchen)
        Me.gb_Dateien.Controls.Add(Me.lb_Dateien)
        Me.gb_Dateien.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Dateien.ForeColor = System.Drawing.Color.Blue
        Me.gb_Dateien.Location = New System.Drawing.Point(36, 38)
        Me.gb_Dateien.Name = "gb_Dateien"
        Me.gb_Dateien.Size = New System.Drawing.Size(304, 285)
        Me.gb_Dateien.TabIndex = 69
        Me.gb_Dateien.TabStop = False
        Me.gb_Dateien.Text = "Vorhandene Fragenkataloge"
        Me.gb_Dateien.Visible = False
        '
        'LB_Vorhandene_Dateien
        '
        Me.LB_Vorhandene_Dateien.Font = New System.Drawing.Font("Comic Sans MS", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Vorhandene_Dateien.FormattingEnabled = True
        Me.LB_Vorhandene_Dateien.HorizontalScrollbar = True
        Me.LB_Vorhandene_Dateien.ItemHeight = 19
        Me.LB_Vorhandene_Dateien.Location = New System.Drawing.Point(14, 27)
        Me.LB_Vorhandene_Dateien.Name = "LB_Vorhandene_Dateien"
        Me.LB_Vorhandene_Dateien.Size = New System.Drawing.Size(277, 137)
        Me.LB_Vorhandene_Dateien.TabIndex = 66
        '
        'bn_durchsuchen
        '
        Me.bn_durchsuchen.Font = New System.Drawing.Font("Comic Sans MS", 8.0!)
        Me.bn_durchsuchen.Location = New System.Drawing.Point(190, 247)
        Me.bn_durchsuchen.Name = "bn_durchsuchen"
        Me.bn_durchsuchen.Size = New System.Drawing.Size(100, 30)
        Me.bn_durchsuchen.TabIndex = 72
        Me.bn_durchsuchen.Text = "durchsuchen"
        Me.bn_durchsuchen.UseVisualStyleBackColor = True
        '
        'lb_Dateien
        '
        Me.lb_Dateien.BackColor = System.Drawing.Color.White
        Me.lb_Dateien.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Dateien.Location = New System.Drawing.Point(15, 188)
        Me.lb_Dateien.Name = "lb_Dateien"
        Me.lb_Dateien.Size = New System.Drawing.Size(276, 52)
        Me.lb_Dateien.TabIndex = 67
        Me.lb_Dateien.Text = "Fachgebiet kann mit Mausklick ausgewählt werden."
        Me.lb_Dateien.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Dateien.UseWaitCursor = True
        '
        'gb_Passwort
        '
        Me.gb_Passwort.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Passwort.Controls.Add(Me.tb_Passwort)
        Me.gb_Passwort.Controls.Add(Me.bn_Passwort)
        Me.gb_Passwort.Controls.Add(Me.bn_Abbruch_PW)
        Me.gb_Passwort.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.gb_Passwort.Location = New System.Drawing.Point(72, 67)
        Me.gb_Passwort.Name = "gb_Passwort"
        Me.gb_Passwort.Size = New System.Drawing.Size(306, 76)
        Me.gb_Passwort.TabIndex = 129
        Me.gb_Passwort.TabStop = False
        Me.gb_Passwort.Text = "Bitte altes Kennwort eingeben!"
        Me.gb_Passwort.Visible = False
        '
        'tb_Passwort
        '
        Me.tb_Passwort.BackColor = System.Drawing.Color.White
        Me.tb_Passwort.ForeColor = System.Drawing.Color.Black
        Me.tb_Passwort.Location = New System.Drawing.Point(12, 36)
        Me.tb_Passwort.MaxLength = 4
        Me.tb_Passwort.Name = "tb_Passwort"
        Me.tb_Passwort.Size = New System.Drawing.Size(84, 26)
        Me.tb_Passwort.TabIndex = 17
        Me.tb_Passwort.Text = "AAAA"
        Me.tb_Passwort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bn_Passwort
        '
        Me.bn_Passwort.ForeColor = System.Drawing.Color.Blue
        Me.bn_Passwort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Passwort.Location = New System.Drawing.Point(106, 36)
        Me.bn_Passwort.Name = "bn_Passwort"
        Me.bn_Passwort.Size = New System.Drawing.Size(92, 32)
        Me.bn_Passwort.TabIndex = 18
        Me.bn_Passwort.Text = "OK"
        Me.bn_Passwort.UseVisualStyleBackColor = True
        '
        'bn_Abbruch_PW
        '
        Me.bn_Abbruch_PW.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Abbruch_PW.ForeColor = System.Drawing.Color.Blue
        Me.bn_Abbruch_PW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Abbruch_PW.Location = New System.Drawing.Point(206, 36)
        Me.bn_Abbruch_PW.Name = "bn_Abbruch_PW"
        Me.bn_Abbruch_PW.Size = New System.Drawing.Size(92, 32)
        Me.bn_Abbruch_PW.TabIndex = 17
        Me.bn_Abbruch_PW.Text = "Abbruch"
        Me.bn_Abbruch_PW.UseVisualStyleBackColor = True
        '
        'bn_Erstellen_Abbruch
        '
        Me.bn_Erstellen_Abbruch.BackColor = System.Drawing.Color.Gold
        Me.bn_Erstellen_Abbruch.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Erstellen_Abbruch.Location = New System.Drawing.Point(563, 435)
        Me.bn_Erstellen_Abbruch.Name = "bn_Erstellen_Abbruch"
        Me.bn_Erstellen_Abbruch.Size = New System.Drawing.Size(100, 38)
        Me.bn_Erstellen_Abbruch.TabIndex = 130
        Me.bn_Erstellen_Abbruch.Text = "Abbruch"
        Me.bn_Erstellen_Abbruch.UseVisualStyleBackColor = False
        Me.bn_Erstellen_Abbruch.Visible = False
        '
        'Editor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources.HiGru_Rechenblatt
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.bn_Erstellen_Abbruch)
        Me.Controls.Add(Me.gb_Kopiert)
        Me.Controls.Add(Me.gb_sichern)
        Me.Controls.Add(Me.gb_Dateien)
        Me.Controls.Add(Me.gb_Passwort)
        Me.Controls.Add(Me.gb_speichern)
        Me.Controls.Add(Me.bn_Einfuegen)
        Me.Controls.Add(Me.bn_Unsinn)
        Me.Controls.Add(Me.bn_Luecke)
        Me.Controls.Add(Me.gb_Anfangsbuchstabe)
        Me.Controls.Add(Me.bn_MC_Text)
        Me.Controls.Add(Me.bn_LT_Text)
        Me.Controls.Add(Me.bn_abschliessen)
        Me.Controls.Add(Me.bn_zurueck)
        Me.Controls.Add(Me.bn_vorwaerts)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lb_Aufforderung)
        Me.Controls.Add(Me.pb_Aufforderung)
        Me.Controls.Add(Me.pb_Zusatz)
        Me.Controls.Add(Me.rt_Text)
        Me.Controls.Add(Me.pb_Hinweis)
        Me.Controls.Add(Me.tb_MC_Antwort_1)
        Me.Controls.Add(Me.tb_MC_Antwort_2)
        Me.Controls.Add(Me.tb_MC_Antwort_3)
        Me.Controls.Add(Me.tb_MC_Antwort_4)
        Me.Controls.Add(Me.tb_Kreuz1)
        Me.Controls.Add(Me.tb_Kreuz2)
        Me.Controls.Add(Me.tb_Kreuz3)
        Me.Controls.Add(Me.tb_Kreuz4)
        Me.Controls.Add(Me.tb_Lueckenwort_3)
        Me.Controls.Add(Me.tb_Lueckenwort_2)
        Me.Controls.Add(Me.tb_Lueckenwort_5)
        Me.Controls.Add(Me.tb_Lueckenwort_4)
        Me.Controls.Add(Me.tb_Lueckenwort_1)
        Me.Controls.Add(Me.tb_Lueckenwort_6)
        Me.Controls.Add(Me.tb_Frage_MC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spiel des Wissens / Editor"
        CType(Me.pb_Zusatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gb_Anfangsbuchstabe.ResumeLayout(False)
        Me.gb_Anfangsbuchstabe.PerformLayout()
        Me.gb_Kopiert.ResumeLayout(False)
        Me.gb_speichern.ResumeLayout(False)
        Me.gb_sichern.ResumeLayout(False)
        Me.gb_sichern.PerformLayout()
        Me.gb_Dateien.ResumeLayout(False)
        Me.gb_Passwort.ResumeLayout(False)
        Me.gb_Passwort.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
