<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso stops before components.Dispose when the container was never created and is
        ' still Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call sits outside the If, so the base form releases its window handle and other
        ' resources whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bn_Ordner As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents gb_Spieler As System.Windows.Forms.GroupBox
    Friend WithEvents pb_w As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m As System.Windows.Forms.PictureBox
    Friend WithEvents lb_mw As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nd_Zaehler As System.Windows.Forms.NumericUpDown
    Friend WithEvents bn_Spielerzahl As System.Windows.Forms.Button
    Friend WithEvents bn_Spieler_ein As System.Windows.Forms.Button
    Friend WithEvents lb_Spielerzahl As System.Windows.Forms.Label
    Friend WithEvents lb_Professor As System.Windows.Forms.Label
    Friend WithEvents tb_SNamen As System.Windows.Forms.TextBox
    Friend WithEvents FragenkatalogErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_Passwort As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Passwort As System.Windows.Forms.Button
    Friend WithEvents bn_Abbruch As System.Windows.Forms.Button
    Friend WithEvents tb_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents bn_durchsuchen As System.Windows.Forms.Button
    Friend WithEvents lb_Level As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nd_Level As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer_Start As System.Windows.Forms.Timer
    Friend WithEvents pb_Start As System.Windows.Forms.PictureBox
    Friend WithEvents gb_Programm_ID As System.Windows.Forms.GroupBox
    Friend WithEvents tb_ID_1 As System.Windows.Forms.TextBox
    Friend WithEvents bn_ID As System.Windows.Forms.Button
    Friend WithEvents lb_ID_1 As System.Windows.Forms.Label
    Friend WithEvents tb_ID_4 As System.Windows.Forms.TextBox
    Friend WithEvents tb_ID_3 As System.Windows.Forms.TextBox
    Friend WithEvents lb_ID_3 As System.Windows.Forms.Label
    Friend WithEvents tb_ID_2 As System.Windows.Forms.TextBox
    Friend WithEvents lb_ID_2 As System.Windows.Forms.Label
    Friend WithEvents bn_ID_Abbruch As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bn_Lizenz As System.Windows.Forms.Button
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_Grundeinstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents gb_Rechtschreibpruefung As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Rechtschreibpruefung_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Rechtschreibpruefung_ja As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Fragen_wiederholen As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Fragen_wiederholen_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Fragen_wiederholen_ja As System.Windows.Forms.RadioButton
    Friend WithEvents bn_Abbruch_Einst As System.Windows.Forms.Button
    Friend WithEvents gb_L_schreiben As System.Windows.Forms.GroupBox
    Friend WithEvents rb_L_schreiben_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_L_schreiben_ja As System.Windows.Forms.RadioButton
    Friend WithEvents bn_Grundeinstellungen_OK As System.Windows.Forms.Button
    Friend WithEvents gb_Brettspiel As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Brettspiel_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Brettspiel_ja As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Sprache As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Sprache_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Sprache_ja As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Loesungsversuche As System.Windows.Forms.GroupBox
    Friend WithEvents rb_3_Versuche As System.Windows.Forms.RadioButton
    Friend WithEvents rb_1_Versuch As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Aufgabenreihenfolge As System.Windows.Forms.GroupBox
    Friend WithEvents rb_zufall_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_zufall_ja As System.Windows.Forms.RadioButton
    Friend WithEvents lb_Aufgabenzahl As System.Windows.Forms.Label
    Friend WithEvents GrundeinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_Hintergrund As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Hintergrund_dunkel As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Hintergrund_hell As System.Windows.Forms.RadioButton
    Friend WithEvents pb_Spieler_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Spieler_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Spieler_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Wer_spielt As System.Windows.Forms.Label
    Friend WithEvents lb_Spieler_3 As System.Windows.Forms.Label
    Friend WithEvents lb_Spieler_2 As System.Windows.Forms.Label
    Friend WithEvents lb_Spieler_1 As System.Windows.Forms.Label
    Friend WithEvents lb_Lueckenwort As System.Windows.Forms.Label
    Friend WithEvents lb_Rechtschreiben As System.Windows.Forms.Label
    Friend WithEvents gb_Spieler_Bild As System.Windows.Forms.GroupBox
    Friend WithEvents pb_direkt As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents bn_Spielerzahl_Bild As System.Windows.Forms.Button
    Friend WithEvents lb_w_6 As System.Windows.Forms.Label
    Friend WithEvents lb_w_5 As System.Windows.Forms.Label
    Friend WithEvents lb_w_4 As System.Windows.Forms.Label
    Friend WithEvents lb_w_3 As System.Windows.Forms.Label
    Friend WithEvents lb_w_2 As System.Windows.Forms.Label
    Friend WithEvents lb_w_1 As System.Windows.Forms.Label
    Friend WithEvents lb_m_6 As System.Windows.Forms.Label
    Friend WithEvents lb_m_5 As System.Windows.Forms.Label
    Friend WithEvents lb_m_4 As System.Windows.Forms.Label
    Friend WithEvents lb_m_3 As System.Windows.Forms.Label
    Friend WithEvents lb_m_2 As System.Windows.Forms.Label
    Friend WithEvents lb_m_1 As System.Windows.Forms.Label
    Friend WithEvents pb_w_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Mitspieler As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers such as this run before the constructor body, so the generator exists
    ''' before InitializeComponent is called. The seed is the millisecond part of the current time,
    ''' a value from 0 to 999.
    ''' </summary>
    Private RND As New Random(DateAndTime.Now.Millisecond) 'Zufallszahl

    ' Benutzerdefinierte Objektvariablen 
    Friend Zufallszahlen(50) As Short           ' zur Erstellung der Zufallazahlenreihe zur Fragenwahl
    Friend Katalogname As String
    Friend Fachgebiet As String
    Friend Zaehler As Short
    Friend S_Zaehler As Short
    ''' <summary>
    ''' The player count is held here as text and in AZ_Spieler as Integer. Moving the value from
    ''' one to the other needs a conversion.
    ''' </summary>
    Friend Spielerzahl As String
    Friend AZ_Spieler As Integer                ' Anzahl der Spieler
    ''' <summary>
    ''' Upper bounds are inclusive, so this is 4 rows (0 to 3) by 2 columns (0 to 1). A player index
    ''' above 3 throws IndexOutOfRangeException.
    ''' </summary>
    Friend Spielerliste(3, 1) As String         ' Spielerliste mit Punktzahl
    Friend Anzahl_Aufgaben As Short             ' Anzahl der Aufgaben, die jeder Spieler bekommen soll - laut Voreinstellung
    ' in "Grudeinstellungen" 5 Aufgaben je Spieler
    Friend Zeitgrenze As Boolean
    ''' <summary>
    ''' Short holds at most 32767, which is the upper limit for any time value stored here.
    ''' </summary>
    Friend Zeit As Short
    ''' <summary>
    ''' Double, so per-minute rates can keep a fractional part. For example, 7 tasks in 2 minutes
    ''' gives 3.5.
    ''' </summary>
    Friend moegl_Aufgaben_Minute As Double
    ''' <summary>
    ''' Aufgaben_wiederholen and Fragen_wiederholen are separate fields, and each keeps its own
    ''' value.
    ''' </summary>
    Friend Aufgaben_wiederholen As Boolean
    Friend Musik As Boolean
    ''' <summary>
    ''' Four slots, 0 to 3, for at most three players. geloest and bearbeitet have the same size, so
    ''' a player index that is valid in one is valid in the other.
    ''' </summary>
    Friend geloest(3) As Short                  ' Anzahl der gelösten Aufgabenje Spieler (Multiple-choice)
    Friend bearbeitet(3) As Short               ' Anzahl der bisher bearbeiteten Aufgaben je Spieler (Multiple-choice)
    ''' <summary>
    ''' 11 rows (0 to 10) by 2 columns. The play lengths are stored as String and have to be
    ''' converted before any timing arithmetic.
    ''' </summary>
    Friend Sound_und_Laenge(10, 1) As String    'Bildzuordnung der Sounddateien und deren Spiellänge auf der cd
    Friend Soundzeiten As String
    Friend Loesung_drucken As Boolean
    ''' <summary>
    ''' Loesung_drucken, Ausgabe_Drucker and Korrektur start as False until they are set.
    ''' </summary>
    Friend Ausgabe_Drucker As Boolean
    ''' <summary>
    ''' Short, like Fragenzaehler and the other counters in this class. None of them can go past
    ''' 32767.
    ''' </summary>
    Friend Bildzaehler As Short
    Friend Pfad As String                       ' Ordnerpfad
    Friend Pfad_zum_Speichern As String
    ''' <summary>
    ''' 51 questions (0 to 50) by 8 text fields (0 to 7). A catalogue with more than 51 gap-text
    ''' questions does not fit.
    ''' </summary>
    Friend Frage_Antwort_LT(50, 7) As String    ' Frage, Musterantwort, mögliche Lückenworte (für Buchstabeneingabe)
    ''' <summary>
    ''' Bitmap is not a component, so no Bitmap array in this class is released by the Dispose
    ''' override above, which disposes only components.
    ''' </summary>
    Friend Zusatzbilder_LT(50) As Bitmap        ' Zusatzbildertexte
    ''' <summary>
    ''' 51 rows by 6 columns (0 to 5): the question, the model answer and the four choices named in
    ''' the comment.
    ''' </summary>
    Friend Frage_Antwort_MC(50, 5) As String    ' Frage, Musterantwort, 4 mögliche Antworten
    Friend Zusatzbilder_MC(50) As Bitmap        ' Zusatzbildertexte
    Friend Zusatzbilder_Pfad_MC(50) As String  'Speicherplatz für die Pfade zu den Zusatzbildern
    Friend Zusatzbilder_Pfad_LT(50) As String  'Speicherplatz für die Pfade zu den Zusatzbildern für Lückentexte
    ''' <summary>
    ''' The number of the correct choice is kept as text, so it must be converted before it is
    ''' compared with a numeric choice.
    ''' </summary>
    Friend Loesungsmuster(50) As String         ' die Nummer der richtigen Antwort bei "Multiple_Choice"
    Friend Loesungsmuster_LT(50) As String      'Die korrekte Antwort auf die Einsetzaufgabe
    Friend Fragenzaehler As Short
    ''' <summary>
    ''' Question numbers are stored as strings, so sorting or comparing them goes by text order:
    ''' "10" comes before "9".
    ''' </summary>
    Friend Fragenummern(50, 2) As String        'gespeicherte Fragenummern (als Zeichenfolge)
    Friend F_nummern(50, 2) As String           'gezogene Fragenummern mit den Multiple_Choice-Fragen
    Friend Nummer_letzte_Frage As Short         '  Nummer der letzten gestellten Frage (Multiple-choice)
    Friend Modus As Boolean                 ' = true bei Multiple_Choice
    ''' <summary>
    ''' The initializer runs only once per form instance, so starting a new round needs its own
    ''' reset to 0.
    ''' </summary>
    Friend Gesamtpunktzahl As Integer = 0   'zähler für Gesamtpunktezahl
    Friend Punkte(3) As Short               'Punkte übertragen
    ''' <summary>
    ''' Declared without an As clause, so the four elements are Object and start as Nothing. Sums or
    ''' comparisons with them are resolved at run time rather than checked when compiling.
    ''' </summary>
    Friend Punkte_gestellte_Fragen(3)       'zu Punkte mit übertragen(3)
    ''' <summary>
    ''' One Short per question, 0 to 50, the same size as the _MC and _LT question arrays.
    ''' </summary>
    Friend Bewertung_MC(50) As Short            'Bewertung der Anzahl druck_Versuche für Multipple_choice
    Friend Bewertung_LT(50) As Short            'Bewertung der Anzahl druck_Versuche für Einsetzaufgaben
    Friend Beantw_Fragen(3) As String
    Friend Gestellte_Fragen(3) As String
    Friend Anz_Zeilen As Short
    Friend Druckzeile As Short
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Friend Korrektur As Boolean                 ' Korrektur zum Drucken des Lösungsmusters
    Friend Fragen_wiederholen As Boolean        'Frage_wiederholen ja/nein
    ''' <summary>
    ''' Question numbers are Short, but every per-question array here ends at index 50. A first or
    ''' last number outside 0 to 50 cannot be used as an index into them.
    ''' </summary>
    Friend Fragenanfang As Short                ' Nummer der ersten Frage des Katalogs
    Friend Fragenende As Short                  ' Nummer der letzten Frage des Katalogs
    Friend Brettspiel As Boolean                ' Interesse an Brettspielerweiterung
    Friend Aufgabe_richtig As Boolean           'Entscheidung ob "richtig"; für Brettspiel
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Friend Ende_Uebungsblatt As Boolean         ' true, wenn das Ende der Liste erreicht ist
    ''' <summary>
    ''' Boolean fields start as False, so until this is set no round counts as started.
    ''' </summary>
    Friend Fragen_gestartet As Boolean          'entscheidet ob begonnen wurde Fragen zu stellen (mit dem Lernspielstart als true)
    Friend Nummer_letzte_Frage_LT As Short      'Nummer der aktuellen Frage
    Friend Spielfiguren(7) As Bitmap            'Bildzuordnung zum Frauen- und Männerbild
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Friend Rechtschreiben As Boolean            'entscheidet, ob die Rechtschreibungsprüfung erfolgt ist
    Friend Luecke_schreiben As Boolean          'LT_Felder zum selber Schreiben
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Friend Eigene_Wahl As Boolean               ' true, wenn sich der Anwender dazu entschlossen hat mehrere Aufgaben selbst auszuwählen und nicht der Zufall entscheiden soll
    ''' <summary>
    ''' Starts as False, like every Boolean field here, until a load sets it.
    ''' </summary>
    Friend Datei_geladen As Boolean             ' entscheidet ob eine neue Datei geladen wird (und daher ein komplett anderer Fragensatz angelegt werden muss). 
    ''' <summary>
    ''' Char elements hold Chr(0), not a space, until they are set, so a test for a missing letter
    ''' has to check for Chr(0).
    ''' </summary>
    Friend Anfangsbuchstabe(50, 4) As Char      'Anfangsbuchstabe der Sachgebietsdateien; zur Zuordnung des Musters
    ''' <summary>
    ''' Both Passworttext and Passwort stay Nothing until they are assigned.
    ''' </summary>
    Friend Passworttext As String               'Passwort für den Lehrerzugang
    ''' <summary>
    ''' Starts as False until it is set.
    ''' </summary>
    Friend Hintergrundfarbe_hell As Boolean
    Friend Sprechbilder(8) As Bitmap            'Bildzuordnung zum Fragetext
    Friend SP As String                         ' Speicherplatz für den Fragetext
    Private Muster_LT As String                 'Speicherplatz für die Anzahl der Zeichen im Lückentext
    Private Muster As String
    Private Teilantwort As Bitmap
    Private Antwort As Bitmap
    Private Titelbilder(10) As Bitmap

    Private Gesamter_Fragentext As String
    Private Anzahl_der_Fragen As Short          ' Gesamtzahl der Fragen im Katalog (wird zur Auswahl der Fragen benötigt)
    Private gewaehlt As Short
    Private Ladezaehler As Integer
    Private Fragenzahl_Beginn As Short
    ''' <summary>
    ''' Starts as False, so no folder counts as chosen until this is set.
    ''' </summary>
    Private Ordner_gewaehlt As Boolean          ' entscheidet ob bereits ein Ordner gewählt wurde
    Private Laufwerk As String                  ' Speicherort der Programmdateien
    Private Passwort As String                  ' Nutzerpasswort
    ''' <summary>
    ''' Starts as False until it is set for a new round.
    ''' </summary>
    Private Anfang_Spiel As Boolean             ' entscheidet zum Spielbeginn, ob eine neue Runde begonnen wird
    Private Sicherung_Pfad As String            ' Ordnerangabe aus dem Startbild (wird im Menüpunkt : "Level" als Ordner verwendet
    Private Laufwerk_aktuell As String          'zum Auflisten der LB_Dateien
    ''' <summary>
    ''' Eight entries, 0 to 7, which is twice the four rows of Spielerliste.
    ''' </summary>
    Private Ladefeld(7) As String               'Speicherplatz für die Spielernamen
    Private Programm_ID As String
    Private LW As Short
    ''' <summary>
    ''' Twelve entries, 0 to 11. Titelbilder has 11, Sprechbilder 9 and Spielfiguren 8, so an index
    ''' that is valid for one image array is not always valid for another.
    ''' </summary>
    Private Startbilder(11) As Bitmap           'Startbildzuordnung für die Fortschrittsanzeige
    ''' <summary>
    ''' Startgroesse is 0 and Startfaktor 0.0 until they are assigned.
    ''' </summary>
    Private Startgroesse As Integer
    Private Startfaktor As Double

    ''' <summary>
    ''' The control fields declared above are Nothing until they are assigned. Code that uses a
    ''' control must therefore run after this call, which is the only step in this constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
