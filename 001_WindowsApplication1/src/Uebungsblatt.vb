Imports System.Drawing.Printing
Imports System.Media
Imports System.Security
Imports System.Security.Cryptography
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components field is Nothing when the designer created no container-owned components,
        ' so it is checked before disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs for both disposing values and must stay last, after the owned
        ' components are released.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents VorschauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VorschauLoesungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenLoesungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pb_Anzeige_Sp As System.Windows.Forms.PictureBox
    Friend WithEvents bn_Programmhilfe As System.Windows.Forms.Button
    Friend WithEvents pb_Deckfeld As System.Windows.Forms.PictureBox

    ' Declarations
    ' Das Flag Musik wird bei einem Click auf "Jetzt Singen" gesetzt, damit die entsprechende Bedingung erfüllt ist.
    Friend Musik As Boolean
    Friend Brettspiel As Boolean
    ' Für die einzelnen Zusatzbilder, die eingeblendet werden: Inhalt des Bitmap-Arrays.
    Friend Zusatzbilder_LT(50) As System.Drawing.Bitmap
    ''' <summary>
    ''' Bound 50 gives 51 entries, indexes 0 to 50, the same range as Frage_Antwort_MC,
    ''' Zusatzbilder_Pfad_MC and Bewertung_MC. A question index valid for one is valid for all of
    ''' them.
    ''' </summary>
    Friend Zusatzbilder_MC(50) As System.Drawing.Bitmap

    Friend geloest_Brettspiel As Short

    ''' <summary>
    ''' Upper bound 3 gives four slots, indexes 0 to 3, one per player. Punkte, bearbeitet,
    ''' Zeit_pro_Spieler and the other (3) arrays share this range.
    ''' </summary>
    Friend geloest_save(3) As Short ' Wahrheitswerte (True = gelöst)
    ''' <summary>
    ''' Short holds at most 32767. Under default VB overflow checking, adding past that throws
    ''' OverflowException rather than wrapping.
    ''' </summary>
    Friend Punkte(3) As Short ' Anzahl der erreichten Punkte
    Friend Punkte_gestellte_Fragen(3) As Object ' Anzahl der Fragen.
    Friend S_Zaehler As Short
    Friend A_Zaehler As Short ' Zählt in der Subprozedur SpielerWechseln alle Spieler durch.
    Friend Anzahl_Aufgaben As Integer ' Berechnet die Aufgaben, die mit den Variablen Klasse, Fachgebiet und Schwierigkeitsgrad in Beziehung stehen.
    ''' <summary>
    ''' Bound 20 gives 21 flags, indexes 0 to 20. All start False.
    ''' </summary>
    Friend A_Richtig(20) As Boolean ' Wenn die Aufgabe komplett richtig gelöst wurde, wird der entsprechende Arrayeintrag auf TRUE gesetzt.
    Friend A_Zaehler_B As Short ' Bei Ausgabe des aktuellen Spielers durchlaufen alle Spieler die Fragen.
    Private Beantw_Fragen(3) As String ' die Anzahl aller Spieler steht mit AZ_Spieler in Beziehung
    Private Gestellte_Fragen(3) As String ' Anzahl der Fragen.

    ''' <summary>
    ''' Seeding from Now.Millisecond allows only 1000 seeds (0 to 999), so two instances created
    ''' within the same millisecond draw the same sequence.
    ''' </summary>
    Private RND As New Random(Now.Millisecond)
    ''' <summary>
    ''' 51 rows by 5 columns, indexes (0..50, 0..4).
    ''' </summary>
    Private Anfangsbuchstabe(50, 4) As Char
    Private Spielerzahl As String
    Private AZ_Spieler As Integer
    ''' <summary>
    ''' Four rows, one per player, each with two columns, 0 and 1.
    ''' </summary>
    Private Spielerliste(3, 1) As String
    Private Fachgebiet As String
    Private Pfad As String
    ''' <summary>
    ''' 51 rows by 6 columns, indexes (0..50, 0..5).
    ''' </summary>
    Private Frage_Antwort_MC(50, 5) As String
    ''' <summary>
    ''' 51 rows by 8 columns, indexes (0..50, 0..7).
    ''' </summary>
    Private Frage_Antwort_LT(50, 7) As String
    Private Zusatzbilder_Pfad_MC(50) As String
    Private Zusatzbilder_Pfad_LT(50) As String
    Private Loesungsmuster(50) As String
    ''' <summary>
    ''' 51 rows by 3 columns.
    ''' </summary>
    Private Fragenummern(50, 2) As String
    Private Lueckenzaehler As Short
    Private Pfadname As String
    Private Zeitgrenze As Boolean
    Private Zeit As Long

    ' Wird beim Laden des Formulars auf 0 deklariert.
    Private Frag_Nr(50) As Short
    ' Wird vom User gesetzt. Wenn True, dürfen die Felder erneut bearbeitet werden.
    Private Aufgaben_wiederholen As Boolean
    ''' <summary>
    ''' Starts at 1, not 0.
    ''' </summary>
    Private Zaehler_Falsch As Short = 1
    ' Geloest, bearbeitet sind Arrays, die den Punktestand (geloest) registrieren, sowie
    ' Arrays, in die Bearbeitungstand des aktuellen Blatts registriert werden.
    Private geloest(3) As Short
    Private bearbeitet(3) As Short
    Private Zeit_pro_Spieler(3) As Integer
    Private Spieler(3) As Short
    Private Zeit_zu_Ende As Short
    ' Hier werden die Texte gespeichert, die die Lösungsmuster beim Richtigstellen begründen.
    Private Komm_Richtig(9) As String
    ' Hier werden die Anweisungstexte gespeichert, die als Hilfestellung zu den einzelnen Fragen
    ' angezeigt werden.
    Private Anweisungen_Uebungsblatt(20) As String
    Private Druck(20) As String
    ' Druckseite ist der Zähler für die Druckseiten, der sich mit jeder neuen Druckseite erhöht.
    ' Auf dieser Variablen baut das System der Seitumbrüche auf.
    Private Druckseite As Short
    Private Drucktitel As String
    Private Bild As System.Drawing.Image
    ' Wird im Pos.Obj eingetragen und bezeichnet das aktuelle Bild.
    Private Bildzaehler As Short
    Private Nr As Short
    Private Buchstabenzaehler As Short
    ' Regelt die Anrede je nach Anzahl der Spieler.
    Private Anrede As String
    Private Anrede1 As String
    Private Bildname As String
    Private Kontroll_Mult As Short
    Private Soundzeit As Integer
    Private Kontroll_1x1 As Short
    ''' <summary>
    ''' 11 rows, indexes 0 to 10, each with two string columns, 0 and 1.
    ''' </summary>
    Private Sound_und_Laenge(10, 1) As String
    Private Verstrichene_Zeit As Integer
    Private Ausgabe_Drucker As Boolean
    ''' <summary>
    ''' A new Stopwatch is stopped and reads zero until Start is called.
    ''' </summary>
    Private StopUhr As New System.Diagnostics.Stopwatch
    Private Fragenzaehler As Short
    ' Geht mit dem Scoreboard einher und bezieht sich lediglich auf den Spielstand eines Uebungsblattes.
    Private Zaehler_geloest As Short
    Private Zaehler_ungeloest As Short
    Private geloeste_Aufgaben As String
    Private ungeloeste_Aufgaben As String
    ''' <summary>
    ''' Bound 6 gives seven entries, indexes 0 to 6, matching Musterfeld_LT and Loesungsmuster_LT.
    ''' </summary>
    Private Zufallszahlen(6) As Short
    Private Bewertung_MC(50) As Short
    Private Bewertung_LT(50) As Short
    Private Prozentsatz As Single
    Private bn_Loesung_aktiv As Boolean
    Private bn_weiter_aktiv As Boolean
    Private bn_Antwort_aktiv As Boolean
    Private DruckText(50) As String
    Private Titel As String
    Private Anz_Zeilen As Short
    Private Druckzeile As Short
    Private Nummer_letzte_Frage As Short
    ' Neu 24.03.2009
    Private Korrektur As Boolean
    Private Druckfragenzaehler As Short
    Private Fragen_wiederholen As Boolean
    ' Für die Frage-Antwort-Zuordnung
    Private Fragenanfang As Short
    Private Fragenende As Short
    Private Zaehler As Short
    Private Ende_der_Fragen As Short
    Private Aufgabe_richtig As Boolean
    Private Fragen_gestartet As Boolean
    Private Fragenart As String
    ' Für Spiel Lückentext: Sobald ein Spieler seinen Zug beendet hat (egal welche Art davon),
    ' ist das Array musterfeld_LT gefüllt. Daraus wird das Lösungswort zusammengesetzt.
    ' Der Inhalt der Lücken ist Themaabhängig und wird deshalb aus Tabellen ausgelesen.
    Private Musterfeld_LT(6) As String
    Private Loesungsmuster_LT(6) As String
    ''' <summary>
    ''' Bound 4 gives five flags, indexes 0 to 4.
    ''' </summary>
    Private Loesung_richtig(4) As Boolean
    Private richtig_beantwortet As Boolean
    Private Lueckenzahl As Short
    Private Eigene_Wahl As Boolean
    Private aktive_Luecke As Short
    Private Hintergrundfarbe_hell As Boolean
    ''' <summary>
    ''' Eight bitmaps, indexes 0 to 7.
    ''' </summary>
    Private Spielfiguren(7) As System.Drawing.Bitmap
    'Für die Luecke.
    Private Anfang_Luecke As Short
    Private Luecke_schreiben As Boolean
    Private Rechtschreiben As Boolean
    Private L_Text1 As String
    Private L_Text2 As String
    Private Lueckenwort_1 As String
    Private Teilwort As String
    Private Strich As String = "__________________________________________"
    ' Hiermit wird Sender und Index von der Luecke gespeichert.
    Private Markierungswerte(4, 2) As Short
    ' Für Spiel Lueckentext
    Private Lueckenwort_Laenge As String
    Private Ergebnis_wird_angezeigt As Boolean
    ''' <summary>
    ''' Unlike the other String fields, which start as Nothing, this one starts as an empty string.
    ''' </summary>
    Private Aktuelle_Zeit As String = ""


    ''' <summary>
    ''' Nine bitmaps, indexes 0 to 8.
    ''' </summary>
    Private Sprechbilder(8) As System.Drawing.Bitmap

    ''' <summary>
    ''' All WithEvents control fields stay Nothing until InitializeComponent returns, so nothing may
    ''' touch a control before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
