Partial Class Form_Start
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Start))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LernspielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lernspiel_startenMenueItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragenkatalogÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragenkatalogErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UebungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpielerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AufgabenDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelEinstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrundeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberDasLernspielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeitereProdukteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜbungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kleines1x1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kleines1x1DivisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Großes1x1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Großes1x1DivisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusikuntermalungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeitgrenzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LösungsversucheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gb_Zeit = New System.Windows.Forms.GroupBox()
        Me.lb_Zeitwahl = New System.Windows.Forms.Label()
        Me.nd_Zeitwahl = New System.Windows.Forms.NumericUpDown()
        Me.bn_Zeitwahl = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb_Anzahl_Aufgaben_1 = New System.Windows.Forms.Label()
        Me.bn_Anzahl_Aufgaben = New System.Windows.Forms.Button()
        Me.nd_Anfang_Aufgaben = New System.Windows.Forms.NumericUpDown()
        Me.lb_Anzahl_Aufgaben = New System.Windows.Forms.Label()
        Me.gb_Anzahl_Aufgaben = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nd_Ende_Aufgaben = New System.Windows.Forms.NumericUpDown()
        Me.lb_Wuerfelspiel = New System.Windows.Forms.Label()
        Me.lb_AZahl = New System.Windows.Forms.Label()
        Me.lb_LoesungsV = New System.Windows.Forms.Label()
        Me.lb_Musik = New System.Windows.Forms.Label()
        Me.lb_Info1 = New System.Windows.Forms.Label()
        Me.lb_Info2 = New System.Windows.Forms.Label()
        Me.lb_Datei = New System.Windows.Forms.Label()
        Me.Timer_Startbild = New System.Windows.Forms.Timer(Me.components)
        Me.gb_LSG = New System.Windows.Forms.GroupBox()
        Me.bn_keine_LSG = New System.Windows.Forms.Button()
        Me.bn_LSG_drucken = New System.Windows.Forms.Button()
        Me.gb_Level = New System.Windows.Forms.GroupBox()
        Me.nd_Level = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb_Level = New System.Windows.Forms.Label()
        Me.bn_Level = New System.Windows.Forms.Button()
        Me.lb_Anzeige = New System.Windows.Forms.Label()
        Me.lb_Reihenfolge = New System.Windows.Forms.Label()
        Me.LB_Vorhandene_Dateien = New System.Windows.Forms.ListBox()
        Me.gb_Dateien = New System.Windows.Forms.GroupBox()
        Me.bn_durchsuchen = New System.Windows.Forms.Button()
        Me.bn_FK_Abbruch = New System.Windows.Forms.Button()
        Me.lb_Dateien = New System.Windows.Forms.Label()
        Me.bn_Ordner = New System.Windows.Forms.Button()
        Me.bn_FK_Wahl = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.bn_Spieler_ein = New System.Windows.Forms.Button()
        Me.gb_Spieler = New System.Windows.Forms.GroupBox()
        Me.pb_w = New System.Windows.Forms.PictureBox()
        Me.pb_m = New System.Windows.Forms.PictureBox()
        Me.lb_mw = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nd_Zaehler = New System.Windows.Forms.NumericUpDown()
        Me.bn_Spielerzahl = New System.Windows.Forms.Button()
        Me.lb_Spielerzahl = New System.Windows.Forms.Label()
        Me.lb_Professor = New System.Windows.Forms.Label()
        Me.tb_SNamen = New System.Windows.Forms.TextBox()
        Me.gb_Passwort = New System.Windows.Forms.GroupBox()
        Me.tb_Passwort = New System.Windows.Forms.TextBox()
        Me.bn_Passwort = New System.Windows.Forms.Button()
        Me.bn_Abbruch = New System.Windows.Forms.Button()
        Me.Timer_Start = New System.Windows.Forms.Timer(Me.components)
        Me.pb_Start = New System.Windows.Forms.PictureBox()
        Me.gb_Programm_ID = New System.Windows.Forms.GroupBox()
        Me.bn_ID_Abbruch = New System.Windows.Forms.Button()
        Me.tb_ID_4 = New System.Windows.Forms.TextBox()
        Me.tb_ID_3 = New System.Windows.Forms.TextBox()
        Me.lb_ID_3 = New System.Windows.Forms.Label()
        Me.tb_ID_2 = New System.Windows.Forms.TextBox()
        Me.lb_ID_2 = New System.Windows.Forms.Label()
        Me.tb_ID_1 = New System.Windows.Forms.TextBox()
        Me.lb_ID_1 = New System.Windows.Forms.Label()
        Me.bn_ID = New System.Windows.Forms.Button()
        Me.bn_Lizenz = New System.Windows.Forms.Button()
        Me.gb_Grundeinstellungen = New System.Windows.Forms.GroupBox()
        Me.gb_Hintergrund = New System.Windows.Forms.GroupBox()
        Me.rb_Hintergrund_dunkel = New System.Windows.Forms.RadioButton()
        Me.rb_Hintergrund_hell = New System.Windows.Forms.RadioButton()
        Me.gb_Rechtschreibpruefung = New System.Windows.Forms.GroupBox()
        Me.rb_Rechtschreibpruefung_nein = New System.Windows.Forms.RadioButton()
        Me.rb_Rechtschreibpruefung_ja = New System.Windows.Forms.RadioButton()
        Me.gb_Fragen_wiederholen = New System.Windows.Forms.GroupBox()
        Me.rb_Fragen_wiederholen_nein = New System.Windows.Forms.RadioButton()
        Me.rb_Fragen_wiederholen_ja = New System.Windows.Forms.RadioButton()
        Me.bn_Abbruch_Einst = New System.Windows.Forms.Button()
        Me.gb_L_schreiben = New System.Windows.Forms.GroupBox()
        Me.rb_L_schreiben_nein = New System.Windows.Forms.RadioButton()
        Me.rb_L_schreiben_ja = New System.Windows.Forms.RadioButton()
        Me.bn_Grundeinstellungen_OK = New System.Windows.Forms.Button()
        Me.gb_Brettspiel = New System.Windows.Forms.GroupBox()
        Me.rb_Brettspiel_nein = New System.Windows.Forms.RadioButton()
        Me.rb_Brettspiel_ja = New System.Windows.Forms.RadioButton()
        Me.gb_Sprache = New System.Windows.Forms.GroupBox()
        Me.rb_Sprache_nein = New System.Windows.Forms.RadioButton()
        Me.rb_Sprache_ja = New System.Windows.Forms.RadioButton()
        Me.gb_Loesungsversuche = New System.Windows.Forms.GroupBox()
        Me.rb_3_Versuche = New System.Windows.Forms.RadioButton()
        Me.rb_1_Versuch = New System.Windows.Forms.RadioButton()
        Me.gb_Aufgabenreihenfolge = New System.Windows.Forms.GroupBox()
        Me.rb_zufall_nein = New System.Windows.Forms.RadioButton()
        Me.rb_zufall_ja = New System.Windows.Forms.RadioButton()
        Me.lb_Aufgabenzahl = New System.Windows.Forms.Label()
        Me.pb_Spieler_3 = New System.Windows.Forms.PictureBox()
        Me.pb_Spieler_2 = New System.Windows.Forms.PictureBox()
        Me.pb_Spieler_1 = New System.Windows.Forms.PictureBox()
        Me.lb_Wer_spielt = New System.Windows.Forms.Label()
        Me.lb_Spieler_3 = New System.Windows.Forms.Label()
        Me.lb_Spieler_2 = New System.Windows.Forms.Label()
        Me.lb_Spieler_1 = New System.Windows.Forms.Label()
        Me.lb_Lueckenwort = New System.Windows.Forms.Label()
        Me.lb_Rechtschreiben = New System.Windows.Forms.Label()
        Me.gb_Spieler_Bild = New System.Windows.Forms.GroupBox()
        Me.pb_direkt = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bn_Spielerzahl_Bild = New System.Windows.Forms.Button()
        Me.lb_w_6 = New System.Windows.Forms.Label()
        Me.lb_w_5 = New System.Windows.Forms.Label()
        Me.lb_w_4 = New System.Windows.Forms.Label()
        Me.lb_w_3 = New System.Windows.Forms.Label()
        Me.lb_w_2 = New System.Windows.Forms.Label()
        Me.lb_w_1 = New System.Windows.Forms.Label()
        Me.lb_m_6 = New System.Windows.Forms.Label()
        Me.lb_m_5 = New System.Windows.Forms.Label()
        Me.lb_m_4 = New System.Windows.Forms.Label()
        Me.lb_m_3 = New System.Windows.Forms.Label()
        Me.lb_m_2 = New System.Windows.Forms.Label()
        Me.lb_m_1 = New System.Windows.Forms.Label()
        Me.pb_w_6 = New System.Windows.Forms.PictureBox()
        Me.pb_w_5 = New System.Windows.Forms.PictureBox()
        Me.pb_w_4 = New System.Windows.Forms.PictureBox()
        Me.pb_w_3 = New System.Windows.Forms.PictureBox()
        Me.pb_w_2 = New System.Windows.Forms.PictureBox()
        Me.pb_m_6 = New System.Windows.Forms.PictureBox()
        Me.pb_m_5 = New System.Windows.Forms.PictureBox()
        Me.pb_m_4 = New System.Windows.Forms.PictureBox()
        Me.pb_m_3 = New System.Windows.Forms.PictureBox()
        Me.pb_m_2 = New System.Windows.Forms.PictureBox()
        Me.pb_w_1 = New System.Windows.Forms.PictureBox()
        Me.pb_m_1 = New System.Windows.Forms.PictureBox()
        Me.lb_Mitspieler = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.gb_Zeit.SuspendLayout()
        CType(Me.nd_Zeitwahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nd_Anfang_Aufgaben, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Anzahl_Aufgaben.SuspendLayout()
        CType(Me.nd_Ende_Aufgaben, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_LSG.SuspendLayout()
        Me.gb_Level.SuspendLayout()
        CType(Me.nd_Level, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Dateien.SuspendLayout()
        Me.gb_Spieler.SuspendLayout()
        CType(Me.pb_w, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nd_Zaehler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Passwort.SuspendLayout()
        CType(Me.pb_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Programm_ID.SuspendLayout()
        Me.gb_Grundeinstellungen.SuspendLayout()
        Me.gb_Hintergrund.SuspendLayout()
        Me.gb_Rechtschreibpruefung.SuspendLayout()
        Me.gb_Fragen_wiederholen.SuspendLayout()
        Me.gb_L_schreiben.SuspendLayout()
        Me.gb_Brettspiel.SuspendLayout()
        Me.gb_Sprache.SuspendLayout()
        Me.gb_Loesungsversuche.SuspendLayout()
        Me.gb_Aufgabenreihenfolge.SuspendLayout()
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Spieler_Bild.SuspendLayout()
        CType(Me.pb_direkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuStrip1.Enabled = False
        Me.MenuStrip1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LernspielToolStripMenuItem, Me.UebungenToolStripMenuItem1, Me.EinstellungenToolStripMenuItem1, Me.InfoToolStripMenuItem, Me.HilfeToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 27)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LernspielToolStripMenuItem
        '
        Me.LernspielToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lernspiel_startenMenueItem, Me.FragenkatalogÖffnenToolStripMenuItem, Me.FragenkatalogErstellenToolStripMenuItem})
        Me.LernspielToolStripMenuItem.Name = "LernspielToolStripMenuItem"
        Me.LernspielToolStripMenuItem.Size = New System.Drawing.Size(81, 23)
        Me.LernspielToolStripMenuItem.Text = "Lernspiel"
        '
        'Lernspiel_startenMenueItem
        '
        Me.Lernspiel_startenMenueItem.Enabled = False
        Me.Lernspiel_startenMenueItem.Name = "Lernspiel_startenMenueItem"
        Me.Lernspiel_startenMenueItem.Size = New System.Drawing.Size(247, 24)
        Me.Lernspiel_startenMenueItem.Text = "Lernspiel starten"
        '
        'FragenkatalogÖffnenToolStripMenuItem
        '
        Me.FragenkatalogÖffnenToolStripMenuItem.Name = "FragenkatalogÖffnenToolStripMenuItem"
        Me.FragenkatalogÖffnenToolStripMenuItem.Size = New System.Drawing.Size(247, 24)
        Me.FragenkatalogÖffnenToolStripMenuItem.Text = "Fragenkatalog öffnen ..."
        '
        'FragenkatalogErstellenToolStripMenuItem
        '
        Me.FragenkatalogErstellenToolStripMenuItem.Name = "FragenkatalogErstellenToolStripMenuItem"
        Me.FragenkatalogErstellenToolStripMenuItem.Size = New System.Drawing.Size(247, 24)
        Me.FragenkatalogErstellenToolStripMenuItem.Text = "Fragenkatalog erstellen ..."
        '
        'UebungenToolStripMenuItem1
        '
        Me.UebungenToolStripMenuItem1.Name = "UebungenToolStripMenuItem1"
        Me.UebungenToolStripMenuItem1.Size = New System.Drawing.Size(107, 23)
        Me.UebungenToolStripMenuItem1.Text = "Übungsmodus"
        '
        'EinstellungenToolStripMenuItem1
        '
        Me.EinstellungenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpielerToolStripMenuItem1, Me.AufgabenDruckenToolStripMenuItem, Me.LevelEinstellenToolStripMenuItem, Me.GrundeinstellungenToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem1.Name = "EinstellungenToolStripMenuItem1"
        Me.EinstellungenToolStripMenuItem1.Size = New System.Drawing.Size(107, 23)
        Me.EinstellungenToolStripMenuItem1.Text = "Einstellungen"
        '
        'SpielerToolStripMenuItem1
        '
        Me.SpielerToolStripMenuItem1.Name = "SpielerToolStripMenuItem1"
        Me.SpielerToolStripMenuItem1.Size = New System.Drawing.Size(241, 24)
        Me.SpielerToolStripMenuItem1.Text = "Auswahl der Mitspieler ..."
        '
        'AufgabenDruckenToolStripMenuItem
        '
        Me.AufgabenDruckenToolStripMenuItem.Enabled = False
        Me.AufgabenDruckenToolStripMenuItem.Name = "AufgabenDruckenToolStripMenuItem"
        Me.AufgabenDruckenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.AufgabenDruckenToolStripMenuItem.Text = "Arbeitsblatt drucken"
        '
        'LevelEinstellenToolStripMenuItem
        '
        Me.LevelEinstellenToolStripMenuItem.Enabled = False
        Me.LevelEinstellenToolStripMenuItem.Name = "LevelEinstellenToolStripMenuItem"
        Me.LevelEinstellenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.LevelEinstellenToolStripMenuItem.Text = "Level einstellen ..."
        '
        'GrundeinstellungenToolStripMenuItem
        '
        Me.GrundeinstellungenToolStripMenuItem.Name = "GrundeinstellungenToolStripMenuItem"
        Me.GrundeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.GrundeinstellungenToolStripMenuItem.Text = "Grundeinstellungen ..."
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberDasLernspielToolStripMenuItem, Me.WeitereProdukteToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(50, 23)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'ÜberDasLernspielToolStripMenuItem
        '
        Me.ÜberDasLernspielToolStripMenuItem.Name = "ÜberDasLernspielToolStripMenuItem"
        Me.ÜberDasLernspielToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.ÜberDasLernspielToolStripMenuItem.Text = "Über das Lernspiel"
        '
        'WeitereProdukteToolStripMenuItem
        '
        Me.WeitereProdukteToolStripMenuItem.Name = "WeitereProdukteToolStripMenuItem"
        Me.WeitereProdukteToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.WeitereProdukteToolStripMenuItem.Text = "Weitere Produkte"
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
        'ÜbungenToolStripMenuItem
        '
        Me.ÜbungenToolStripMenuItem.Name = "ÜbungenToolStripMenuItem"
        Me.ÜbungenToolStripMenuItem.Size = New System.Drawing.Size(78, 22)
        Me.ÜbungenToolStripMenuItem.Text = "Übungen"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'Kleines1x1ToolStripMenuItem
        '
        Me.Kleines1x1ToolStripMenuItem.Name = "Kleines1x1ToolStripMenuItem"
        Me.Kleines1x1ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Kleines1x1ToolStripMenuItem.Text = "Kleines 1x1"
        '
        'Kleines1x1DivisionToolStripMenuItem
        '
        Me.Kleines1x1DivisionToolStripMenuItem.Name = "Kleines1x1DivisionToolStripMenuItem"
        Me.Kleines1x1DivisionToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Kleines1x1DivisionToolStripMenuItem.Text = "Kleines 1x1 (Division)"
        '
        'Großes1x1ToolStripMenuItem
        '
        Me.Großes1x1ToolStripMenuItem.Name = "Großes1x1ToolStripMenuItem"
        Me.Großes1x1ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Großes1x1ToolStripMenuItem.Text = "Großes 1x1"
        '
        'Großes1x1DivisionToolStripMenuItem
        '
        Me.Großes1x1DivisionToolStripMenuItem.Name = "Großes1x1DivisionToolStripMenuItem"
        Me.Großes1x1DivisionToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Großes1x1DivisionToolStripMenuItem.Text = "Großes 1x1 (Division)"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'MusikuntermalungToolStripMenuItem
        '
        Me.MusikuntermalungToolStripMenuItem.Name = "MusikuntermalungToolStripMenuItem"
        Me.MusikuntermalungToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.MusikuntermalungToolStripMenuItem.Text = "Musikuntermalung"
        '
        'ZeitgrenzeToolStripMenuItem
        '
        Me.ZeitgrenzeToolStripMenuItem.Name = "ZeitgrenzeToolStripMenuItem"
        Me.ZeitgrenzeToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ZeitgrenzeToolStripMenuItem.Text = "Zeitgrenze"
        '
        'LösungsversucheToolStripMenuItem
        '
        Me.LösungsversucheToolStripMenuItem.Name = "LösungsversucheToolStripMenuItem"
        Me.LösungsversucheToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.LösungsversucheToolStripMenuItem.Text = "3 Lösungsversuche"
        '
        'gb_Zeit
        '
        Me.gb_Zeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Zeit.Controls.Add(Me.lb_Zeitwahl)
        Me.gb_Zeit.Controls.Add(Me.nd_Zeitwahl)
        Me.gb_Zeit.Controls.Add(Me.bn_Zeitwahl)
        Me.gb_Zeit.Location = New System.Drawing.Point(36, 57)
        Me.gb_Zeit.Name = "gb_Zeit"
        Me.gb_Zeit.Size = New System.Drawing.Size(408, 105)
        Me.gb_Zeit.TabIndex = 18
        Me.gb_Zeit.TabStop = False
        Me.gb_Zeit.Visible = False
        '
        'lb_Zeitwahl
        '
        Me.lb_Zeitwahl.BackColor = System.Drawing.Color.White
        Me.lb_Zeitwahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Zeitwahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Zeitwahl.Location = New System.Drawing.Point(15, 21)
        Me.lb_Zeitwahl.Name = "lb_Zeitwahl"
        Me.lb_Zeitwahl.Size = New System.Drawing.Size(310, 74)
        Me.lb_Zeitwahl.TabIndex = 12
        Me.lb_Zeitwahl.Text = "Jetzt gibt es zusätzlichen Stress, nämlich ein Zeitlimit für jeden. Bitte die Anz" & _
    "ahl der Minuten eingeben!"
        Me.lb_Zeitwahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Zeitwahl.Visible = False
        '
        'nd_Zeitwahl
        '
        Me.nd_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Zeitwahl.Location = New System.Drawing.Point(338, 21)
        Me.nd_Zeitwahl.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nd_Zeitwahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zeitwahl.Name = "nd_Zeitwahl"
        Me.nd_Zeitwahl.Size = New System.Drawing.Size(56, 26)
        Me.nd_Zeitwahl.TabIndex = 13
        Me.nd_Zeitwahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Zeitwahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zeitwahl.Visible = False
        '
        'bn_Zeitwahl
        '
        Me.bn_Zeitwahl.AutoSize = True
        Me.bn_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Zeitwahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Zeitwahl.Location = New System.Drawing.Point(338, 58)
        Me.bn_Zeitwahl.Name = "bn_Zeitwahl"
        Me.bn_Zeitwahl.Size = New System.Drawing.Size(56, 38)
        Me.bn_Zeitwahl.TabIndex = 14
        Me.bn_Zeitwahl.Text = "OK"
        Me.bn_Zeitwahl.UseVisualStyleBackColor = True
        Me.bn_Zeitwahl.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Italic)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(705, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "by Dravanix"
        '
        'lb_Anzahl_Aufgaben_1
        '
        Me.lb_Anzahl_Aufgaben_1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Anzahl_Aufgaben_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Anzahl_Aufgaben_1.Location = New System.Drawing.Point(9, 88)
        Me.lb_Anzahl_Aufgaben_1.Name = "lb_Anzahl_Aufgaben_1"
        Me.lb_Anzahl_Aufgaben_1.Size = New System.Drawing.Size(66, 26)
        Me.lb_Anzahl_Aufgaben_1.TabIndex = 11
        Me.lb_Anzahl_Aufgaben_1.Text = "Frage"
        Me.lb_Anzahl_Aufgaben_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Anzahl_Aufgaben
        '
        Me.bn_Anzahl_Aufgaben.AutoSize = True
        Me.bn_Anzahl_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Anzahl_Aufgaben.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Anzahl_Aufgaben.Location = New System.Drawing.Point(321, 85)
        Me.bn_Anzahl_Aufgaben.Name = "bn_Anzahl_Aufgaben"
        Me.bn_Anzahl_Aufgaben.Size = New System.Drawing.Size(68, 34)
        Me.bn_Anzahl_Aufgaben.TabIndex = 10
        Me.bn_Anzahl_Aufgaben.Text = "OK"
        Me.bn_Anzahl_Aufgaben.UseVisualStyleBackColor = True
        '
        'nd_Anfang_Aufgaben
        '
        Me.nd_Anfang_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Anfang_Aufgaben.Location = New System.Drawing.Point(76, 86)
        Me.nd_Anfang_Aufgaben.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nd_Anfang_Aufgaben.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Anfang_Aufgaben.Name = "nd_Anfang_Aufgaben"
        Me.nd_Anfang_Aufgaben.Size = New System.Drawing.Size(66, 26)
        Me.nd_Anfang_Aufgaben.TabIndex = 9
        Me.nd_Anfang_Aufgaben.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Anfang_Aufgaben.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lb_Anzahl_Aufgaben
        '
        Me.lb_Anzahl_Aufgaben.BackColor = System.Drawing.Color.White
        Me.lb_Anzahl_Aufgaben.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Anzahl_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Anzahl_Aufgaben.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Anzahl_Aufgaben.Location = New System.Drawing.Point(18, 22)
        Me.lb_Anzahl_Aufgaben.Name = "lb_Anzahl_Aufgaben"
        Me.lb_Anzahl_Aufgaben.Size = New System.Drawing.Size(371, 56)
        Me.lb_Anzahl_Aufgaben.TabIndex = 8
        Me.lb_Anzahl_Aufgaben.Text = "Dieser Fragenkatalog beinhaltet 99 Fragen. Wie viele davon möchtest du bearbeiten" & _
    "?"
        Me.lb_Anzahl_Aufgaben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb_Anzahl_Aufgaben
        '
        Me.gb_Anzahl_Aufgaben.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.Label4)
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.nd_Ende_Aufgaben)
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.bn_Anzahl_Aufgaben)
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.lb_Anzahl_Aufgaben)
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.nd_Anfang_Aufgaben)
        Me.gb_Anzahl_Aufgaben.Controls.Add(Me.lb_Anzahl_Aufgaben_1)
        Me.gb_Anzahl_Aufgaben.Location = New System.Drawing.Point(163, 109)
        Me.gb_Anzahl_Aufgaben.Name = "gb_Anzahl_Aufgaben"
        Me.gb_Anzahl_Aufgaben.Size = New System.Drawing.Size(404, 130)
        Me.gb_Anzahl_Aufgaben.TabIndex = 17
        Me.gb_Anzahl_Aufgaben.TabStop = False
        Me.gb_Anzahl_Aufgaben.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(145, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 26)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = " bis Frage"
        '
        'nd_Ende_Aufgaben
        '
        Me.nd_Ende_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Ende_Aufgaben.Location = New System.Drawing.Point(238, 86)
        Me.nd_Ende_Aufgaben.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nd_Ende_Aufgaben.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Ende_Aufgaben.Name = "nd_Ende_Aufgaben"
        Me.nd_Ende_Aufgaben.Size = New System.Drawing.Size(66, 26)
        Me.nd_Ende_Aufgaben.TabIndex = 12
        Me.nd_Ende_Aufgaben.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Ende_Aufgaben.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lb_Wuerfelspiel
        '
        Me.lb_Wuerfelspiel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Wuerfelspiel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Wuerfelspiel.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Wuerfelspiel.ForeColor = System.Drawing.Color.Black
        Me.lb_Wuerfelspiel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Wuerfelspiel.Location = New System.Drawing.Point(645, 522)
        Me.lb_Wuerfelspiel.Name = "lb_Wuerfelspiel"
        Me.lb_Wuerfelspiel.Size = New System.Drawing.Size(148, 45)
        Me.lb_Wuerfelspiel.TabIndex = 20
        Me.lb_Wuerfelspiel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_AZahl
        '
        Me.lb_AZahl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_AZahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_AZahl.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_AZahl.ForeColor = System.Drawing.Color.Black
        Me.lb_AZahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_AZahl.Location = New System.Drawing.Point(0, 522)
        Me.lb_AZahl.Name = "lb_AZahl"
        Me.lb_AZahl.Size = New System.Drawing.Size(100, 45)
        Me.lb_AZahl.TabIndex = 21
        Me.lb_AZahl.Text = "Aufgaben-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zahl: 0"
        Me.lb_AZahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_LoesungsV
        '
        Me.lb_LoesungsV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_LoesungsV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_LoesungsV.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_LoesungsV.ForeColor = System.Drawing.Color.Black
        Me.lb_LoesungsV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_LoesungsV.Location = New System.Drawing.Point(315, 522)
        Me.lb_LoesungsV.Name = "lb_LoesungsV"
        Me.lb_LoesungsV.Size = New System.Drawing.Size(109, 45)
        Me.lb_LoesungsV.TabIndex = 22
        Me.lb_LoesungsV.Text = "Lösungs- " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "versuche: 3 "
        Me.lb_LoesungsV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Musik
        '
        Me.lb_Musik.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Musik.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Musik.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Musik.ForeColor = System.Drawing.Color.Black
        Me.lb_Musik.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Musik.Location = New System.Drawing.Point(424, 522)
        Me.lb_Musik.Name = "lb_Musik"
        Me.lb_Musik.Size = New System.Drawing.Size(104, 45)
        Me.lb_Musik.TabIndex = 24
        Me.lb_Musik.Text = "Sprache: nein"
        Me.lb_Musik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Info1
        '
        Me.lb_Info1.AutoSize = True
        Me.lb_Info1.BackColor = System.Drawing.Color.White
        Me.lb_Info1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Info1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!)
        Me.lb_Info1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Info1.Location = New System.Drawing.Point(349, 29)
        Me.lb_Info1.Name = "lb_Info1"
        Me.lb_Info1.Size = New System.Drawing.Size(169, 137)
        Me.lb_Info1.TabIndex = 26
        Me.lb_Info1.Text = "         Spiel des Wissens" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " aus der  Reihe GALMEZO-Lernspiele," & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               Version 3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Autor:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "  CydeLia Torletor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Titelbild: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "  Gartarix Renletia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                     X Info schließen"
        Me.lb_Info1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Info1.Visible = False
        '
        'lb_Info2
        '
        Me.lb_Info2.AutoSize = True
        Me.lb_Info2.BackColor = System.Drawing.Color.White
        Me.lb_Info2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Info2.Font = New System.Drawing.Font("Comic Sans MS", 7.8!)
        Me.lb_Info2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Info2.Location = New System.Drawing.Point(349, 28)
        Me.lb_Info2.Name = "lb_Info2"
        Me.lb_Info2.Size = New System.Drawing.Size(159, 242)
        Me.lb_Info2.TabIndex = 29
        Me.lb_Info2.Text = resources.GetString("lb_Info2.Text")
        Me.lb_Info2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Info2.Visible = False
        '
        'lb_Datei
        '
        Me.lb_Datei.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Datei.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Datei.ForeColor = System.Drawing.Color.Red
        Me.lb_Datei.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Datei.Location = New System.Drawing.Point(0, 388)
        Me.lb_Datei.Name = "lb_Datei"
        Me.lb_Datei.Size = New System.Drawing.Size(331, 144)
        Me.lb_Datei.TabIndex = 33
        Me.lb_Datei.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Achtung!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Der folgende Lernspieldurchga" & _
    "ng dient " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " nur zur Produktion eines " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufgabenblattes!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        Me.lb_Datei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Datei.Visible = False
        '
        'Timer_Startbild
        '
        Me.Timer_Startbild.Interval = 1000
        '
        'gb_LSG
        '
        Me.gb_LSG.Controls.Add(Me.bn_keine_LSG)
        Me.gb_LSG.Controls.Add(Me.bn_LSG_drucken)
        Me.gb_LSG.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.gb_LSG.Location = New System.Drawing.Point(486, 122)
        Me.gb_LSG.Name = "gb_LSG"
        Me.gb_LSG.Size = New System.Drawing.Size(227, 72)
        Me.gb_LSG.TabIndex = 58
        Me.gb_LSG.TabStop = False
        Me.gb_LSG.Text = "       Lösung drucken?"
        Me.gb_LSG.Visible = False
        '
        'bn_keine_LSG
        '
        Me.bn_keine_LSG.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_keine_LSG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_keine_LSG.Location = New System.Drawing.Point(119, 32)
        Me.bn_keine_LSG.Name = "bn_keine_LSG"
        Me.bn_keine_LSG.Size = New System.Drawing.Size(94, 31)
        Me.bn_keine_LSG.TabIndex = 3
        Me.bn_keine_LSG.Text = "nein"
        Me.bn_keine_LSG.UseVisualStyleBackColor = True
        '
        'bn_LSG_drucken
        '
        Me.bn_LSG_drucken.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_LSG_drucken.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_LSG_drucken.Location = New System.Drawing.Point(15, 31)
        Me.bn_LSG_drucken.Name = "bn_LSG_drucken"
        Me.bn_LSG_drucken.Size = New System.Drawing.Size(94, 31)
        Me.bn_LSG_drucken.TabIndex = 2
        Me.bn_LSG_drucken.Text = "ja"
        Me.bn_LSG_drucken.UseVisualStyleBackColor = True
        '
        'gb_Level
        '
        Me.gb_Level.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Level.Controls.Add(Me.nd_Level)
        Me.gb_Level.Controls.Add(Me.Label3)
        Me.gb_Level.Controls.Add(Me.lb_Level)
        Me.gb_Level.Controls.Add(Me.bn_Level)
        Me.gb_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Level.Location = New System.Drawing.Point(477, 78)
        Me.gb_Level.Name = "gb_Level"
        Me.gb_Level.Size = New System.Drawing.Size(295, 142)
        Me.gb_Level.TabIndex = 60
        Me.gb_Level.TabStop = False
        Me.gb_Level.Text = "Level einstellen"
        Me.gb_Level.Visible = False
        '
        'nd_Level
        '
        Me.nd_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Level.Location = New System.Drawing.Point(13, 100)
        Me.nd_Level.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nd_Level.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nd_Level.Name = "nd_Level"
        Me.nd_Level.Size = New System.Drawing.Size(61, 26)
        Me.nd_Level.TabIndex = 24
        Me.nd_Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Level.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(85, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 31)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Bitte eingeben!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Level
        '
        Me.lb_Level.BackColor = System.Drawing.Color.White
        Me.lb_Level.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Level.ForeColor = System.Drawing.Color.Black
        Me.lb_Level.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Level.Location = New System.Drawing.Point(13, 29)
        Me.lb_Level.Name = "lb_Level"
        Me.lb_Level.Size = New System.Drawing.Size(270, 61)
        Me.lb_Level.TabIndex = 22
        Me.lb_Level.Text = "Wie viele Fragen traust du dir in fünf Minuten zu?"
        Me.lb_Level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Level
        '
        Me.bn_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Level.Location = New System.Drawing.Point(237, 101)
        Me.bn_Level.Name = "bn_Level"
        Me.bn_Level.Size = New System.Drawing.Size(45, 31)
        Me.bn_Level.TabIndex = 3
        Me.bn_Level.Text = "OK"
        Me.bn_Level.UseVisualStyleBackColor = True
        '
        'lb_Anzeige
        '
        Me.lb_Anzeige.AutoSize = True
        Me.lb_Anzeige.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lb_Anzeige.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Anzeige.Location = New System.Drawing.Point(253, 28)
        Me.lb_Anzeige.Name = "lb_Anzeige"
        Me.lb_Anzeige.Size = New System.Drawing.Size(0, 23)
        Me.lb_Anzeige.TabIndex = 62
        Me.lb_Anzeige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Anzeige.Visible = False
        '
        'lb_Reihenfolge
        '
        Me.lb_Reihenfolge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Reihenfolge.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Reihenfolge.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Reihenfolge.ForeColor = System.Drawing.Color.Black
        Me.lb_Reihenfolge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Reihenfolge.Location = New System.Drawing.Point(204, 522)
        Me.lb_Reihenfolge.Name = "lb_Reihenfolge"
        Me.lb_Reihenfolge.Size = New System.Drawing.Size(111, 45)
        Me.lb_Reihenfolge.TabIndex = 64
        Me.lb_Reihenfolge.Text = "Fragen in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reihenfolge"
        Me.lb_Reihenfolge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'gb_Dateien
        '
        Me.gb_Dateien.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Dateien.Controls.Add(Me.bn_durchsuchen)
        Me.gb_Dateien.Controls.Add(Me.bn_FK_Abbruch)
        Me.gb_Dateien.Controls.Add(Me.lb_Dateien)
        Me.gb_Dateien.Controls.Add(Me.LB_Vorhandene_Dateien)
        Me.gb_Dateien.Controls.Add(Me.bn_Ordner)
        Me.gb_Dateien.Controls.Add(Me.bn_FK_Wahl)
        Me.gb_Dateien.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Dateien.ForeColor = System.Drawing.Color.Black
        Me.gb_Dateien.Location = New System.Drawing.Point(0, 28)
        Me.gb_Dateien.Name = "gb_Dateien"
        Me.gb_Dateien.Size = New System.Drawing.Size(304, 286)
        Me.gb_Dateien.TabIndex = 68
        Me.gb_Dateien.TabStop = False
        Me.gb_Dateien.Text = "Vorhandene Fragenkataloge"
        Me.gb_Dateien.Visible = False
        '
        'bn_durchsuchen
        '
        Me.bn_durchsuchen.Font = New System.Drawing.Font("Comic Sans MS", 8.0!)
        Me.bn_durchsuchen.Location = New System.Drawing.Point(102, 249)
        Me.bn_durchsuchen.Name = "bn_durchsuchen"
        Me.bn_durchsuchen.Size = New System.Drawing.Size(100, 30)
        Me.bn_durchsuchen.TabIndex = 71
        Me.bn_durchsuchen.Text = "durchsuchen"
        Me.bn_durchsuchen.UseVisualStyleBackColor = True
        '
        'bn_FK_Abbruch
        '
        Me.bn_FK_Abbruch.Font = New System.Drawing.Font("Comic Sans MS", 8.0!)
        Me.bn_FK_Abbruch.Location = New System.Drawing.Point(204, 249)
        Me.bn_FK_Abbruch.Name = "bn_FK_Abbruch"
        Me.bn_FK_Abbruch.Size = New System.Drawing.Size(93, 30)
        Me.bn_FK_Abbruch.TabIndex = 69
        Me.bn_FK_Abbruch.Text = "abbrechen"
        Me.bn_FK_Abbruch.UseVisualStyleBackColor = True
        '
        'lb_Dateien
        '
        Me.lb_Dateien.Location = New System.Drawing.Point(15, 188)
        Me.lb_Dateien.Name = "lb_Dateien"
        Me.lb_Dateien.Size = New System.Drawing.Size(276, 52)
        Me.lb_Dateien.TabIndex = 67
        Me.lb_Dateien.Text = "Bitte mit Mausklick auswählen"
        Me.lb_Dateien.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Dateien.UseWaitCursor = True
        '
        'bn_Ordner
        '
        Me.bn_Ordner.Enabled = False
        Me.bn_Ordner.Font = New System.Drawing.Font("Comic Sans MS", 8.0!)
        Me.bn_Ordner.Location = New System.Drawing.Point(7, 248)
        Me.bn_Ordner.Name = "bn_Ordner"
        Me.bn_Ordner.Size = New System.Drawing.Size(93, 30)
        Me.bn_Ordner.TabIndex = 70
        Me.bn_Ordner.Text = "&OK"
        Me.bn_Ordner.UseVisualStyleBackColor = True
        '
        'bn_FK_Wahl
        '
        Me.bn_FK_Wahl.Enabled = False
        Me.bn_FK_Wahl.Font = New System.Drawing.Font("Comic Sans MS", 8.0!)
        Me.bn_FK_Wahl.Location = New System.Drawing.Point(7, 248)
        Me.bn_FK_Wahl.Name = "bn_FK_Wahl"
        Me.bn_FK_Wahl.Size = New System.Drawing.Size(93, 30)
        Me.bn_FK_Wahl.TabIndex = 68
        Me.bn_FK_Wahl.Text = "&OK"
        Me.bn_FK_Wahl.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 317)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(304, 30)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 72
        Me.ProgressBar1.Visible = False
        '
        'bn_Spieler_ein
        '
        Me.bn_Spieler_ein.AutoSize = True
        Me.bn_Spieler_ein.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Spieler_ein.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Spieler_ein.Location = New System.Drawing.Point(283, 153)
        Me.bn_Spieler_ein.Name = "bn_Spieler_ein"
        Me.bn_Spieler_ein.Size = New System.Drawing.Size(44, 34)
        Me.bn_Spieler_ein.TabIndex = 7
        Me.bn_Spieler_ein.Text = "OK"
        Me.bn_Spieler_ein.UseVisualStyleBackColor = True
        Me.bn_Spieler_ein.Visible = False
        '
        'gb_Spieler
        '
        Me.gb_Spieler.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gb_Spieler.BackgroundImage = CType(resources.GetObject("gb_Spieler.BackgroundImage"), System.Drawing.Image)
        Me.gb_Spieler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gb_Spieler.Controls.Add(Me.pb_w)
        Me.gb_Spieler.Controls.Add(Me.pb_m)
        Me.gb_Spieler.Controls.Add(Me.lb_mw)
        Me.gb_Spieler.Controls.Add(Me.Label1)
        Me.gb_Spieler.Controls.Add(Me.nd_Zaehler)
        Me.gb_Spieler.Controls.Add(Me.bn_Spielerzahl)
        Me.gb_Spieler.Controls.Add(Me.bn_Spieler_ein)
        Me.gb_Spieler.Controls.Add(Me.lb_Spielerzahl)
        Me.gb_Spieler.Controls.Add(Me.lb_Professor)
        Me.gb_Spieler.Controls.Add(Me.tb_SNamen)
        Me.gb_Spieler.ForeColor = System.Drawing.Color.Black
        Me.gb_Spieler.Location = New System.Drawing.Point(62, 87)
        Me.gb_Spieler.Name = "gb_Spieler"
        Me.gb_Spieler.Size = New System.Drawing.Size(338, 250)
        Me.gb_Spieler.TabIndex = 74
        Me.gb_Spieler.TabStop = False
        Me.gb_Spieler.Visible = False
        '
        'pb_w
        '
        Me.pb_w.BackgroundImage = My.Resources.Resources.Weiblich
        Me.pb_w.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w.Location = New System.Drawing.Point(284, 201)
        Me.pb_w.Name = "pb_w"
        Me.pb_w.Size = New System.Drawing.Size(44, 40)
        Me.pb_w.TabIndex = 45
        Me.pb_w.TabStop = False
        Me.pb_w.Visible = False
        '
        'pb_m
        '
        Me.pb_m.BackgroundImage = My.Resources.Resources.Maennlich
        Me.pb_m.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m.Location = New System.Drawing.Point(224, 201)
        Me.pb_m.Name = "pb_m"
        Me.pb_m.Size = New System.Drawing.Size(44, 40)
        Me.pb_m.TabIndex = 44
        Me.pb_m.TabStop = False
        Me.pb_m.Visible = False
        '
        'lb_mw
        '
        Me.lb_mw.AutoSize = True
        Me.lb_mw.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_mw.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_mw.Location = New System.Drawing.Point(12, 208)
        Me.lb_mw.Name = "lb_mw"
        Me.lb_mw.Size = New System.Drawing.Size(160, 19)
        Me.lb_mw.TabIndex = 33
        Me.lb_mw.Text = "männlich oder weiblich?"
        Me.lb_mw.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wie viele Mitspieler?"
        '
        'nd_Zaehler
        '
        Me.nd_Zaehler.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Zaehler.Location = New System.Drawing.Point(212, 21)
        Me.nd_Zaehler.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nd_Zaehler.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zaehler.Name = "nd_Zaehler"
        Me.nd_Zaehler.Size = New System.Drawing.Size(49, 26)
        Me.nd_Zaehler.TabIndex = 1
        Me.nd_Zaehler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Zaehler.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bn_Spielerzahl
        '
        Me.bn_Spielerzahl.AutoSize = True
        Me.bn_Spielerzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Spielerzahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Spielerzahl.Location = New System.Drawing.Point(278, 21)
        Me.bn_Spielerzahl.Name = "bn_Spielerzahl"
        Me.bn_Spielerzahl.Size = New System.Drawing.Size(44, 34)
        Me.bn_Spielerzahl.TabIndex = 2
        Me.bn_Spielerzahl.Text = "OK"
        Me.bn_Spielerzahl.UseVisualStyleBackColor = True
        '
        'lb_Spielerzahl
        '
        Me.lb_Spielerzahl.BackColor = System.Drawing.Color.White
        Me.lb_Spielerzahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Spielerzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Spielerzahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Spielerzahl.Location = New System.Drawing.Point(10, 68)
        Me.lb_Spielerzahl.Name = "lb_Spielerzahl"
        Me.lb_Spielerzahl.Size = New System.Drawing.Size(317, 76)
        Me.lb_Spielerzahl.TabIndex = 3
        Me.lb_Spielerzahl.Text = " OK, es  gibt also 8 Geistesriesen, die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " sich testen wollen. Gebt bitte euere" & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Namen ein:"
        Me.lb_Spielerzahl.Visible = False
        '
        'lb_Professor
        '
        Me.lb_Professor.AutoSize = True
        Me.lb_Professor.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.lb_Professor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Professor.Location = New System.Drawing.Point(13, 156)
        Me.lb_Professor.Name = "lb_Professor"
        Me.lb_Professor.Size = New System.Drawing.Size(73, 19)
        Me.lb_Professor.TabIndex = 4
        Me.lb_Professor.Text = "Professor"
        Me.lb_Professor.Visible = False
        '
        'tb_SNamen
        '
        Me.tb_SNamen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.tb_SNamen.Location = New System.Drawing.Point(125, 154)
        Me.tb_SNamen.MaxLength = 15
        Me.tb_SNamen.Name = "tb_SNamen"
        Me.tb_SNamen.Size = New System.Drawing.Size(152, 26)
        Me.tb_SNamen.TabIndex = 6
        Me.tb_SNamen.Visible = False
        '
        'gb_Passwort
        '
        Me.gb_Passwort.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Passwort.Controls.Add(Me.tb_Passwort)
        Me.gb_Passwort.Controls.Add(Me.bn_Passwort)
        Me.gb_Passwort.Controls.Add(Me.bn_Abbruch)
        Me.gb_Passwort.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.gb_Passwort.Location = New System.Drawing.Point(11, 41)
        Me.gb_Passwort.Name = "gb_Passwort"
        Me.gb_Passwort.Size = New System.Drawing.Size(306, 76)
        Me.gb_Passwort.TabIndex = 128
        Me.gb_Passwort.TabStop = False
        Me.gb_Passwort.Text = "Bitte Zugriffs-Kennwort eingeben!"
        Me.gb_Passwort.Visible = False
        '
        'tb_Passwort
        '
        Me.tb_Passwort.BackColor = System.Drawing.Color.White
        Me.tb_Passwort.ForeColor = System.Drawing.Color.Black
        Me.tb_Passwort.Location = New System.Drawing.Point(12, 36)
        Me.tb_Passwort.MaxLength = 4
        Me.tb_Passwort.Name = "tb_Passwort"
        Me.tb_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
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
        'bn_Abbruch
        '
        Me.bn_Abbruch.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Abbruch.ForeColor = System.Drawing.Color.Blue
        Me.bn_Abbruch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Abbruch.Location = New System.Drawing.Point(206, 36)
        Me.bn_Abbruch.Name = "bn_Abbruch"
        Me.bn_Abbruch.Size = New System.Drawing.Size(92, 32)
        Me.bn_Abbruch.TabIndex = 17
        Me.bn_Abbruch.Text = "Abbruch"
        Me.bn_Abbruch.UseVisualStyleBackColor = True
        '
        'Timer_Start
        '
        Me.Timer_Start.Interval = 500
        '
        'pb_Start
        '
        Me.pb_Start.BackColor = System.Drawing.Color.Transparent
        Me.pb_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Start.Location = New System.Drawing.Point(0, 27)
        Me.pb_Start.Name = "pb_Start"
        Me.pb_Start.Size = New System.Drawing.Size(792, 540)
        Me.pb_Start.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Start.TabIndex = 130
        Me.pb_Start.TabStop = False
        Me.pb_Start.Visible = False
        '
        'gb_Programm_ID
        '
        Me.gb_Programm_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Programm_ID.Controls.Add(Me.bn_ID_Abbruch)
        Me.gb_Programm_ID.Controls.Add(Me.tb_ID_4)
        Me.gb_Programm_ID.Controls.Add(Me.tb_ID_3)
        Me.gb_Programm_ID.Controls.Add(Me.lb_ID_3)
        Me.gb_Programm_ID.Controls.Add(Me.tb_ID_2)
        Me.gb_Programm_ID.Controls.Add(Me.lb_ID_2)
        Me.gb_Programm_ID.Controls.Add(Me.tb_ID_1)
        Me.gb_Programm_ID.Controls.Add(Me.lb_ID_1)
        Me.gb_Programm_ID.Controls.Add(Me.bn_ID)
        Me.gb_Programm_ID.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Programm_ID.Location = New System.Drawing.Point(11, 0)
        Me.gb_Programm_ID.Name = "gb_Programm_ID"
        Me.gb_Programm_ID.Size = New System.Drawing.Size(350, 112)
        Me.gb_Programm_ID.TabIndex = 132
        Me.gb_Programm_ID.TabStop = False
        Me.gb_Programm_ID.Text = "Bitte Setup-ID eingeben!"
        Me.gb_Programm_ID.Visible = False
        '
        'bn_ID_Abbruch
        '
        Me.bn_ID_Abbruch.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_ID_Abbruch.Location = New System.Drawing.Point(17, 70)
        Me.bn_ID_Abbruch.Name = "bn_ID_Abbruch"
        Me.bn_ID_Abbruch.Size = New System.Drawing.Size(153, 31)
        Me.bn_ID_Abbruch.TabIndex = 30
        Me.bn_ID_Abbruch.Text = "Abbruch"
        Me.bn_ID_Abbruch.UseVisualStyleBackColor = True
        '
        'tb_ID_4
        '
        Me.tb_ID_4.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.tb_ID_4.Location = New System.Drawing.Point(266, 30)
        Me.tb_ID_4.MaxLength = 4
        Me.tb_ID_4.Name = "tb_ID_4"
        Me.tb_ID_4.Size = New System.Drawing.Size(70, 26)
        Me.tb_ID_4.TabIndex = 29
        Me.tb_ID_4.Text = "OOOO"
        Me.tb_ID_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_ID_3
        '
        Me.tb_ID_3.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.tb_ID_3.Location = New System.Drawing.Point(183, 30)
        Me.tb_ID_3.MaxLength = 4
        Me.tb_ID_3.Name = "tb_ID_3"
        Me.tb_ID_3.Size = New System.Drawing.Size(70, 26)
        Me.tb_ID_3.TabIndex = 27
        Me.tb_ID_3.Text = "OOOO"
        Me.tb_ID_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lb_ID_3
        '
        Me.lb_ID_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_ID_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ID_3.ForeColor = System.Drawing.Color.Black
        Me.lb_ID_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ID_3.Location = New System.Drawing.Point(252, 30)
        Me.lb_ID_3.Name = "lb_ID_3"
        Me.lb_ID_3.Size = New System.Drawing.Size(15, 31)
        Me.lb_ID_3.TabIndex = 28
        Me.lb_ID_3.Text = "-"
        Me.lb_ID_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_ID_2
        '
        Me.tb_ID_2.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.tb_ID_2.Location = New System.Drawing.Point(100, 30)
        Me.tb_ID_2.MaxLength = 4
        Me.tb_ID_2.Name = "tb_ID_2"
        Me.tb_ID_2.Size = New System.Drawing.Size(70, 26)
        Me.tb_ID_2.TabIndex = 25
        Me.tb_ID_2.Text = "OOOO"
        Me.tb_ID_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lb_ID_2
        '
        Me.lb_ID_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_ID_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ID_2.ForeColor = System.Drawing.Color.Black
        Me.lb_ID_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ID_2.Location = New System.Drawing.Point(169, 30)
        Me.lb_ID_2.Name = "lb_ID_2"
        Me.lb_ID_2.Size = New System.Drawing.Size(15, 31)
        Me.lb_ID_2.TabIndex = 26
        Me.lb_ID_2.Text = "-"
        Me.lb_ID_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_ID_1
        '
        Me.tb_ID_1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.tb_ID_1.Location = New System.Drawing.Point(17, 30)
        Me.tb_ID_1.MaxLength = 4
        Me.tb_ID_1.Name = "tb_ID_1"
        Me.tb_ID_1.Size = New System.Drawing.Size(70, 26)
        Me.tb_ID_1.TabIndex = 7
        Me.tb_ID_1.Text = "OOOO"
        Me.tb_ID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lb_ID_1
        '
        Me.lb_ID_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_ID_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ID_1.ForeColor = System.Drawing.Color.Black
        Me.lb_ID_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ID_1.Location = New System.Drawing.Point(86, 30)
        Me.lb_ID_1.Name = "lb_ID_1"
        Me.lb_ID_1.Size = New System.Drawing.Size(15, 31)
        Me.lb_ID_1.TabIndex = 24
        Me.lb_ID_1.Text = "-"
        Me.lb_ID_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_ID
        '
        Me.bn_ID.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_ID.Location = New System.Drawing.Point(183, 70)
        Me.bn_ID.Name = "bn_ID"
        Me.bn_ID.Size = New System.Drawing.Size(153, 31)
        Me.bn_ID.TabIndex = 3
        Me.bn_ID.Text = "OK"
        Me.bn_ID.UseVisualStyleBackColor = True
        '
        'bn_Lizenz
        '
        Me.bn_Lizenz.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.bn_Lizenz.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Lizenz.Location = New System.Drawing.Point(366, 499)
        Me.bn_Lizenz.Name = "bn_Lizenz"
        Me.bn_Lizenz.Size = New System.Drawing.Size(51, 30)
        Me.bn_Lizenz.TabIndex = 135
        Me.bn_Lizenz.Text = "OK"
        Me.bn_Lizenz.UseVisualStyleBackColor = True
        Me.bn_Lizenz.Visible = False
        '
        'gb_Grundeinstellungen
        '
        Me.gb_Grundeinstellungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Hintergrund)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Rechtschreibpruefung)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Fragen_wiederholen)
        Me.gb_Grundeinstellungen.Controls.Add(Me.bn_Abbruch_Einst)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_L_schreiben)
        Me.gb_Grundeinstellungen.Controls.Add(Me.bn_Grundeinstellungen_OK)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Brettspiel)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Sprache)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Loesungsversuche)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Aufgabenreihenfolge)
        Me.gb_Grundeinstellungen.Controls.Add(Me.lb_Aufgabenzahl)
        Me.gb_Grundeinstellungen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Grundeinstellungen.Location = New System.Drawing.Point(345, 29)
        Me.gb_Grundeinstellungen.Name = "gb_Grundeinstellungen"
        Me.gb_Grundeinstellungen.Size = New System.Drawing.Size(445, 503)
        Me.gb_Grundeinstellungen.TabIndex = 143
        Me.gb_Grundeinstellungen.TabStop = False
        Me.gb_Grundeinstellungen.Text = "Bitte Grundeinstellungen auswählen!"
        Me.gb_Grundeinstellungen.Visible = False
        '
        'gb_Hintergrund
        '
        Me.gb_Hintergrund.Controls.Add(Me.rb_Hintergrund_dunkel)
        Me.gb_Hintergrund.Controls.Add(Me.rb_Hintergrund_hell)
        Me.gb_Hintergrund.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Hintergrund.ForeColor = System.Drawing.Color.Black
        Me.gb_Hintergrund.Location = New System.Drawing.Point(225, 392)
        Me.gb_Hintergrund.Name = "gb_Hintergrund"
        Me.gb_Hintergrund.Size = New System.Drawing.Size(196, 95)
        Me.gb_Hintergrund.TabIndex = 18
        Me.gb_Hintergrund.TabStop = False
        Me.gb_Hintergrund.Text = "Hintergrund"
        '
        'rb_Hintergrund_dunkel
        '
        Me.rb_Hintergrund_dunkel.ForeColor = System.Drawing.Color.Black
        Me.rb_Hintergrund_dunkel.Location = New System.Drawing.Point(24, 57)
        Me.rb_Hintergrund_dunkel.Name = "rb_Hintergrund_dunkel"
        Me.rb_Hintergrund_dunkel.Size = New System.Drawing.Size(150, 27)
        Me.rb_Hintergrund_dunkel.TabIndex = 12
        Me.rb_Hintergrund_dunkel.Text = "dunkel"
        Me.rb_Hintergrund_dunkel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Hintergrund_dunkel.UseVisualStyleBackColor = True
        '
        'rb_Hintergrund_hell
        '
        Me.rb_Hintergrund_hell.Checked = True
        Me.rb_Hintergrund_hell.ForeColor = System.Drawing.Color.Black
        Me.rb_Hintergrund_hell.Location = New System.Drawing.Point(24, 28)
        Me.rb_Hintergrund_hell.Name = "rb_Hintergrund_hell"
        Me.rb_Hintergrund_hell.Size = New System.Drawing.Size(150, 27)
        Me.rb_Hintergrund_hell.TabIndex = 11
        Me.rb_Hintergrund_hell.TabStop = True
        Me.rb_Hintergrund_hell.Text = "hell"
        Me.rb_Hintergrund_hell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Hintergrund_hell.UseVisualStyleBackColor = True
        '
        'gb_Rechtschreibpruefung
        '
        Me.gb_Rechtschreibpruefung.Controls.Add(Me.rb_Rechtschreibpruefung_nein)
        Me.gb_Rechtschreibpruefung.Controls.Add(Me.rb_Rechtschreibpruefung_ja)
        Me.gb_Rechtschreibpruefung.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Rechtschreibpruefung.ForeColor = System.Drawing.Color.Black
        Me.gb_Rechtschreibpruefung.Location = New System.Drawing.Point(23, 392)
        Me.gb_Rechtschreibpruefung.Name = "gb_Rechtschreibpruefung"
        Me.gb_Rechtschreibpruefung.Size = New System.Drawing.Size(196, 95)
        Me.gb_Rechtschreibpruefung.TabIndex = 17
        Me.gb_Rechtschreibpruefung.TabStop = False
        Me.gb_Rechtschreibpruefung.Text = "Rechtschreibprüfung"
        '
        'rb_Rechtschreibpruefung_nein
        '
        Me.rb_Rechtschreibpruefung_nein.Checked = True
        Me.rb_Rechtschreibpruefung_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_Rechtschreibpruefung_nein.Location = New System.Drawing.Point(24, 57)
        Me.rb_Rechtschreibpruefung_nein.Name = "rb_Rechtschreibpruefung_nein"
        Me.rb_Rechtschreibpruefung_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Rechtschreibpruefung_nein.TabIndex = 12
        Me.rb_Rechtschreibpruefung_nein.TabStop = True
        Me.rb_Rechtschreibpruefung_nein.Text = "nein"
        Me.rb_Rechtschreibpruefung_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Rechtschreibpruefung_nein.UseVisualStyleBackColor = True
        '
        'rb_Rechtschreibpruefung_ja
        '
        Me.rb_Rechtschreibpruefung_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_Rechtschreibpruefung_ja.Location = New System.Drawing.Point(24, 28)
        Me.rb_Rechtschreibpruefung_ja.Name = "rb_Rechtschreibpruefung_ja"
        Me.rb_Rechtschreibpruefung_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Rechtschreibpruefung_ja.TabIndex = 11
        Me.rb_Rechtschreibpruefung_ja.Text = "ja"
        Me.rb_Rechtschreibpruefung_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Rechtschreibpruefung_ja.UseVisualStyleBackColor = True
        '
        'gb_Fragen_wiederholen
        '
        Me.gb_Fragen_wiederholen.Controls.Add(Me.rb_Fragen_wiederholen_nein)
        Me.gb_Fragen_wiederholen.Controls.Add(Me.rb_Fragen_wiederholen_ja)
        Me.gb_Fragen_wiederholen.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Fragen_wiederholen.ForeColor = System.Drawing.Color.Black
        Me.gb_Fragen_wiederholen.Location = New System.Drawing.Point(225, 67)
        Me.gb_Fragen_wiederholen.Name = "gb_Fragen_wiederholen"
        Me.gb_Fragen_wiederholen.Size = New System.Drawing.Size(196, 100)
        Me.gb_Fragen_wiederholen.TabIndex = 15
        Me.gb_Fragen_wiederholen.TabStop = False
        Me.gb_Fragen_wiederholen.Text = "Fragen wiederholen"
        '
        'rb_Fragen_wiederholen_nein
        '
        Me.rb_Fragen_wiederholen_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_Fragen_wiederholen_nein.Location = New System.Drawing.Point(24, 64)
        Me.rb_Fragen_wiederholen_nein.Name = "rb_Fragen_wiederholen_nein"
        Me.rb_Fragen_wiederholen_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Fragen_wiederholen_nein.TabIndex = 12
        Me.rb_Fragen_wiederholen_nein.Text = "nein"
        Me.rb_Fragen_wiederholen_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Fragen_wiederholen_nein.UseVisualStyleBackColor = True
        '
        'rb_Fragen_wiederholen_ja
        '
        Me.rb_Fragen_wiederholen_ja.Checked = True
        Me.rb_Fragen_wiederholen_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_Fragen_wiederholen_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_Fragen_wiederholen_ja.Name = "rb_Fragen_wiederholen_ja"
        Me.rb_Fragen_wiederholen_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Fragen_wiederholen_ja.TabIndex = 11
        Me.rb_Fragen_wiederholen_ja.TabStop = True
        Me.rb_Fragen_wiederholen_ja.Text = "ja"
        Me.rb_Fragen_wiederholen_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Fragen_wiederholen_ja.UseVisualStyleBackColor = True
        '
        'bn_Abbruch_Einst
        '
        Me.bn_Abbruch_Einst.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Abbruch_Einst.Location = New System.Drawing.Point(238, 30)
        Me.bn_Abbruch_Einst.Name = "bn_Abbruch_Einst"
        Me.bn_Abbruch_Einst.Size = New System.Drawing.Size(90, 33)
        Me.bn_Abbruch_Einst.TabIndex = 16
        Me.bn_Abbruch_Einst.Text = "Abbruch"
        Me.bn_Abbruch_Einst.UseVisualStyleBackColor = False
        '
        'gb_L_schreiben
        '
        Me.gb_L_schreiben.Controls.Add(Me.rb_L_schreiben_nein)
        Me.gb_L_schreiben.Controls.Add(Me.rb_L_schreiben_ja)
        Me.gb_L_schreiben.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_L_schreiben.ForeColor = System.Drawing.Color.Black
        Me.gb_L_schreiben.Location = New System.Drawing.Point(23, 67)
        Me.gb_L_schreiben.Name = "gb_L_schreiben"
        Me.gb_L_schreiben.Size = New System.Drawing.Size(196, 100)
        Me.gb_L_schreiben.TabIndex = 14
        Me.gb_L_schreiben.TabStop = False
        Me.gb_L_schreiben.Text = "Lückenwort schreiben"
        '
        'rb_L_schreiben_nein
        '
        Me.rb_L_schreiben_nein.Checked = True
        Me.rb_L_schreiben_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_L_schreiben_nein.Location = New System.Drawing.Point(24, 64)
        Me.rb_L_schreiben_nein.Name = "rb_L_schreiben_nein"
        Me.rb_L_schreiben_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_L_schreiben_nein.TabIndex = 12
        Me.rb_L_schreiben_nein.TabStop = True
        Me.rb_L_schreiben_nein.Text = "nein"
        Me.rb_L_schreiben_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_L_schreiben_nein.UseVisualStyleBackColor = True
        '
        'rb_L_schreiben_ja
        '
        Me.rb_L_schreiben_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_L_schreiben_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_L_schreiben_ja.Name = "rb_L_schreiben_ja"
        Me.rb_L_schreiben_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_L_schreiben_ja.TabIndex = 11
        Me.rb_L_schreiben_ja.Text = "ja"
        Me.rb_L_schreiben_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_L_schreiben_ja.UseVisualStyleBackColor = True
        '
        'bn_Grundeinstellungen_OK
        '
        Me.bn_Grundeinstellungen_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Grundeinstellungen_OK.Location = New System.Drawing.Point(333, 30)
        Me.bn_Grundeinstellungen_OK.Name = "bn_Grundeinstellungen_OK"
        Me.bn_Grundeinstellungen_OK.Size = New System.Drawing.Size(90, 33)
        Me.bn_Grundeinstellungen_OK.TabIndex = 15
        Me.bn_Grundeinstellungen_OK.Text = "OK"
        Me.bn_Grundeinstellungen_OK.UseVisualStyleBackColor = False
        '
        'gb_Brettspiel
        '
        Me.gb_Brettspiel.Controls.Add(Me.rb_Brettspiel_nein)
        Me.gb_Brettspiel.Controls.Add(Me.rb_Brettspiel_ja)
        Me.gb_Brettspiel.Enabled = False
        Me.gb_Brettspiel.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Brettspiel.ForeColor = System.Drawing.Color.Black
        Me.gb_Brettspiel.Location = New System.Drawing.Point(225, 284)
        Me.gb_Brettspiel.Name = "gb_Brettspiel"
        Me.gb_Brettspiel.Size = New System.Drawing.Size(196, 100)
        Me.gb_Brettspiel.TabIndex = 14
        Me.gb_Brettspiel.TabStop = False
        Me.gb_Brettspiel.Text = "Würfelspiel"
        '
        'rb_Brettspiel_nein
        '
        Me.rb_Brettspiel_nein.Checked = True
        Me.rb_Brettspiel_nein.Location = New System.Drawing.Point(33, 61)
        Me.rb_Brettspiel_nein.Name = "rb_Brettspiel_nein"
        Me.rb_Brettspiel_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Brettspiel_nein.TabIndex = 12
        Me.rb_Brettspiel_nein.TabStop = True
        Me.rb_Brettspiel_nein.Text = "nein"
        Me.rb_Brettspiel_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Brettspiel_nein.UseVisualStyleBackColor = True
        '
        'rb_Brettspiel_ja
        '
        Me.rb_Brettspiel_ja.Location = New System.Drawing.Point(33, 31)
        Me.rb_Brettspiel_ja.Name = "rb_Brettspiel_ja"
        Me.rb_Brettspiel_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Brettspiel_ja.TabIndex = 11
        Me.rb_Brettspiel_ja.Text = "ja"
        Me.rb_Brettspiel_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Brettspiel_ja.UseVisualStyleBackColor = True
        '
        'gb_Sprache
        '
        Me.gb_Sprache.Controls.Add(Me.rb_Sprache_nein)
        Me.gb_Sprache.Controls.Add(Me.rb_Sprache_ja)
        Me.gb_Sprache.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Sprache.ForeColor = System.Drawing.Color.Black
        Me.gb_Sprache.Location = New System.Drawing.Point(23, 284)
        Me.gb_Sprache.Name = "gb_Sprache"
        Me.gb_Sprache.Size = New System.Drawing.Size(196, 100)
        Me.gb_Sprache.TabIndex = 13
        Me.gb_Sprache.TabStop = False
        Me.gb_Sprache.Text = "Sprache"
        '
        'rb_Sprache_nein
        '
        Me.rb_Sprache_nein.Checked = True
        Me.rb_Sprache_nein.Location = New System.Drawing.Point(24, 61)
        Me.rb_Sprache_nein.Name = "rb_Sprache_nein"
        Me.rb_Sprache_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Sprache_nein.TabIndex = 12
        Me.rb_Sprache_nein.TabStop = True
        Me.rb_Sprache_nein.Text = "nein"
        Me.rb_Sprache_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Sprache_nein.UseVisualStyleBackColor = True
        '
        'rb_Sprache_ja
        '
        Me.rb_Sprache_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_Sprache_ja.Name = "rb_Sprache_ja"
        Me.rb_Sprache_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Sprache_ja.TabIndex = 11
        Me.rb_Sprache_ja.Text = "ja"
        Me.rb_Sprache_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Sprache_ja.UseVisualStyleBackColor = True
        '
        'gb_Loesungsversuche
        '
        Me.gb_Loesungsversuche.Controls.Add(Me.rb_3_Versuche)
        Me.gb_Loesungsversuche.Controls.Add(Me.rb_1_Versuch)
        Me.gb_Loesungsversuche.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Loesungsversuche.ForeColor = System.Drawing.Color.Black
        Me.gb_Loesungsversuche.Location = New System.Drawing.Point(225, 176)
        Me.gb_Loesungsversuche.Name = "gb_Loesungsversuche"
        Me.gb_Loesungsversuche.Size = New System.Drawing.Size(196, 100)
        Me.gb_Loesungsversuche.TabIndex = 12
        Me.gb_Loesungsversuche.TabStop = False
        Me.gb_Loesungsversuche.Text = "Lösungsversuche"
        '
        'rb_3_Versuche
        '
        Me.rb_3_Versuche.Checked = True
        Me.rb_3_Versuche.Location = New System.Drawing.Point(33, 61)
        Me.rb_3_Versuche.Name = "rb_3_Versuche"
        Me.rb_3_Versuche.Size = New System.Drawing.Size(150, 27)
        Me.rb_3_Versuche.TabIndex = 12
        Me.rb_3_Versuche.TabStop = True
        Me.rb_3_Versuche.Text = "drei Versuche"
        Me.rb_3_Versuche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_3_Versuche.UseVisualStyleBackColor = True
        '
        'rb_1_Versuch
        '
        Me.rb_1_Versuch.Location = New System.Drawing.Point(33, 31)
        Me.rb_1_Versuch.Name = "rb_1_Versuch"
        Me.rb_1_Versuch.Size = New System.Drawing.Size(150, 27)
        Me.rb_1_Versuch.TabIndex = 11
        Me.rb_1_Versuch.Text = "ein Versuch"
        Me.rb_1_Versuch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_1_Versuch.UseVisualStyleBackColor = True
        '
        'gb_Aufgabenreihenfolge
        '
        Me.gb_Aufgabenreihenfolge.Controls.Add(Me.rb_zufall_nein)
        Me.gb_Aufgabenreihenfolge.Controls.Add(Me.rb_zufall_ja)
        Me.gb_Aufgabenreihenfolge.Enabled = False
        Me.gb_Aufgabenreihenfolge.Font = New System.Drawing.Font("Comic Sans MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Aufgabenreihenfolge.ForeColor = System.Drawing.Color.Black
        Me.gb_Aufgabenreihenfolge.Location = New System.Drawing.Point(23, 176)
        Me.gb_Aufgabenreihenfolge.Name = "gb_Aufgabenreihenfolge"
        Me.gb_Aufgabenreihenfolge.Size = New System.Drawing.Size(196, 100)
        Me.gb_Aufgabenreihenfolge.TabIndex = 11
        Me.gb_Aufgabenreihenfolge.TabStop = False
        Me.gb_Aufgabenreihenfolge.Text = "Aufgabenreihenfolge"
        '
        'rb_zufall_nein
        '
        Me.rb_zufall_nein.Checked = True
        Me.rb_zufall_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_zufall_nein.Location = New System.Drawing.Point(24, 61)
        Me.rb_zufall_nein.Name = "rb_zufall_nein"
        Me.rb_zufall_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_zufall_nein.TabIndex = 12
        Me.rb_zufall_nein.TabStop = True
        Me.rb_zufall_nein.Text = "nacheinander"
        Me.rb_zufall_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_zufall_nein.UseVisualStyleBackColor = True
        '
        'rb_zufall_ja
        '
        Me.rb_zufall_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_zufall_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_zufall_ja.Name = "rb_zufall_ja"
        Me.rb_zufall_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_zufall_ja.TabIndex = 11
        Me.rb_zufall_ja.Text = "zufällig"
        Me.rb_zufall_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_zufall_ja.UseVisualStyleBackColor = True
        '
        'lb_Aufgabenzahl
        '
        Me.lb_Aufgabenzahl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Aufgabenzahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Aufgabenzahl.Enabled = False
        Me.lb_Aufgabenzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufgabenzahl.Location = New System.Drawing.Point(23, 30)
        Me.lb_Aufgabenzahl.Name = "lb_Aufgabenzahl"
        Me.lb_Aufgabenzahl.Size = New System.Drawing.Size(209, 31)
        Me.lb_Aufgabenzahl.TabIndex = 0
        Me.lb_Aufgabenzahl.Text = "Anzahl der Fragen"
        Me.lb_Aufgabenzahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Spieler_3
        '
        Me.pb_Spieler_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_3.Location = New System.Drawing.Point(13, 192)
        Me.pb_Spieler_3.Name = "pb_Spieler_3"
        Me.pb_Spieler_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_3.TabIndex = 154
        Me.pb_Spieler_3.TabStop = False
        Me.pb_Spieler_3.Visible = False
        '
        'pb_Spieler_2
        '
        Me.pb_Spieler_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_2.Location = New System.Drawing.Point(13, 127)
        Me.pb_Spieler_2.Name = "pb_Spieler_2"
        Me.pb_Spieler_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_2.TabIndex = 153
        Me.pb_Spieler_2.TabStop = False
        Me.pb_Spieler_2.Visible = False
        '
        'pb_Spieler_1
        '
        Me.pb_Spieler_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_1.Location = New System.Drawing.Point(13, 62)
        Me.pb_Spieler_1.Name = "pb_Spieler_1"
        Me.pb_Spieler_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_1.TabIndex = 151
        Me.pb_Spieler_1.TabStop = False
        Me.pb_Spieler_1.Visible = False
        '
        'lb_Wer_spielt
        '
        Me.lb_Wer_spielt.AutoSize = True
        Me.lb_Wer_spielt.BackColor = System.Drawing.Color.Transparent
        Me.lb_Wer_spielt.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Wer_spielt.ForeColor = System.Drawing.Color.White
        Me.lb_Wer_spielt.Location = New System.Drawing.Point(13, 32)
        Me.lb_Wer_spielt.Name = "lb_Wer_spielt"
        Me.lb_Wer_spielt.Size = New System.Drawing.Size(78, 19)
        Me.lb_Wer_spielt.TabIndex = 152
        Me.lb_Wer_spielt.Text = "Es spielen:"
        Me.lb_Wer_spielt.Visible = False
        '
        'lb_Spieler_3
        '
        Me.lb_Spieler_3.AutoSize = True
        Me.lb_Spieler_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_Spieler_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_3.ForeColor = System.Drawing.Color.White
        Me.lb_Spieler_3.Location = New System.Drawing.Point(78, 212)
        Me.lb_Spieler_3.Name = "lb_Spieler_3"
        Me.lb_Spieler_3.Size = New System.Drawing.Size(78, 19)
        Me.lb_Spieler_3.TabIndex = 157
        Me.lb_Spieler_3.Text = "Es spielen:"
        Me.lb_Spieler_3.Visible = False
        '
        'lb_Spieler_2
        '
        Me.lb_Spieler_2.AutoSize = True
        Me.lb_Spieler_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_Spieler_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_2.ForeColor = System.Drawing.Color.White
        Me.lb_Spieler_2.Location = New System.Drawing.Point(78, 147)
        Me.lb_Spieler_2.Name = "lb_Spieler_2"
        Me.lb_Spieler_2.Size = New System.Drawing.Size(78, 19)
        Me.lb_Spieler_2.TabIndex = 156
        Me.lb_Spieler_2.Text = "Es spielen:"
        Me.lb_Spieler_2.Visible = False
        '
        'lb_Spieler_1
        '
        Me.lb_Spieler_1.AutoSize = True
        Me.lb_Spieler_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_Spieler_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_1.ForeColor = System.Drawing.Color.White
        Me.lb_Spieler_1.Location = New System.Drawing.Point(78, 82)
        Me.lb_Spieler_1.Name = "lb_Spieler_1"
        Me.lb_Spieler_1.Size = New System.Drawing.Size(78, 19)
        Me.lb_Spieler_1.TabIndex = 155
        Me.lb_Spieler_1.Text = "Es spielen:"
        Me.lb_Spieler_1.Visible = False
        '
        'lb_Lueckenwort
        '
        Me.lb_Lueckenwort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Lueckenwort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Lueckenwort.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Lueckenwort.ForeColor = System.Drawing.Color.Black
        Me.lb_Lueckenwort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Lueckenwort.Location = New System.Drawing.Point(100, 522)
        Me.lb_Lueckenwort.Name = "lb_Lueckenwort"
        Me.lb_Lueckenwort.Size = New System.Drawing.Size(104, 45)
        Me.lb_Lueckenwort.TabIndex = 158
        Me.lb_Lueckenwort.Text = "Lückenwort" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auswählen"
        Me.lb_Lueckenwort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Rechtschreiben
        '
        Me.lb_Rechtschreiben.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Rechtschreiben.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Rechtschreiben.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Rechtschreiben.ForeColor = System.Drawing.Color.Black
        Me.lb_Rechtschreiben.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Rechtschreiben.Location = New System.Drawing.Point(528, 522)
        Me.lb_Rechtschreiben.Name = "lb_Rechtschreiben"
        Me.lb_Rechtschreiben.Size = New System.Drawing.Size(117, 45)
        Me.lb_Rechtschreiben.TabIndex = 159
        Me.lb_Rechtschreiben.Text = "Rechtschreib-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prüfung: nein"
        Me.lb_Rechtschreiben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb_Spieler_Bild
        '
        Me.gb_Spieler_Bild.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_direkt)
        Me.gb_Spieler_Bild.Controls.Add(Me.Button1)
        Me.gb_Spieler_Bild.Controls.Add(Me.bn_Spielerzahl_Bild)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_Mitspieler)
        Me.gb_Spieler_Bild.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Spieler_Bild.Location = New System.Drawing.Point(0, 30)
        Me.gb_Spieler_Bild.Name = "gb_Spieler_Bild"
        Me.gb_Spieler_Bild.Size = New System.Drawing.Size(530, 426)
        Me.gb_Spieler_Bild.TabIndex = 185
        Me.gb_Spieler_Bild.TabStop = False
        Me.gb_Spieler_Bild.Text = "Auswahl der Mitspieler"
        Me.gb_Spieler_Bild.Visible = False
        '
        'pb_direkt
        '
        Me.pb_direkt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_direkt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pb_direkt.Image = CType(resources.GetObject("pb_direkt.Image"), System.Drawing.Image)
        Me.pb_direkt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_direkt.Location = New System.Drawing.Point(13, 357)
        Me.pb_direkt.Name = "pb_direkt"
        Me.pb_direkt.Size = New System.Drawing.Size(511, 55)
        Me.pb_direkt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_direkt.TabIndex = 71
        Me.pb_direkt.TabStop = False
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(430, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 34)
        Me.Button1.TabIndex = 70
        Me.Button1.Text = "Abbruch"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bn_Spielerzahl_Bild
        '
        Me.bn_Spielerzahl_Bild.AutoSize = True
        Me.bn_Spielerzahl_Bild.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Spielerzahl_Bild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Spielerzahl_Bild.Location = New System.Drawing.Point(430, 27)
        Me.bn_Spielerzahl_Bild.Name = "bn_Spielerzahl_Bild"
        Me.bn_Spielerzahl_Bild.Size = New System.Drawing.Size(87, 34)
        Me.bn_Spielerzahl_Bild.TabIndex = 2
        Me.bn_Spielerzahl_Bild.Text = "OK"
        Me.bn_Spielerzahl_Bild.UseVisualStyleBackColor = True
        '
        'lb_w_6
        '
        Me.lb_w_6.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_6.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_6.ForeColor = System.Drawing.Color.Black
        Me.lb_w_6.Location = New System.Drawing.Point(75, 233)
        Me.lb_w_6.Name = "lb_w_6"
        Me.lb_w_6.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_6.TabIndex = 67
        Me.lb_w_6.Text = "Chefin"
        Me.lb_w_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_5
        '
        Me.lb_w_5.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_5.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_5.ForeColor = System.Drawing.Color.Black
        Me.lb_w_5.Location = New System.Drawing.Point(76, 296)
        Me.lb_w_5.Name = "lb_w_5"
        Me.lb_w_5.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_5.TabIndex = 66
        Me.lb_w_5.Text = "Willy Weißbart"
        Me.lb_w_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_4
        '
        Me.lb_w_4.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_4.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_4.ForeColor = System.Drawing.Color.Black
        Me.lb_w_4.Location = New System.Drawing.Point(246, 294)
        Me.lb_w_4.Name = "lb_w_4"
        Me.lb_w_4.Size = New System.Drawing.Size(87, 54)
        Me.lb_w_4.TabIndex = 65
        Me.lb_w_4.Text = "Lara"
        Me.lb_w_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_3
        '
        Me.lb_w_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_3.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_3.ForeColor = System.Drawing.Color.Black
        Me.lb_w_3.Location = New System.Drawing.Point(411, 233)
        Me.lb_w_3.Name = "lb_w_3"
        Me.lb_w_3.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_3.TabIndex = 64
        Me.lb_w_3.Text = "Gripsy"
        Me.lb_w_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_2
        '
        Me.lb_w_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_2.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_2.ForeColor = System.Drawing.Color.Black
        Me.lb_w_2.Location = New System.Drawing.Point(411, 296)
        Me.lb_w_2.Name = "lb_w_2"
        Me.lb_w_2.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_2.TabIndex = 63
        Me.lb_w_2.Text = "Boss"
        Me.lb_w_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_1
        '
        Me.lb_w_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_1.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_1.ForeColor = System.Drawing.Color.Black
        Me.lb_w_1.Location = New System.Drawing.Point(246, 235)
        Me.lb_w_1.Name = "lb_w_1"
        Me.lb_w_1.Size = New System.Drawing.Size(87, 52)
        Me.lb_w_1.TabIndex = 62
        Me.lb_w_1.Text = "Dr. Schlau"
        Me.lb_w_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_6
        '
        Me.lb_m_6.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_6.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_6.ForeColor = System.Drawing.Color.Black
        Me.lb_m_6.Location = New System.Drawing.Point(411, 172)
        Me.lb_m_6.Name = "lb_m_6"
        Me.lb_m_6.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_6.TabIndex = 61
        Me.lb_m_6.Text = "Harry Hirn"
        Me.lb_m_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_5
        '
        Me.lb_m_5.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_5.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_5.ForeColor = System.Drawing.Color.Black
        Me.lb_m_5.Location = New System.Drawing.Point(246, 175)
        Me.lb_m_5.Name = "lb_m_5"
        Me.lb_m_5.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_5.TabIndex = 60
        Me.lb_m_5.Text = "Susi Schlaukopf"
        Me.lb_m_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_4
        '
        Me.lb_m_4.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_4.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_4.ForeColor = System.Drawing.Color.Black
        Me.lb_m_4.Location = New System.Drawing.Point(75, 174)
        Me.lb_m_4.Name = "lb_m_4"
        Me.lb_m_4.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_4.TabIndex = 59
        Me.lb_m_4.Text = "Einstein"
        Me.lb_m_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_3
        '
        Me.lb_m_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_3.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_3.ForeColor = System.Drawing.Color.Black
        Me.lb_m_3.Location = New System.Drawing.Point(411, 113)
        Me.lb_m_3.Name = "lb_m_3"
        Me.lb_m_3.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_3.TabIndex = 58
        Me.lb_m_3.Text = "Mary Meister"
        Me.lb_m_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_2
        '
        Me.lb_m_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_2.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_2.ForeColor = System.Drawing.Color.Black
        Me.lb_m_2.Location = New System.Drawing.Point(243, 115)
        Me.lb_m_2.Name = "lb_m_2"
        Me.lb_m_2.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_2.TabIndex = 57
        Me.lb_m_2.Text = "Mr. Big"
        Me.lb_m_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_1
        '
        Me.lb_m_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_1.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_1.ForeColor = System.Drawing.Color.Black
        Me.lb_m_1.Location = New System.Drawing.Point(76, 116)
        Me.lb_m_1.Name = "lb_m_1"
        Me.lb_m_1.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_1.TabIndex = 56
        Me.lb_m_1.Text = "Schlaumaus"
        Me.lb_m_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb_w_6
        '
        Me.pb_w_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_6.Image = CType(resources.GetObject("pb_w_6.Image"), System.Drawing.Image)
        Me.pb_w_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_6.Location = New System.Drawing.Point(15, 233)
        Me.pb_w_6.Name = "pb_w_6"
        Me.pb_w_6.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_6.TabIndex = 55
        Me.pb_w_6.TabStop = False
        '
        'pb_w_5
        '
        Me.pb_w_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_5.Image = CType(resources.GetObject("pb_w_5.Image"), System.Drawing.Image)
        Me.pb_w_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_5.Location = New System.Drawing.Point(15, 294)
        Me.pb_w_5.Name = "pb_w_5"
        Me.pb_w_5.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_5.TabIndex = 54
        Me.pb_w_5.TabStop = False
        '
        'pb_w_4
        '
        Me.pb_w_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_4.Image = CType(resources.GetObject("pb_w_4.Image"), System.Drawing.Image)
        Me.pb_w_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_4.Location = New System.Drawing.Point(182, 293)
        Me.pb_w_4.Name = "pb_w_4"
        Me.pb_w_4.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_4.TabIndex = 53
        Me.pb_w_4.TabStop = False
        '
        'pb_w_3
        '
        Me.pb_w_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_3.Image = CType(resources.GetObject("pb_w_3.Image"), System.Drawing.Image)
        Me.pb_w_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_3.Location = New System.Drawing.Point(349, 233)
        Me.pb_w_3.Name = "pb_w_3"
        Me.pb_w_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_3.TabIndex = 52
        Me.pb_w_3.TabStop = False
        '
        'pb_w_2
        '
        Me.pb_w_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_2.Image = CType(resources.GetObject("pb_w_2.Image"), System.Drawing.Image)
        Me.pb_w_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_2.Location = New System.Drawing.Point(349, 294)
        Me.pb_w_2.Name = "pb_w_2"
        Me.pb_w_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_2.TabIndex = 51
        Me.pb_w_2.TabStop = False
        '
        'pb_m_6
        '
        Me.pb_m_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_6.Image = CType(resources.GetObject("pb_m_6.Image"), System.Drawing.Image)
        Me.pb_m_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_6.Location = New System.Drawing.Point(349, 172)
        Me.pb_m_6.Name = "pb_m_6"
        Me.pb_m_6.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_6.TabIndex = 50
        Me.pb_m_6.TabStop = False
        '
        'pb_m_5
        '
        Me.pb_m_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_5.Image = CType(resources.GetObject("pb_m_5.Image"), System.Drawing.Image)
        Me.pb_m_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_5.InitialImage = CType(resources.GetObject("pb_m_5.InitialImage"), System.Drawing.Image)
        Me.pb_m_5.Location = New System.Drawing.Point(182, 173)
        Me.pb_m_5.Name = "pb_m_5"
        Me.pb_m_5.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_5.TabIndex = 49
        Me.pb_m_5.TabStop = False
        '
        'pb_m_4
        '
        Me.pb_m_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_4.Image = CType(resources.GetObject("pb_m_4.Image"), System.Drawing.Image)
        Me.pb_m_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_4.Location = New System.Drawing.Point(15, 173)
        Me.pb_m_4.Name = "pb_m_4"
        Me.pb_m_4.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_4.TabIndex = 48
        Me.pb_m_4.TabStop = False
        '
        'pb_m_3
        '
        Me.pb_m_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_3.Image = CType(resources.GetObject("pb_m_3.Image"), System.Drawing.Image)
        Me.pb_m_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_3.Location = New System.Drawing.Point(349, 112)
        Me.pb_m_3.Name = "pb_m_3"
        Me.pb_m_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_3.TabIndex = 47
        Me.pb_m_3.TabStop = False
        '
        'pb_m_2
        '
        Me.pb_m_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_2.Image = CType(resources.GetObject("pb_m_2.Image"), System.Drawing.Image)
        Me.pb_m_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_2.Location = New System.Drawing.Point(182, 112)
        Me.pb_m_2.Name = "pb_m_2"
        Me.pb_m_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_2.TabIndex = 46
        Me.pb_m_2.TabStop = False
        '
        'pb_w_1
        '
        Me.pb_w_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_1.Image = CType(resources.GetObject("pb_w_1.Image"), System.Drawing.Image)
        Me.pb_w_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_1.Location = New System.Drawing.Point(182, 233)
        Me.pb_w_1.Name = "pb_w_1"
        Me.pb_w_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_1.TabIndex = 45
        Me.pb_w_1.TabStop = False
        '
        'pb_m_1
        '
        Me.pb_m_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_1.Image = CType(resources.GetObject("pb_m_1.Image"), System.Drawing.Image)
        Me.pb_m_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_1.Location = New System.Drawing.Point(15, 113)
        Me.pb_m_1.Name = "pb_m_1"
        Me.pb_m_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_1.TabIndex = 44
        Me.pb_m_1.TabStop = False
        '
        'lb_Mitspieler
        '
        Me.lb_Mitspieler.BackColor = System.Drawing.Color.White
        Me.lb_Mitspieler.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Mitspieler.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Mitspieler.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Mitspieler.Location = New System.Drawing.Point(15, 27)
        Me.lb_Mitspieler.Name = "lb_Mitspieler"
        Me.lb_Mitspieler.Size = New System.Drawing.Size(404, 75)
        Me.lb_Mitspieler.TabIndex = 0
        Me.lb_Mitspieler.Text = "Eine bis maximal 3 Spielfiguren können gewählt werden. Du  kannst aber auch  dein" & _
    "en  eigenen  Namen eingeben. Nach der Wahl auf OK klicken!"
        Me.lb_Mitspieler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_Start
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.gb_Anzahl_Aufgaben)
        Me.Controls.Add(Me.gb_Grundeinstellungen)
        Me.Controls.Add(Me.gb_Spieler_Bild)
        Me.Controls.Add(Me.bn_Lizenz)
        Me.Controls.Add(Me.lb_Rechtschreiben)
        Me.Controls.Add(Me.lb_Wuerfelspiel)
        Me.Controls.Add(Me.lb_AZahl)
        Me.Controls.Add(Me.gb_Passwort)
        Me.Controls.Add(Me.gb_Dateien)
        Me.Controls.Add(Me.lb_Info1)
        Me.Controls.Add(Me.gb_Zeit)
        Me.Controls.Add(Me.gb_Spieler)
        Me.Controls.Add(Me.gb_Level)
        Me.Controls.Add(Me.lb_Info2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lb_Reihenfolge)
        Me.Controls.Add(Me.lb_Anzeige)
        Me.Controls.Add(Me.gb_LSG)
        Me.Controls.Add(Me.lb_Musik)
        Me.Controls.Add(Me.lb_LoesungsV)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pb_Spieler_3)
        Me.Controls.Add(Me.pb_Spieler_2)
        Me.Controls.Add(Me.pb_Spieler_1)
        Me.Controls.Add(Me.lb_Wer_spielt)
        Me.Controls.Add(Me.lb_Spieler_3)
        Me.Controls.Add(Me.lb_Spieler_2)
        Me.Controls.Add(Me.lb_Spieler_1)
        Me.Controls.Add(Me.lb_Lueckenwort)
        Me.Controls.Add(Me.gb_Programm_ID)
        Me.Controls.Add(Me.lb_Datei)
        Me.Controls.Add(Me.pb_Start)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form_Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Das Spiel des Wissens (Kein Fragenkatalog)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gb_Zeit.ResumeLayout(False)
        Me.gb_Zeit.PerformLayout()
        CType(Me.nd_Zeitwahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nd_Anfang_Aufgaben, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Anzahl_Aufgaben.ResumeLayout(False)
        Me.gb_Anzahl_Aufgaben.PerformLayout()
        CType(Me.nd_Ende_Aufgaben, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_LSG.ResumeLayout(False)
        Me.gb_Level.ResumeLayout(False)
        CType(Me.nd_Level, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Dateien.ResumeLayout(False)
        Me.gb_Spieler.ResumeLayout(False)
        Me.gb_Spieler.PerformLayout()
        CType(Me.pb_w, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nd_Zaehler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Passwort.ResumeLayout(False)
        Me.gb_Passwort.PerformLayout()
        CType(Me.pb_Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Programm_ID.ResumeLayout(False)
        Me.gb_Programm_ID.PerformLayout()
        Me.gb_Grundeinstellungen.ResumeLayout(False)
        Me.gb_Hintergrund.ResumeLayout(False)
        Me.gb_Rechtschreibpruefung.ResumeLayout(False)
        Me.gb_Fragen_wiederholen.ResumeLayout(False)
        Me.gb_L_schreiben.ResumeLayout(False)
        Me.gb_Brettspiel.ResumeLayout(False)
        Me.gb_Sprache.ResumeLayout(False)
        Me.gb_Loesungsversuche.ResumeLayout(False)
        Me.gb_Aufgabenreihenfolge.ResumeLayout(False)
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Spieler_Bild.ResumeLayout(False)
        Me.gb_Spieler_Bild.PerformLayout()
        CType(Me.pb_direkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
