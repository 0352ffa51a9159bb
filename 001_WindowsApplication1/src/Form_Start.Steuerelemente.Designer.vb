Partial Class Form_Start
    Inherits System.Windows.Forms.Form

#Region "Designer Components"
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ÜbungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kleines1x1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kleines1x1DivisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Großes1x1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Großes1x1DivisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusikuntermalungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeitgrenzeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LösungsversucheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UebungenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpielerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lb_Anzahl_Aufgaben As System.Windows.Forms.Label
    Friend WithEvents bn_Anzahl_Aufgaben As System.Windows.Forms.Button
    Friend WithEvents nd_Anfang_Aufgaben As System.Windows.Forms.NumericUpDown
    Friend WithEvents lb_Anzahl_Aufgaben_1 As System.Windows.Forms.Label
    Friend WithEvents lb_Zeitwahl As System.Windows.Forms.Label
    Friend WithEvents nd_Zeitwahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents bn_Zeitwahl As System.Windows.Forms.Button
    Friend WithEvents gb_Anzahl_Aufgaben As System.Windows.Forms.GroupBox
    Friend WithEvents gb_Zeit As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Wuerfelspiel As System.Windows.Forms.Label
    Friend WithEvents lb_AZahl As System.Windows.Forms.Label
    Friend WithEvents lb_LoesungsV As System.Windows.Forms.Label
    Friend WithEvents lb_Musik As System.Windows.Forms.Label
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜberDasLernspielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeitereProdukteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Info1 As System.Windows.Forms.Label
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Info2 As System.Windows.Forms.Label
    Friend WithEvents AufgabenDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Datei As System.Windows.Forms.Label
    Friend WithEvents Timer_Startbild As System.Windows.Forms.Timer
    Friend WithEvents gb_LSG As System.Windows.Forms.GroupBox
    Friend WithEvents bn_keine_LSG As System.Windows.Forms.Button
    Friend WithEvents bn_LSG_drucken As System.Windows.Forms.Button
    Friend WithEvents LevelEinstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_Level As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Level As System.Windows.Forms.Button
    Friend WithEvents LernspielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lernspiel_startenMenueItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FragenkatalogÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Anzeige As System.Windows.Forms.Label
    Friend WithEvents lb_Reihenfolge As System.Windows.Forms.Label
    Friend WithEvents LB_Vorhandene_Dateien As System.Windows.Forms.ListBox
    Friend WithEvents gb_Dateien As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Dateien As System.Windows.Forms.Label
    Friend WithEvents bn_FK_Abbruch As System.Windows.Forms.Button
    Friend WithEvents bn_FK_Wahl As System.Windows.Forms.Button
    Friend WithEvents nd_Ende_Aufgaben As System.Windows.Forms.NumericUpDown
#End Region

End Class
