Partial Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    'Hinweis: Die Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Uebungsblatt))
        Me.lb_Aufforderung = New System.Windows.Forms.Label
        Me.lb_Geloeste_Aufgaben = New System.Windows.Forms.Label
        Me.Noch_im_Rennen = New System.Windows.Forms.Label
        Me.pb_Aufforderung = New System.Windows.Forms.PictureBox
        Me.pb_Hinweis = New System.Windows.Forms.PictureBox
        Me.lb_Prof1 = New System.Windows.Forms.Label
        Me.lb_Prof2 = New System.Windows.Forms.Label
        Me.lb_Zeitanzeige = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lb_Kreuz1 = New System.Windows.Forms.Label
        Me.lb_Kreuz2 = New System.Windows.Forms.Label
        Me.lb_Kreuz3 = New System.Windows.Forms.Label
        Me.lb_Kreuz4 = New System.Windows.Forms.Label
        Me.pb_Zusatz = New System.Windows.Forms.PictureBox
        Me.bn_Auswertung = New System.Windows.Forms.Button
        Me.bn_Ende = New System.Windows.Forms.Button
        Me.lb_Punkte = New System.Windows.Forms.Label
        Me.bn_weiter = New System.Windows.Forms.Button
        Me.lb_Kommentar = New System.Windows.Forms.Label
        Me.bn_Loesung = New System.Windows.Forms.Button
        Me.tb_Kreuz4 = New System.Windows.Forms.TextBox
        Me.tb_Kreuz3 = New System.Windows.Forms.TextBox
        Me.tb_Kreuz2 = New System.Windows.Forms.TextBox
        Me.tb_Kreuz1 = New System.Windows.Forms.TextBox
        Me.gb_Ende = New System.Windows.Forms.GroupBox
        Me.bn_Schluss = New System.Windows.Forms.Button
        Me.rb_nein = New System.Windows.Forms.RadioButton
        Me.rb_ja = New System.Windows.Forms.RadioButton
        Me.bn_Naechster_Spieler = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.bn_Antwort = New System.Windows.Forms.Button
        Me.PD_Vorschau = New System.Windows.Forms.PrintPreviewDialog
        Me.PD_Drucken = New System.Drawing.Printing.PrintDocument
        Me.lb_Lueckenwort_1 = New System.Windows.Forms.Label
        Me.lb_Lueckenwort_2 = New System.Windows.Forms.Label
        Me.lb_Lueckenwort_3 = New System.Windows.Forms.Label
        Me.lb_Lueckenwort_6 = New System.Windows.Forms.Label
        Me.lb_Lueckenwort_5 = New System.Windows.Forms.Label
        Me.lb_Lueckenwort_4 = New System.Windows.Forms.Label
        Me.PD_Dialog = New System.Windows.Forms.PrintDialog
        Me.tb_Lueckenwort_1 = New System.Windows.Forms.TextBox
        Me.lb_Luecke_1 = New System.Windows.Forms.Label
        Me.lb_Luecke_2 = New System.Windows.Forms.Label
        Me.tb_Lueckenwort_2 = New System.Windows.Forms.TextBox
        Me.lb_Luecke_4 = New System.Windows.Forms.Label
        Me.tb_Lueckenwort_4 = New System.Windows.Forms.TextBox
        Me.lb_Luecke_3 = New System.Windows.Forms.Label
        Me.tb_Lueckenwort_3 = New System.Windows.Forms.TextBox
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.rt_Text = New System.Windows.Forms.RichTextBox
        Me.lb_MC_Frage = New System.Windows.Forms.Label
        Me.lb_MC_Antwort_1 = New System.Windows.Forms.Label
        Me.lb_MC_Antwort_2 = New System.Windows.Forms.Label
        Me.lb_MC_Antwort_3 = New System.Windows.Forms.Label
        Me.lb_MC_Antwort_4 = New System.Windows.Forms.Label
        Me.gb_Titel_Arbeitsblatt = New System.Windows.Forms.GroupBox
        Me.bn_Titel_Arbeitsblatt = New System.Windows.Forms.Button
        Me.tb_Titel_Arbeitsblatt = New System.Windows.Forms.TextBox
        Me.lb_Prof3 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.VorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VorschauLoesungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckenLoesungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pb_Anzeige_Sp = New System.Windows.Forms.PictureBox
        Me.bn_Programmhilfe = New System.Windows.Forms.Button
        Me.pb_Deckfeld = New System.Windows.Forms.PictureBox
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Zusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Ende.SuspendLayout()
        Me.gb_Titel_Arbeitsblatt.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Deckfeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_Aufforderung
        '
        Me.lb_Aufforderung.BackColor = System.Drawing.Color.White
        Me.lb_Aufforderung.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufforderung.ForeColor = System.Drawing.Color.Black
        Me.lb_Aufforderung.Location = New System.Drawing.Point(96, 96)
        Me.lb_Aufforderung.Name = "lb_Aufforderung"
        Me.lb_Aufforderung.Size = New System.Drawing.Size(519, 60)
        Me.lb_Aufforderung.TabIndex = 10
        Me.lb_Aufforderung.Text = "Aufforderung"
        Me.lb_Aufforderung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Geloeste_Aufgaben
        '
        Me.lb_Geloeste_Aufgaben.AutoSize = True
        Me.lb_Geloeste_Aufgaben.BackColor = System.Drawing.Color.Transparent
        Me.lb_Geloeste_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Geloeste_Aufgaben.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Geloeste_Aufgaben.Location = New System.Drawing.Point(409, 13)
        Me.lb_Geloeste_Aufgaben.Name = "lb_Geloeste_Aufgaben"
        Me.lb_Geloeste_Aufgaben.Size = New System.Drawing.Size(139, 23)
        Me.lb_Geloeste_Aufgaben.TabIndex = 12
        Me.lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben"
        '
        'Noch_im_Rennen
        '
        Me.Noch_im_Rennen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Noch_im_Rennen.BackColor = System.Drawing.Color.Transparent
        Me.Noch_im_Rennen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Noch_im_Rennen.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Noch_im_Rennen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Noch_im_Rennen.Location = New System.Drawing.Point(40, 48)
        Me.Noch_im_Rennen.Name = "Noch_im_Rennen"
        Me.Noch_im_Rennen.Size = New System.Drawing.Size(172, 28)
        Me.Noch_im_Rennen.TabIndex = 14
        Me.Noch_im_Rennen.Text = "Noch im Rennen:"
        Me.Noch_im_Rennen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Aufforderung
        '
        Me.pb_Aufforderung.Location = New System.Drawing.Point(44, 85)
        Me.pb_Aufforderung.Name = "pb_Aufforderung"
        Me.pb_Aufforderung.Size = New System.Drawing.Size(659, 85)
        Me.pb_Aufforderung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Aufforderung.TabIndex = 17
        Me.pb_Aufforderung.TabStop = False
        '
        'pb_Hinweis
        '
        Me.pb_Hinweis.BackColor = System.Drawing.Color.White
        Me.pb_Hinweis.BackgroundImage = My.Resources.Resources.Hinweis1
        Me.pb_Hinweis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Hinweis.InitialImage = My.Resources.Resources.Hinweis1
        Me.pb_Hinweis.Location = New System.Drawing.Point(676, 136)
        Me.pb_Hinweis.Name = "pb_Hinweis"
        Me.pb_Hinweis.Size = New System.Drawing.Size(115, 428)
        Me.pb_Hinweis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Hinweis.TabIndex = 21
        Me.pb_Hinweis.TabStop = False
        '
        'lb_Prof1
        '
        Me.lb_Prof1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.lb_Prof1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof1.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof1.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof1.Location = New System.Drawing.Point(213, 51)
        Me.lb_Prof1.Name = "lb_Prof1"
        Me.lb_Prof1.Size = New System.Drawing.Size(170, 28)
        Me.lb_Prof1.TabIndex = 23
        Me.lb_Prof1.Text = "Prof 1"
        Me.lb_Prof1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lb_Prof2
        '
        Me.lb_Prof2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.lb_Prof2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof2.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof2.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof2.Location = New System.Drawing.Point(390, 51)
        Me.lb_Prof2.Name = "lb_Prof2"
        Me.lb_Prof2.Size = New System.Drawing.Size(170, 28)
        Me.lb_Prof2.TabIndex = 24
        Me.lb_Prof2.Text = "Prof 2"
        Me.lb_Prof2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Prof2.Visible = False
        '
        'lb_Zeitanzeige
        '
        Me.lb_Zeitanzeige.AutoSize = True
        Me.lb_Zeitanzeige.BackColor = System.Drawing.Color.Transparent
        Me.lb_Zeitanzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zeitanzeige.Location = New System.Drawing.Point(44, 15)
        Me.lb_Zeitanzeige.Name = "lb_Zeitanzeige"
        Me.lb_Zeitanzeige.Size = New System.Drawing.Size(36, 20)
        Me.lb_Zeitanzeige.TabIndex = 28
        Me.lb_Zeitanzeige.Text = "Zeit"
        '
        'Timer1
        '
        Me.Timer1.Interval = 180
        '
        'lb_Kreuz1
        '
        Me.lb_Kreuz1.BackColor = System.Drawing.Color.White
        Me.lb_Kreuz1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kreuz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kreuz1.Location = New System.Drawing.Point(50, 253)
        Me.lb_Kreuz1.Name = "lb_Kreuz1"
        Me.lb_Kreuz1.Size = New System.Drawing.Size(35, 34)
        Me.lb_Kreuz1.TabIndex = 33
        Me.lb_Kreuz1.Text = "X"
        Me.lb_Kreuz1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Kreuz2
        '
        Me.lb_Kreuz2.BackColor = System.Drawing.Color.White
        Me.lb_Kreuz2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kreuz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kreuz2.Location = New System.Drawing.Point(50, 315)
        Me.lb_Kreuz2.Name = "lb_Kreuz2"
        Me.lb_Kreuz2.Size = New System.Drawing.Size(35, 34)
        Me.lb_Kreuz2.TabIndex = 35
        Me.lb_Kreuz2.Text = "X"
        Me.lb_Kreuz2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Kreuz3
        '
        Me.lb_Kreuz3.BackColor = System.Drawing.Color.White
        Me.lb_Kreuz3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kreuz3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kreuz3.Location = New System.Drawing.Point(50, 376)
        Me.lb_Kreuz3.Name = "lb_Kreuz3"
        Me.lb_Kreuz3.Size = New System.Drawing.Size(35, 34)
        Me.lb_Kreuz3.TabIndex = 37
        Me.lb_Kreuz3.Text = "X"
        Me.lb_Kreuz3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Kreuz4
        '
        Me.lb_Kreuz4.BackColor = System.Drawing.Color.White
        Me.lb_Kreuz4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kreuz4.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kreuz4.Location = New System.Drawing.Point(50, 438)
        Me.lb_Kreuz4.Name = "lb_Kreuz4"
        Me.lb_Kreuz4.Size = New System.Drawing.Size(35, 34)
        Me.lb_Kreuz4.TabIndex = 39
        Me.lb_Kreuz4.Text = "X"
        Me.lb_Kreuz4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Zusatz
        '
        Me.pb_Zusatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.pb_Zusatz.Image = CType(resources.GetObject("pb_Zusatz.Image"), System.Drawing.Image)
        Me.pb_Zusatz.Location = New System.Drawing.Point(392, 240)
        Me.pb_Zusatz.Name = "pb_Zusatz"
        Me.pb_Zusatz.Size = New System.Drawing.Size(280, 248)
        Me.pb_Zusatz.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Zusatz.TabIndex = 40
        Me.pb_Zusatz.TabStop = False
        '
        'bn_Auswertung
        '
        Me.bn_Auswertung.BackColor = System.Drawing.Color.Yellow
        Me.bn_Auswertung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Auswertung.Location = New System.Drawing.Point(12, 493)
        Me.bn_Auswertung.Name = "bn_Auswertung"
        Me.bn_Auswertung.Size = New System.Drawing.Size(197, 45)
        Me.bn_Auswertung.TabIndex = 42
        Me.bn_Auswertung.Text = "&Auswertung"
        Me.bn_Auswertung.UseVisualStyleBackColor = False
        Me.bn_Auswertung.Visible = False
        '
        'bn_Ende
        '
        Me.bn_Ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ende.Location = New System.Drawing.Point(217, 492)
        Me.bn_Ende.Name = "bn_Ende"
        Me.bn_Ende.Size = New System.Drawing.Size(94, 47)
        Me.bn_Ende.TabIndex = 41
        Me.bn_Ende.Text = "&Beenden"
        Me.bn_Ende.UseVisualStyleBackColor = False
        '
        'lb_Punkte
        '
        Me.lb_Punkte.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lb_Punkte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Punkte.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Punkte.Location = New System.Drawing.Point(575, 492)
        Me.lb_Punkte.Name = "lb_Punkte"
        Me.lb_Punkte.Size = New System.Drawing.Size(111, 47)
        Me.lb_Punkte.TabIndex = 49
        Me.lb_Punkte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_weiter
        '
        Me.bn_weiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_weiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_weiter.ForeColor = System.Drawing.Color.Black
        Me.bn_weiter.Location = New System.Drawing.Point(12, 492)
        Me.bn_weiter.Name = "bn_weiter"
        Me.bn_weiter.Size = New System.Drawing.Size(120, 47)
        Me.bn_weiter.TabIndex = 47
        Me.bn_weiter.Text = "&Weiter"
        Me.bn_weiter.UseVisualStyleBackColor = False
        '
        'lb_Kommentar
        '
        Me.lb_Kommentar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lb_Kommentar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kommentar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kommentar.ForeColor = System.Drawing.Color.Blue
        Me.lb_Kommentar.Location = New System.Drawing.Point(312, 493)
        Me.lb_Kommentar.Name = "lb_Kommentar"
        Me.lb_Kommentar.Size = New System.Drawing.Size(260, 47)
        Me.lb_Kommentar.TabIndex = 46
        Me.lb_Kommentar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Loesung
        '
        Me.bn_Loesung.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Loesung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Loesung.Location = New System.Drawing.Point(12, 492)
        Me.bn_Loesung.Name = "bn_Loesung"
        Me.bn_Loesung.Size = New System.Drawing.Size(120, 47)
        Me.bn_Loesung.TabIndex = 45
        Me.bn_Loesung.Text = "OK"
        Me.bn_Loesung.UseVisualStyleBackColor = False
        '
        'tb_Kreuz4
        '
        Me.tb_Kreuz4.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz4.Location = New System.Drawing.Point(50, 438)
        Me.tb_Kreuz4.MaxLength = 1
        Me.tb_Kreuz4.Name = "tb_Kreuz4"
        Me.tb_Kreuz4.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz4.TabIndex = 53
        Me.tb_Kreuz4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_Kreuz3
        '
        Me.tb_Kreuz3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz3.Location = New System.Drawing.Point(50, 376)
        Me.tb_Kreuz3.MaxLength = 1
        Me.tb_Kreuz3.Name = "tb_Kreuz3"
        Me.tb_Kreuz3.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz3.TabIndex = 52
        Me.tb_Kreuz3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_Kreuz2
        '
        Me.tb_Kreuz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz2.Location = New System.Drawing.Point(50, 315)
        Me.tb_Kreuz2.MaxLength = 1
        Me.tb_Kreuz2.Name = "tb_Kreuz2"
        Me.tb_Kreuz2.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz2.TabIndex = 51
        Me.tb_Kreuz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_Kreuz1
        '
        Me.tb_Kreuz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kreuz1.Location = New System.Drawing.Point(50, 253)
        Me.tb_Kreuz1.MaxLength = 1
        Me.tb_Kreuz1.Name = "tb_Kreuz1"
        Me.tb_Kreuz1.Size = New System.Drawing.Size(35, 28)
        Me.tb_Kreuz1.TabIndex = 50
        Me.tb_Kreuz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gb_Ende
        '
        Me.gb_Ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Ende.Controls.Add(Me.bn_Schluss)
        Me.gb_Ende.Controls.Add(Me.rb_nein)
        Me.gb_Ende.Controls.Add(Me.rb_ja)
        Me.gb_Ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Ende.ForeColor = System.Drawing.Color.Black
        Me.gb_Ende.Location = New System.Drawing.Point(455, 365)
        Me.gb_Ende.Name = "gb_Ende"
        Me.gb_Ende.Size = New System.Drawing.Size(183, 95)
        Me.gb_Ende.TabIndex = 54
        Me.gb_Ende.TabStop = False
        Me.gb_Ende.Text = "Wirklich beenden?"
        Me.gb_Ende.Visible = False
        '
        'bn_Schluss
        '
        Me.bn_Schluss.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Schluss.Location = New System.Drawing.Point(93, 24)
        Me.bn_Schluss.Name = "bn_Schluss"
        Me.bn_Schluss.Size = New System.Drawing.Size(72, 62)
        Me.bn_Schluss.TabIndex = 2
        Me.bn_Schluss.Text = "OK"
        Me.bn_Schluss.UseVisualStyleBackColor = False
        '
        'rb_nein
        '
        Me.rb_nein.AutoSize = True
        Me.rb_nein.Checked = True
        Me.rb_nein.Location = New System.Drawing.Point(16, 58)
        Me.rb_nein.Name = "rb_nein"
        Me.rb_nein.Size = New System.Drawing.Size(56, 22)
        Me.rb_nein.TabIndex = 1
        Me.rb_nein.TabStop = True
        Me.rb_nein.Text = "Nein"
        Me.rb_nein.UseVisualStyleBackColor = True
        '
        'rb_ja
        '
        Me.rb_ja.AutoSize = True
        Me.rb_ja.Location = New System.Drawing.Point(16, 27)
        Me.rb_ja.Name = "rb_ja"
        Me.rb_ja.Size = New System.Drawing.Size(42, 22)
        Me.rb_ja.TabIndex = 0
        Me.rb_ja.Text = "Ja"
        Me.rb_ja.UseVisualStyleBackColor = True
        '
        'bn_Naechster_Spieler
        '
        Me.bn_Naechster_Spieler.AutoSize = True
        Me.bn_Naechster_Spieler.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Naechster_Spieler.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Naechster_Spieler.ForeColor = System.Drawing.Color.Black
        Me.bn_Naechster_Spieler.Location = New System.Drawing.Point(12, 492)
        Me.bn_Naechster_Spieler.Name = "bn_Naechster_Spieler"
        Me.bn_Naechster_Spieler.Size = New System.Drawing.Size(120, 47)
        Me.bn_Naechster_Spieler.TabIndex = 55
        Me.bn_Naechster_Spieler.Text = "Weiter"
        Me.bn_Naechster_Spieler.UseVisualStyleBackColor = False
        Me.bn_Naechster_Spieler.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'bn_Antwort
        '
        Me.bn_Antwort.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Antwort.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Antwort.Location = New System.Drawing.Point(132, 492)
        Me.bn_Antwort.Name = "bn_Antwort"
        Me.bn_Antwort.Size = New System.Drawing.Size(86, 47)
        Me.bn_Antwort.TabIndex = 56
        Me.bn_Antwort.Text = "&Lösung"
        Me.bn_Antwort.UseVisualStyleBackColor = False
        '
        'PD_Vorschau
        '
        Me.PD_Vorschau.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PD_Vorschau.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PD_Vorschau.ClientSize = New System.Drawing.Size(400, 300)
        Me.PD_Vorschau.Document = Me.PD_Drucken
        Me.PD_Vorschau.Enabled = True
        Me.PD_Vorschau.Icon = CType(resources.GetObject("PD_Vorschau.Icon"), System.Drawing.Icon)
        Me.PD_Vorschau.Name = "PrintPreviewDialog1"
        Me.PD_Vorschau.Visible = False
        '
        'PD_Drucken
        '
        Me.PD_Drucken.DocumentName = "Arbeitsblatt"
        '
        'lb_Lueckenwort_1
        '
        Me.lb_Lueckenwort_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_1.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_1.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_1.Location = New System.Drawing.Point(43, 175)
        Me.lb_Lueckenwort_1.Name = "lb_Lueckenwort_1"
        Me.lb_Lueckenwort_1.Size = New System.Drawing.Size(210, 30)
        Me.lb_Lueckenwort_1.TabIndex = 63
        Me.lb_Lueckenwort_1.Text = "negative"
        Me.lb_Lueckenwort_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_1.Visible = False
        '
        'lb_Lueckenwort_2
        '
        Me.lb_Lueckenwort_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_2.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_2.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_2.Location = New System.Drawing.Point(253, 175)
        Me.lb_Lueckenwort_2.Name = "lb_Lueckenwort_2"
        Me.lb_Lueckenwort_2.Size = New System.Drawing.Size(210, 30)
        Me.lb_Lueckenwort_2.TabIndex = 64
        Me.lb_Lueckenwort_2.Text = "Elektronen"
        Me.lb_Lueckenwort_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_2.Visible = False
        '
        'lb_Lueckenwort_3
        '
        Me.lb_Lueckenwort_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_3.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_3.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_3.Location = New System.Drawing.Point(463, 175)
        Me.lb_Lueckenwort_3.Name = "lb_Lueckenwort_3"
        Me.lb_Lueckenwort_3.Size = New System.Drawing.Size(209, 30)
        Me.lb_Lueckenwort_3.TabIndex = 65
        Me.lb_Lueckenwort_3.Text = "Mesonen"
        Me.lb_Lueckenwort_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_3.Visible = False
        '
        'lb_Lueckenwort_6
        '
        Me.lb_Lueckenwort_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_6.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_6.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_6.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_6.Location = New System.Drawing.Point(463, 205)
        Me.lb_Lueckenwort_6.Name = "lb_Lueckenwort_6"
        Me.lb_Lueckenwort_6.Size = New System.Drawing.Size(209, 30)
        Me.lb_Lueckenwort_6.TabIndex = 68
        Me.lb_Lueckenwort_6.Text = "Positronen"
        Me.lb_Lueckenwort_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_6.Visible = False
        '
        'lb_Lueckenwort_5
        '
        Me.lb_Lueckenwort_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_5.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_5.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_5.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_5.Location = New System.Drawing.Point(253, 205)
        Me.lb_Lueckenwort_5.Name = "lb_Lueckenwort_5"
        Me.lb_Lueckenwort_5.Size = New System.Drawing.Size(210, 30)
        Me.lb_Lueckenwort_5.TabIndex = 67
        Me.lb_Lueckenwort_5.Text = "positiven"
        Me.lb_Lueckenwort_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_5.Visible = False
        '
        'lb_Lueckenwort_4
        '
        Me.lb_Lueckenwort_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Lueckenwort_4.BackColor = System.Drawing.Color.White
        Me.lb_Lueckenwort_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Lueckenwort_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort_4.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort_4.Location = New System.Drawing.Point(43, 205)
        Me.lb_Lueckenwort_4.Name = "lb_Lueckenwort_4"
        Me.lb_Lueckenwort_4.Size = New System.Drawing.Size(210, 30)
        Me.lb_Lueckenwort_4.TabIndex = 66
        Me.lb_Lueckenwort_4.Text = "Protonen"
        Me.lb_Lueckenwort_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Lueckenwort_4.Visible = False
        '
        'PD_Dialog
        '
        Me.PD_Dialog.AllowCurrentPage = True
        Me.PD_Dialog.AllowPrintToFile = False
        Me.PD_Dialog.AllowSomePages = True
        Me.PD_Dialog.UseEXDialog = True
        '
        'tb_Lueckenwort_1
        '
        Me.tb_Lueckenwort_1.BackColor = System.Drawing.Color.White
        Me.tb_Lueckenwort_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Lueckenwort_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_1.Location = New System.Drawing.Point(132, 175)
        Me.tb_Lueckenwort_1.Name = "tb_Lueckenwort_1"
        Me.tb_Lueckenwort_1.Size = New System.Drawing.Size(220, 19)
        Me.tb_Lueckenwort_1.TabIndex = 70
        Me.tb_Lueckenwort_1.Text = "Ein toller Text Ein toller Text Ein toller Text"
        Me.tb_Lueckenwort_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_1.Visible = False
        '
        'lb_Luecke_1
        '
        Me.lb_Luecke_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Luecke_1.BackColor = System.Drawing.Color.White
        Me.lb_Luecke_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Luecke_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Luecke_1.ForeColor = System.Drawing.Color.Blue
        Me.lb_Luecke_1.Location = New System.Drawing.Point(42, 175)
        Me.lb_Luecke_1.Name = "lb_Luecke_1"
        Me.lb_Luecke_1.Size = New System.Drawing.Size(88, 30)
        Me.lb_Luecke_1.TabIndex = 71
        Me.lb_Luecke_1.Text = "Lücke 1:"
        Me.lb_Luecke_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Luecke_1.Visible = False
        '
        'lb_Luecke_2
        '
        Me.lb_Luecke_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Luecke_2.BackColor = System.Drawing.Color.White
        Me.lb_Luecke_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Luecke_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Luecke_2.ForeColor = System.Drawing.Color.Blue
        Me.lb_Luecke_2.Location = New System.Drawing.Point(356, 175)
        Me.lb_Luecke_2.Name = "lb_Luecke_2"
        Me.lb_Luecke_2.Size = New System.Drawing.Size(88, 30)
        Me.lb_Luecke_2.TabIndex = 73
        Me.lb_Luecke_2.Text = "Lücke 2:"
        Me.lb_Luecke_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Luecke_2.Visible = False
        '
        'tb_Lueckenwort_2
        '
        Me.tb_Lueckenwort_2.BackColor = System.Drawing.Color.White
        Me.tb_Lueckenwort_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Lueckenwort_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_2.Location = New System.Drawing.Point(448, 175)
        Me.tb_Lueckenwort_2.Name = "tb_Lueckenwort_2"
        Me.tb_Lueckenwort_2.Size = New System.Drawing.Size(221, 19)
        Me.tb_Lueckenwort_2.TabIndex = 72
        Me.tb_Lueckenwort_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_2.Visible = False
        '
        'lb_Luecke_4
        '
        Me.lb_Luecke_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Luecke_4.BackColor = System.Drawing.Color.White
        Me.lb_Luecke_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Luecke_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Luecke_4.ForeColor = System.Drawing.Color.Blue
        Me.lb_Luecke_4.Location = New System.Drawing.Point(356, 207)
        Me.lb_Luecke_4.Name = "lb_Luecke_4"
        Me.lb_Luecke_4.Size = New System.Drawing.Size(88, 30)
        Me.lb_Luecke_4.TabIndex = 77
        Me.lb_Luecke_4.Text = "Lücke 4:"
        Me.lb_Luecke_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Luecke_4.Visible = False
        '
        'tb_Lueckenwort_4
        '
        Me.tb_Lueckenwort_4.BackColor = System.Drawing.Color.White
        Me.tb_Lueckenwort_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Lueckenwort_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_4.Location = New System.Drawing.Point(448, 207)
        Me.tb_Lueckenwort_4.Name = "tb_Lueckenwort_4"
        Me.tb_Lueckenwort_4.Size = New System.Drawing.Size(221, 19)
        Me.tb_Lueckenwort_4.TabIndex = 76
        Me.tb_Lueckenwort_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_4.Visible = False
        '
        'lb_Luecke_3
        '
        Me.lb_Luecke_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_Luecke_3.BackColor = System.Drawing.Color.White
        Me.lb_Luecke_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_Luecke_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Luecke_3.ForeColor = System.Drawing.Color.Blue
        Me.lb_Luecke_3.Location = New System.Drawing.Point(42, 207)
        Me.lb_Luecke_3.Name = "lb_Luecke_3"
        Me.lb_Luecke_3.Size = New System.Drawing.Size(88, 30)
        Me.lb_Luecke_3.TabIndex = 75
        Me.lb_Luecke_3.Text = "Lücke 3:"
        Me.lb_Luecke_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Luecke_3.Visible = False
        '
        'tb_Lueckenwort_3
        '
        Me.tb_Lueckenwort_3.BackColor = System.Drawing.Color.White
        Me.tb_Lueckenwort_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Lueckenwort_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Lueckenwort_3.Location = New System.Drawing.Point(132, 207)
        Me.tb_Lueckenwort_3.Name = "tb_Lueckenwort_3"
        Me.tb_Lueckenwort_3.Size = New System.Drawing.Size(220, 19)
        Me.tb_Lueckenwort_3.TabIndex = 74
        Me.tb_Lueckenwort_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Lueckenwort_3.Visible = False
        '
        'Timer4
        '
        Me.Timer4.Interval = 200
        '
        'rt_Text
        '
        Me.rt_Text.BackColor = System.Drawing.Color.White
        Me.rt_Text.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rt_Text.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rt_Text.Location = New System.Drawing.Point(42, 240)
        Me.rt_Text.Name = "rt_Text"
        Me.rt_Text.ReadOnly = True
        Me.rt_Text.Size = New System.Drawing.Size(349, 248)
        Me.rt_Text.TabIndex = 79
        Me.rt_Text.Text = "Ein Atom besteht hauptsächlich aus _________ und Atomhülle."
        '
        'lb_MC_Frage
        '
        Me.lb_MC_Frage.AutoEllipsis = True
        Me.lb_MC_Frage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_MC_Frage.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_MC_Frage.ForeColor = System.Drawing.Color.Black
        Me.lb_MC_Frage.Location = New System.Drawing.Point(42, 175)
        Me.lb_MC_Frage.Name = "lb_MC_Frage"
        Me.lb_MC_Frage.Size = New System.Drawing.Size(630, 62)
        Me.lb_MC_Frage.TabIndex = 80
        Me.lb_MC_Frage.Text = "1. Zeile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Zeile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Zeile"
        Me.lb_MC_Frage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_MC_Antwort_1
        '
        Me.lb_MC_Antwort_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_MC_Antwort_1.AutoEllipsis = True
        Me.lb_MC_Antwort_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_MC_Antwort_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_MC_Antwort_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_MC_Antwort_1.ForeColor = System.Drawing.Color.Black
        Me.lb_MC_Antwort_1.Location = New System.Drawing.Point(95, 241)
        Me.lb_MC_Antwort_1.Name = "lb_MC_Antwort_1"
        Me.lb_MC_Antwort_1.Size = New System.Drawing.Size(295, 60)
        Me.lb_MC_Antwort_1.TabIndex = 81
        Me.lb_MC_Antwort_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_MC_Antwort_1.UseMnemonic = False
        '
        'lb_MC_Antwort_2
        '
        Me.lb_MC_Antwort_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_MC_Antwort_2.AutoEllipsis = True
        Me.lb_MC_Antwort_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_MC_Antwort_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_MC_Antwort_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_MC_Antwort_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_MC_Antwort_2.ForeColor = System.Drawing.Color.Black
        Me.lb_MC_Antwort_2.Location = New System.Drawing.Point(95, 303)
        Me.lb_MC_Antwort_2.Name = "lb_MC_Antwort_2"
        Me.lb_MC_Antwort_2.Size = New System.Drawing.Size(295, 60)
        Me.lb_MC_Antwort_2.TabIndex = 82
        Me.lb_MC_Antwort_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_MC_Antwort_3
        '
        Me.lb_MC_Antwort_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_MC_Antwort_3.AutoEllipsis = True
        Me.lb_MC_Antwort_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_MC_Antwort_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_MC_Antwort_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_MC_Antwort_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_MC_Antwort_3.ForeColor = System.Drawing.Color.Black
        Me.lb_MC_Antwort_3.Location = New System.Drawing.Point(95, 365)
        Me.lb_MC_Antwort_3.Name = "lb_MC_Antwort_3"
        Me.lb_MC_Antwort_3.Size = New System.Drawing.Size(295, 60)
        Me.lb_MC_Antwort_3.TabIndex = 83
        Me.lb_MC_Antwort_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_MC_Antwort_4
        '
        Me.lb_MC_Antwort_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_MC_Antwort_4.AutoEllipsis = True
        Me.lb_MC_Antwort_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_MC_Antwort_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_MC_Antwort_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb_MC_Antwort_4.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_MC_Antwort_4.ForeColor = System.Drawing.Color.Black
        Me.lb_MC_Antwort_4.Location = New System.Drawing.Point(95, 427)
        Me.lb_MC_Antwort_4.Name = "lb_MC_Antwort_4"
        Me.lb_MC_Antwort_4.Size = New System.Drawing.Size(295, 60)
        Me.lb_MC_Antwort_4.TabIndex = 84
        Me.lb_MC_Antwort_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb_Titel_Arbeitsblatt
        '
        Me.gb_Titel_Arbeitsblatt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gb_Titel_Arbeitsblatt.Controls.Add(Me.bn_Titel_Arbeitsblatt)
        Me.gb_Titel_Arbeitsblatt.Controls.Add(Me.tb_Titel_Arbeitsblatt)
        Me.gb_Titel_Arbeitsblatt.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Titel_Arbeitsblatt.Location = New System.Drawing.Point(3, 487)
        Me.gb_Titel_Arbeitsblatt.Name = "gb_Titel_Arbeitsblatt"
        Me.gb_Titel_Arbeitsblatt.Size = New System.Drawing.Size(788, 79)
        Me.gb_Titel_Arbeitsblatt.TabIndex = 85
        Me.gb_Titel_Arbeitsblatt.TabStop = False
        Me.gb_Titel_Arbeitsblatt.Text = "Bitte den Titel des Arbeitsblattes eingeben."
        Me.gb_Titel_Arbeitsblatt.Visible = False
        '
        'bn_Titel_Arbeitsblatt
        '
        Me.bn_Titel_Arbeitsblatt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Titel_Arbeitsblatt.Location = New System.Drawing.Point(734, 14)
        Me.bn_Titel_Arbeitsblatt.Name = "bn_Titel_Arbeitsblatt"
        Me.bn_Titel_Arbeitsblatt.Size = New System.Drawing.Size(48, 53)
        Me.bn_Titel_Arbeitsblatt.TabIndex = 74
        Me.bn_Titel_Arbeitsblatt.Text = "OK"
        Me.bn_Titel_Arbeitsblatt.UseVisualStyleBackColor = False
        '
        'tb_Titel_Arbeitsblatt
        '
        Me.tb_Titel_Arbeitsblatt.BackColor = System.Drawing.Color.White
        Me.tb_Titel_Arbeitsblatt.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Titel_Arbeitsblatt.Location = New System.Drawing.Point(9, 30)
        Me.tb_Titel_Arbeitsblatt.MaxLength = 70
        Me.tb_Titel_Arbeitsblatt.Multiline = True
        Me.tb_Titel_Arbeitsblatt.Name = "tb_Titel_Arbeitsblatt"
        Me.tb_Titel_Arbeitsblatt.Size = New System.Drawing.Size(719, 36)
        Me.tb_Titel_Arbeitsblatt.TabIndex = 73
        Me.tb_Titel_Arbeitsblatt.Text = "1. Schulaufgabe aus dem Fach PCB, 23.12.2012, Name _____________"
        '
        'lb_Prof3
        '
        Me.lb_Prof3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.lb_Prof3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof3.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof3.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof3.Location = New System.Drawing.Point(566, 51)
        Me.lb_Prof3.Name = "lb_Prof3"
        Me.lb_Prof3.Size = New System.Drawing.Size(170, 28)
        Me.lb_Prof3.TabIndex = 86
        Me.lb_Prof3.Text = "Prof 3"
        Me.lb_Prof3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Prof3.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VorschauToolStripMenuItem, Me.VorschauLoesungenToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.DruckenLoesungenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 32)
        Me.MenuStrip1.TabIndex = 88
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'VorschauToolStripMenuItem
        '
        Me.VorschauToolStripMenuItem.Name = "VorschauToolStripMenuItem"
        Me.VorschauToolStripMenuItem.Size = New System.Drawing.Size(79, 28)
        Me.VorschauToolStripMenuItem.Text = "Vorschau"
        '
        'VorschauLoesungenToolStripMenuItem
        '
        Me.VorschauLoesungenToolStripMenuItem.Name = "VorschauLoesungenToolStripMenuItem"
        Me.VorschauLoesungenToolStripMenuItem.Size = New System.Drawing.Size(141, 28)
        Me.VorschauLoesungenToolStripMenuItem.Text = "Vorschau Lösungen"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(75, 28)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'DruckenLoesungenToolStripMenuItem
        '
        Me.DruckenLoesungenToolStripMenuItem.Name = "DruckenLoesungenToolStripMenuItem"
        Me.DruckenLoesungenToolStripMenuItem.Size = New System.Drawing.Size(135, 28)
        Me.DruckenLoesungenToolStripMenuItem.Text = "Lösungen drucken"
        '
        'pb_Anzeige_Sp
        '
        Me.pb_Anzeige_Sp.Image = CType(resources.GetObject("pb_Anzeige_Sp.Image"), System.Drawing.Image)
        Me.pb_Anzeige_Sp.Location = New System.Drawing.Point(740, 0)
        Me.pb_Anzeige_Sp.Name = "pb_Anzeige_Sp"
        Me.pb_Anzeige_Sp.Size = New System.Drawing.Size(50, 50)
        Me.pb_Anzeige_Sp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Anzeige_Sp.TabIndex = 141
        Me.pb_Anzeige_Sp.TabStop = False
        '
        'bn_Programmhilfe
        '
        Me.bn_Programmhilfe.AutoSize = True
        Me.bn_Programmhilfe.BackColor = System.Drawing.Color.Gold
        Me.bn_Programmhilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Programmhilfe.Location = New System.Drawing.Point(686, 91)
        Me.bn_Programmhilfe.Name = "bn_Programmhilfe"
        Me.bn_Programmhilfe.Size = New System.Drawing.Size(50, 34)
        Me.bn_Programmhilfe.TabIndex = 142
        Me.bn_Programmhilfe.Text = "  ?  "
        Me.bn_Programmhilfe.UseVisualStyleBackColor = False
        '
        'pb_Deckfeld
        '
        Me.pb_Deckfeld.BackColor = System.Drawing.Color.White
        Me.pb_Deckfeld.Image = CType(resources.GetObject("pb_Deckfeld.Image"), System.Drawing.Image)
        Me.pb_Deckfeld.Location = New System.Drawing.Point(42, 173)
        Me.pb_Deckfeld.Name = "pb_Deckfeld"
        Me.pb_Deckfeld.Size = New System.Drawing.Size(631, 65)
        Me.pb_Deckfeld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Deckfeld.TabIndex = 144
        Me.pb_Deckfeld.TabStop = False
        '
        'Uebungsblatt
        '
        Me.AcceptButton = Me.bn_Loesung
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.HiGru_Rechenblatt
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.gb_Titel_Arbeitsblatt)
        Me.Controls.Add(Me.lb_Luecke_2)
        Me.Controls.Add(Me.tb_Lueckenwort_1)
        Me.Controls.Add(Me.lb_Luecke_4)
        Me.Controls.Add(Me.lb_Luecke_3)
        Me.Controls.Add(Me.lb_Luecke_1)
        Me.Controls.Add(Me.tb_Lueckenwort_4)
        Me.Controls.Add(Me.tb_Lueckenwort_3)
        Me.Controls.Add(Me.tb_Lueckenwort_2)
        Me.Controls.Add(Me.pb_Deckfeld)
        Me.Controls.Add(Me.bn_Programmhilfe)
        Me.Controls.Add(Me.pb_Anzeige_Sp)
        Me.Controls.Add(Me.lb_Prof3)
        Me.Controls.Add(Me.rt_Text)
        Me.Controls.Add(Me.lb_MC_Antwort_4)
        Me.Controls.Add(Me.lb_MC_Antwort_3)
        Me.Controls.Add(Me.lb_MC_Antwort_2)
        Me.Controls.Add(Me.lb_MC_Antwort_1)
        Me.Controls.Add(Me.bn_weiter)
        Me.Controls.Add(Me.gb_Ende)
        Me.Controls.Add(Me.pb_Zusatz)
        Me.Controls.Add(Me.bn_Ende)
        Me.Controls.Add(Me.bn_Antwort)
        Me.Controls.Add(Me.bn_Naechster_Spieler)
        Me.Controls.Add(Me.lb_Punkte)
        Me.Controls.Add(Me.lb_Kommentar)
        Me.Controls.Add(Me.bn_Loesung)
        Me.Controls.Add(Me.bn_Auswertung)
        Me.Controls.Add(Me.lb_Kreuz4)
        Me.Controls.Add(Me.lb_Kreuz3)
        Me.Controls.Add(Me.lb_Kreuz2)
        Me.Controls.Add(Me.lb_Kreuz1)
        Me.Controls.Add(Me.lb_Zeitanzeige)
        Me.Controls.Add(Me.lb_Prof2)
        Me.Controls.Add(Me.lb_Prof1)
        Me.Controls.Add(Me.lb_Aufforderung)
        Me.Controls.Add(Me.lb_Geloeste_Aufgaben)
        Me.Controls.Add(Me.Noch_im_Rennen)
        Me.Controls.Add(Me.pb_Aufforderung)
        Me.Controls.Add(Me.pb_Hinweis)
        Me.Controls.Add(Me.tb_Kreuz2)
        Me.Controls.Add(Me.tb_Kreuz3)
        Me.Controls.Add(Me.tb_Kreuz4)
        Me.Controls.Add(Me.lb_Lueckenwort_1)
        Me.Controls.Add(Me.lb_Lueckenwort_4)
        Me.Controls.Add(Me.lb_Lueckenwort_2)
        Me.Controls.Add(Me.lb_Lueckenwort_5)
        Me.Controls.Add(Me.lb_Lueckenwort_3)
        Me.Controls.Add(Me.lb_Lueckenwort_6)
        Me.Controls.Add(Me.lb_MC_Frage)
        Me.Controls.Add(Me.tb_Kreuz1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Uebungsblatt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spiel des Wissens: Fragen beantworten"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Zusatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Ende.ResumeLayout(False)
        Me.gb_Ende.PerformLayout()
        Me.gb_Titel_Arbeitsblatt.ResumeLayout(False)
        Me.gb_Titel_Arbeitsblatt.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Deckfeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
