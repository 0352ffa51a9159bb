Imports System.IO

Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    Private Sub Form_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All picture, sound and password paths are built from the current working directory, so
        ' the program must be started with its own folder as working directory; otherwise
        ' Bild_laden throws FileNotFoundException.
        Pfad = CurDir()
        ' Pfad des Verzeichnisses

        Me.Icon = Uebungsblatt.Icon

        Anfang_Spiel = True
        ' Teste ob Programm das 1. Mal gestartet wurde
        ' inaktiv ==> siehe Prozedur 'Form_Start_Spiel' und 'FragenkatalogErstellen'


        ' Erzeugen der Startbilder
        For x As Int16 = 1 To 5
            Startbilder(x) = Bild_laden(Pfad & "\Bilder\Problem_" & x & ".jpg")
        Next

        For x As Int16 = 1 To 10
            ' Titel1.jpg to Titel10.jpg must all exist, or loading stops with an exception.
            Titelbilder(x) = Bild_laden(Pfad & "\Bilder\Titel" & x & ".jpg")
        Next

        Bildzaehler = 1
        ' 1. Bild der Titelbilder

        pb_Start.Image = Startbilder(0)
        pb_Start.Visible = True
        pb_Start.Image = Startbilder(1)
        ' Start der Einleitung

        Timer_Start.Enabled = True
        ' Starte Zeit der Einleitung
    End Sub

    Public Sub Programmstart()

        gewaehlt = 1
        ' Nummer des Ladevorgangs

        MenuStrip1.Enabled = False
        ' verhindert Menuwahl, so lange ein anderes Bild geladen ist

        Sound_und_Laenge_definieren()
        ' gehe nach Sound Zeit speichern

        Soundzeiten_laden()
        ' lade Soundzeiten

        Sprechbilder_laden()

        ' Slot 0 of Startbilder holds the board picture; the load loop fills only slots 1 to 5.
        Startbilder(0) = Bild_laden(Pfad & "\Bilder\Tafel.jpg")
        ' Tafel

        AZ_Spieler = 0
        ' Anzahl der Spieler

        Spielerliste(1, 0) = ""
        Spielerliste(1, 1) = ""
        ' Name Spieler 1

        Spielerliste(2, 0) = ""
        Spielerliste(2, 1) = ""
        ' Name Spieler 2

        Spielerliste(3, 0) = ""
        Spielerliste(3, 1) = ""
        ' Name Spieler 3

        Bildzaehler = 1
        ' Bildzähler

        gewaehlt = 1
        ' Nummer des Ladevorgangs

        Modus = False
        ' Modus: Falsch = Üben / Richtig = Testen

        Ausgabe_Drucker = False
        ' kein Ausdruck

        Eigene_Wahl = False

        moegl_Aufgaben_Minute = 4

        Datei_geladen = False
        ' Fragenkatalog ist beim Programmstart leer

        'Aufgabenbereich löschen

        For y As Int16 = 1 To 50
            ' Columns 0 to 5 are shared by both arrays; the gap-text array has two extra columns,
            ' cleared below, for up to 50 questions.
            For x As Int16 = 0 To 5
                ' Frage_Antwort(1) = Frage; Frage_Antwort(2) = 1. Antwort
                Frage_Antwort_MC(y, x) = ""
                Frage_Antwort_LT(y, x) = ""
            Next
            Frage_Antwort_LT(y, 6) = ""
            ' für Lückenwort
            Frage_Antwort_LT(y, 7) = ""
            ' für Bildnumer
        Next


        SP = Environ("PUBLIC") & "\Documents"
        ' Speicherpfad; wichtig  nur Propramm beim Anfangsstart

        If Directory.Exists(SP & "\Spiel des Wissens") = False Then
            'Programm wurde erstmalig gestartet ==> kopiere Fragenkataloge
            Directory.CreateDirectory(SP & "\Spiel des Wissens")
            ' erzeuge Verzeichnis "Spiel des Wissens"
            Directory.CreateDirectory(SP & "\Spiel des Wissens\Fragenkataloge")
            ' erzeuge Verzeichnis "Fragenkataloge"

            Passwort = File.ReadAllText(Pfad & "\Sound\Soundzeiten_1.txt")

            ' The editor password file receives the text of Sound\Soundzeiten_1.txt unchanged.
            File.WriteAllText(SP & "\Spiel des Wissens\Editor.txt", Passwort)
            ' kopiere Datei 'Editor.txt ==> Passwort

            Fragenkataloge_kopieren()
            'kopiere Die Kopie vom Fragenkatalog in das Verzeichnis "Fragenkataloge"
        End If

        ' Set on every start, not only the first, so catalogues are always saved to the shared
        ' public folder.
        Pfad_zum_Speichern = SP & "\Spiel des Wissens\Fragenkataloge"
        ' Speicherpfad; wichtig  nur Propramm beim Anfangsstart

        Sicherung_Pfad = Pfad_zum_Speichern

        ' Runs after the first-start block, so on a first start Editor.txt has already been
        ' written here.
        Passwort_laden()

        ' Keeps the drive root, for example "D:\Spiel" gives "D:\".
        Laufwerk_aktuell = Pfad.Substring(0, 3) ' aktuelle Laufwerk
        LW = 0
        Einstellungen()

        Me.AcceptButton = bn_Spielerzahl_Bild
    End Sub
    Public Sub Einstellungen()

        ' Optionen: Brettspiel

        gb_Aufgabenreihenfolge.Enabled = False

        ' The board game needs at least two players, so at program start, with no players, it
        ' stays disabled.
        If AZ_Spieler > 1 Then
            gb_Brettspiel.Enabled = True
        Else
            gb_Brettspiel.Enabled = False
        End If

        Brettspiel = False ' kein Brettspiel
        lb_Wuerfelspiel.Image = Bild_laden(Pfad & "\Bilder\Kein_Wuerfelspiel.jpg")

        rb_Brettspiel_nein.Checked = True ' kein Brettspiel

        ' im Optionsmenue

        AufgabenDruckenToolStripMenuItem.Enabled = True
        UebungenToolStripMenuItem1.Enabled = True

        'Optionen: Ablauf

        ' Auswahl der Aufgaben

        rb_zufall_nein.Checked = True ' Wiederholung ausgeschlossen

        lb_Reihenfolge.Text = "Fragen in" & vbCr & "Reihenfolge"

        ' Loading a catalogue resets the range to all questions, for example Fragenzahl_Beginn =
        ' 20 gives "Fragenbereich: 1 - 20".
        If Datei_geladen = True Then
            gb_Aufgabenreihenfolge.Enabled = True
            ' Beginn der Fragenzahl
            Anzahl_Aufgaben = Fragenzahl_Beginn

            Anzahl_der_Fragen = Anzahl_Aufgaben
            lb_Aufgabenzahl.Text = "Fragenbereich: " & "1 - " & Anzahl_der_Fragen

            Fragenanfang = 1
            Fragenende = Anzahl_der_Fragen

            ' A NumericUpDown throws ArgumentOutOfRangeException if the value lies outside its
            ' Minimum and Maximum.
            nd_Ende_Aufgaben.Value = Anzahl_Aufgaben

            lb_AZahl.Text = "Fragenzahl: " & Anzahl_Aufgaben

            For x As Int16 = Fragenanfang To Fragenende
                Fragenummern(x, 1) = F_nummern(x, 1)
                Fragenummern(x, 2) = F_nummern(x, 2)
                ' Identity mapping, so questions are asked in catalogue order until a random order
                ' is chosen.
                Zufallszahlen(x) = x
            Next

        Else
            gb_Aufgabenreihenfolge.Enabled = False
            lb_Aufgabenzahl.Text = "Anzahl der Fragen: 0"
        End If

        ' Lückentext
        Luecke_schreiben = False ' Der Computer wählt aus
        rb_L_schreiben_nein.Checked = True ' kein Lückenwort
        lb_Lueckenwort.Text = "Lückenwort" & vbCr & "auswählen"

        ' Rechtschreibprüfung: nur bei Lückentexten
        Rechtschreiben = False  ' Rechtschreibung nicht prüfen
        rb_Rechtschreibpruefung_nein.Checked = True
        lb_Rechtschreiben.Text = "Rechtschreib-" & vbCr & "prüfung: nein"

        'Wiederholung der Frage
        Aufgaben_wiederholen = True
        ' im Fehlerfall drei Versuche
        rb_3_Versuche.Checked = True
        lb_LoesungsV.Text = "Lösungs-" & vbCr & "versuche: 3"

        ' Musik
        rb_Sprache_nein.Checked = True ' kein Sprache
        lb_Musik.Text = "Sprache: nein"
        Musik = False

        'Frage wiederholen
        Fragen_wiederholen = False
        rb_Fragen_wiederholen_nein.Checked = True

        ' Repeating questions is offered only with a loaded catalogue, one player and practice
        ' mode.
        If Datei_geladen = True And AZ_Spieler = 1 And Modus = False Then
            gb_Fragen_wiederholen.Enabled = True
        Else
            gb_Fragen_wiederholen.Enabled = False
        End If

        'Farben
        rb_Hintergrund_hell.Checked = True
        Hintergrundfarbe_hell = True

        ' Einstellungen always leaves LW at 11 on return, overriding the 0 set before the call.
        LW = 11
    End Sub


    Private Sub Direkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_direkt.Click
        ' Eingabe von der Tastatur
        Eigene_Wahl = True
        ' Keyboard entry starts from an empty player list and zero players.
        Spielerliste(1, 0) = ""
        Spielerliste(1, 1) = ""
        ' Name Spieler 1

        Spielerliste(2, 0) = ""
        Spielerliste(2, 1) = ""
        ' Name Spieler 2

        Spielerliste(3, 0) = ""
        Spielerliste(3, 1) = ""
        ' Name Spieler 3

        AZ_Spieler = 0
        ' Anzahl der Spieler
        gewaehlt = 1

        gb_Spieler_Bild.Visible = False
        gb_Spieler.Visible = True

        nd_Zaehler.Enabled = True
        gb_Spieler.Visible = True
        nd_Zaehler.Visible = True
        Label1.Visible = True
        bn_Spielerzahl.Visible = True
        bn_Spielerzahl.Enabled = True

        nd_Zaehler.Focus()


        ' Enter now confirms the player count instead of the picture selection.
        AcceptButton = bn_Spielerzahl

    End Sub

    Private Sub Lernspiel_startenMenueItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lernspiel_startenMenueItem.Click
        LW = 11
        Testen_oder_Lernen(Modus)
    End Sub

    Private Sub FragenkatalogErstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FragenkatalogErstellenToolStripMenuItem.Click

        LW = 13
        Menue_deaktivieren()

        ' Enter submits the password, and the field starts empty on every attempt.
        AcceptButton = bn_Passwort

        Passwort = ""
        tb_Passwort.Text = ""

        gb_Passwort.Text = "Bitte Zugriffs-Kennwort eingeben!"
        gb_Passwort.Visible = True
        tb_Passwort.Focus()

    End Sub

    Private Sub bn_Passwort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Passwort.Click
        Passwort = tb_Passwort.Text
        If Passwort = Passworttext Then
            LW = 11
            ' The menu is enabled again before the form is hidden for the editor.
            Menue_aktivieren()

            gb_Passwort.Visible = False

            AcceptButton = bn_Spieler_ein
            FragenkatalogErstellen()
        Else
            ' A wrong entry keeps the dialog open and clears the field for a new try.
            gb_Passwort.Text = "!FALSCH! Bitte erneut eingeben!"
            tb_Passwort.Text = ""
            Passwort = ""
            tb_Passwort.Select()
        End If
    End Sub
    Public Sub FragenkatalogErstellen()

        ' Editor values are reset before it is shown; the start form is only hidden, not closed.
        Editor.Anfangswerte()
        Me.Hide()

        Editor.Show()
    End Sub

    Public Sub Testen_oder_Lernen(ByVal Wert1 As Boolean)

        ' In timed mode speech output is switched off before the time is chosen.
        Zeitgrenze = Wert1
        If Zeitgrenze = True Then
            Musik = False
            lb_Musik.Text = "Sprache: nein"
            rb_Sprache_nein.Checked = True

            Zeitwahl()
        Else
            Zum_Rechenblatt()
        End If
    End Sub
    Private Sub SpielerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpielerToolStripMenuItem1.Click
        ' Resetting the players is refused while worksheet printing is switched on.
        If Ausgabe_Drucker = True Then
            MessageBox.Show("Bitte vorher 'Arbeitsblatt drucken' ausschalten!")
        Else
            LW = 31
            restaurieren()
        End If
    End Sub

End Class
