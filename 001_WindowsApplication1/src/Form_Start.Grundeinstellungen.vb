' Handles registration-key entry, copying of question catalogues into a user folder, and the basic
' game settings. Settings are held in three places: shared fields such as Brettspiel, Modus, Musik
' and Fragen_wiederholen; radio buttons inside gb_Grundeinstellungen; and the text of quick-toggle
' labels. bn_Grundeinstellungen_OK_Click reads the radio buttons and writes the fields and labels.
' Each label click handler flips a field and checks the matching radio button, so a later OK keeps
' the same choice. Opening a panel calls Menue_deaktivieren and closing it calls Menue_aktivieren,
' which sets LW to 11. Question order is kept in Fragenummern, filled from F_nummern either
' directly or through the indexes in Zufallszahlen.
Imports System.IO
Imports System.IO.File

Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    'Die Spielerzahl, ohne Seminaristen
    'Die Liste der angemeldeten Spieler

    'Die Zahl der Fragen in diesem Spiel
    'Die Fragen, die in diesem Spiel den Spielern zur Beantwortung gestellt werden.
    'In der ersten Spalte steht die laufende Nummer,
    'in der zweiten die Nummer aus dem Fragenkatalog
    'Es enthält aber die Zuweisungen der Fragennummern und der Zufallszahlen

    'Falsch beantwortete Fragen nochmals drannehmen

    'Soll der Computer die Rechtschreibung überprüfen?

#Region "Registrierung"
    ''' <summary>
    ''' Checks the registration key typed into four boxes. Input under 16 characters is rejected.
    ''' Longer input is cut to its first 16 characters, uppercased and compared with Programm_ID. On
    ''' a match the panel is hidden, Programm_ID is written to license.wss under SP and the first
    ''' start image is shown. On a mismatch all boxes are cleared and focus returns to the first
    ''' box.
    ''' </summary>
    Private Sub bn_ID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_ID.Click

        Dim s As Short
        Dim ID_gespeichert_2 As String = ""
        s = 0
        ' The four parts are joined without separators, so four boxes of four characters each give
        ' exactly the 16 characters the loop reads.
        Dim ID_eingegeben As String = tb_ID_1.Text + tb_ID_2.Text + tb_ID_3.Text + tb_ID_4.Text

        Dim kontr_zeich As Char
        Dim i As Short
        ' The length check must come first, because Substring(i, 1) in the loop throws
        ' ArgumentOutOfRangeException once i passes the end of a shorter string.
        If ID_eingegeben.Length < 16 Then
            gb_Programm_ID.Text = "Falsch! Bitte erneut eingeben"

            tb_ID_1.Text = ""
            tb_ID_2.Text = ""
            tb_ID_3.Text = ""
            tb_ID_4.Text = ""
            tb_ID_1.Select()
        Else
            For i = 0 To 15
                kontr_zeich = ID_eingegeben.Substring(i, 1)
                'Kleine Buchstaben in Großbuchstaben umwandeln
                If Asc(kontr_zeich) > 96 Then
                    ' Any code above 96 is moved down by 32, e.g. 'b' (98) becomes 'B' (66);
                    ' digits and capitals are at or below 96 and pass through unchanged.
                    s = Asc(kontr_zeich) - 32
                    kontr_zeich = Chr(s)
                End If
                ID_gespeichert_2 = ID_gespeichert_2 + kontr_zeich
            Next

            ' Only the normalised first 16 characters are compared, so anything typed beyond the
            ' 16th character never affects the result.
            If Not ID_gespeichert_2 = Programm_ID Then
                gb_Programm_ID.Text = "Falsch! Bitte erneut eingeben"

                tb_ID_1.Text = ""
                tb_ID_2.Text = ""
                tb_ID_3.Text = ""
                tb_ID_4.Text = ""
                tb_ID_1.Select()
            Else
                gb_Programm_ID.Visible = False
                ' WriteAllText creates or overwrites the file, and it stores Programm_ID itself
                ' rather than the typed text.
                WriteAllText(SP + "\license.wss", Programm_ID)

                pb_Start.Image = Startbilder(1)
                pb_Start.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Walks two folder levels under Pfad\Fragenkataloge and mirrors them under SP\Spiel des
    ''' Wissens\Fragenkataloge. For each second-level folder it copies that folder's files and the
    ''' files of its Bilder folder. Files already present at the target are skipped, so repeated
    ''' calls only add new files and never replace existing copies. Files lying directly in a
    ''' first-level folder are not copied.
    ''' </summary>
    Public Sub Fragenkataloge_kopieren()


        Dim DirInfo_H1 As DirectoryInfo
        Dim DirInfo_H As DirectoryInfo
        Dim H_DirInfo_H As DirectoryInfo
        Dim Bilder_DirInfo_H As DirectoryInfo

        ' GetDirectories throws DirectoryNotFoundException when Pfad has no Fragenkataloge folder.
        DirInfo_H1 = New DirectoryInfo(Pfad + "\Fragenkataloge")
        Dim Verzn As DirectoryInfo
        For Each Verzn In DirInfo_H1.GetDirectories
            DirInfo_H = New DirectoryInfo(Pfad + "\Fragenkataloge\" + Verzn.Name)
            'es muss ggf. noch das Verzeichnis Fragenkataloge eingerichtet werden!
            Directory.CreateDirectory(SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name)
            Dim Unterverz As DirectoryInfo
            ' Directory.CreateDirectory also creates missing parent folders and does nothing for
            ' folders that exist, so these calls can run on every start without error.
            For Each Unterverz In DirInfo_H.GetDirectories
                'Fragenkataloge enthalten Bilder, die kopiert werden müssen:
                H_DirInfo_H = New DirectoryInfo(Pfad + "\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name)
                'Es muss ggf. für die Fragenkataloge noch ein Unterverzeichnis eingerichtet werden:
                Directory.CreateDirectory(SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name)
                'Und für die Fragenkatalogbilder
                Directory.CreateDirectory(SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\Bilder")
                Dim Datei As FileInfo
                For Each Datei In H_DirInfo_H.GetFiles
                    ' The existence check keeps File.Copy from throwing IOException, since this
                    ' two-argument overload does not overwrite an existing target.
                    If Not File.Exists(SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\" + Datei.Name) Then
                        File.Copy(Pfad + "\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\" + Datei.Name, SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\" + Datei.Name)
                    End If
                Next Datei
                ' Each second-level folder is expected to contain a Bilder folder; if one is
                ' missing, GetFiles below throws DirectoryNotFoundException and copying stops
                ' there.
                Bilder_DirInfo_H = New DirectoryInfo(Pfad + "\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\Bilder")
                Dim Bild As FileInfo
                For Each Bild In Bilder_DirInfo_H.GetFiles
                    If Not File.Exists(SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\Bilder\" + Bild.Name) Then
                        File.Copy(Pfad + "\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\Bilder\" + Bild.Name, SP + "\Spiel des Wissens\Fragenkataloge\" + Verzn.Name + "\" + Unterverz.Name + "\Bilder\" + Bild.Name)
                    End If
                Next Bild
            Next Unterverz
        Next Verzn

    End Sub

    ''' <summary>
    ''' End terminates the whole application at once, so cancelling registration quits the program
    ''' rather than closing only the panel.
    ''' </summary>
    Private Sub bn_ID_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_ID_Abbruch.Click
        End
    End Sub
#End Region

#Region "Menü"
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click

        ' The help form receives the current LW before it is shown: LW is 34 while the settings
        ' panel is open, 40 after the info item and 11 once the menus are re-enabled.
        Lernspielhilfe.Hilfekennung = LW
        Lernspielhilfe.Show()

    End Sub

    ''' <summary>
    ''' Discards the settings panel without copying any radio-button values into the fields, calls
    ''' Einstellungen and re-enables the menus.
    ''' </summary>
    Private Sub bn_Abbruch_Einst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbruch_Einst.Click
        gb_Grundeinstellungen.Visible = False
        Einstellungen()
        LW = 11
        Menue_aktivieren()
    End Sub

    ''' <summary>
    ''' Applies the settings panel by copying each radio-button group into its field and into the
    ''' text of its quick-toggle label, then re-enables the menus and hides the panel. The
    ''' board-game block runs first because choosing the board game resets the mode menu text to
    ''' Übungsmodus. That in turn keeps the Testmodus branch below from running.
    ''' </summary>
    Private Sub bn_Grundeinstellungen_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Grundeinstellungen_OK.Click

        Dim ZA, ZE As Short
        ' The board game is offered only with more than one registered player; with one player the
        ' choice is forced to no and the group box is disabled.
        If AZ_Spieler > 1 Then
            gb_Brettspiel.Enabled = True
            If rb_Brettspiel_ja.Checked Then
                ' Choosing the board game switches off practice-mode switching, worksheet
                ' printing, the time limit and question repetition.
                Brettspiel = True
                lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Wuerfelspiel.jpg")
                UebungenToolStripMenuItem1.Text = "Übungsmodus"
                UebungenToolStripMenuItem1.Enabled = False
                Modus = False
                AufgabenDruckenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Checked = False
                Ausgabe_Drucker = False
                lb_Datei.Visible = False
                Zeitgrenze = False

                gb_Fragen_wiederholen.Enabled = False
                rb_Fragen_wiederholen_nein.Checked = True
                Fragen_wiederholen = False
            Else
                UebungenToolStripMenuItem1.Enabled = True
                AufgabenDruckenToolStripMenuItem.Enabled = True
                Brettspiel = False
                lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Kein_Wuerfelspiel.jpg")

                If Datei_geladen = True And AZ_Spieler = 1 And Modus = False Then
                    gb_Fragen_wiederholen.Enabled = True
                End If

            End If
        Else
            UebungenToolStripMenuItem1.Enabled = True
            AufgabenDruckenToolStripMenuItem.Enabled = True
            gb_Brettspiel.Enabled = False
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False
            lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Kein_Wuerfelspiel.jpg")
            If Datei_geladen = True And AZ_Spieler = 1 And Modus = False Then
                gb_Fragen_wiederholen.Enabled = True
            End If

        End If

        ' Rows Fragenanfang to Fragenende of Fragenummern are rebuilt either way. When shuffled,
        ' each Zufallszahlen(ZE) left by Zufallszahlen_bestimmen is used as a row of F_nummern.
        ' For example, with range 1 to 3 and Zufallszahlen 3, 1, 2, row 1 of Fragenummern takes
        ' row 3 of F_nummern.
        If rb_zufall_ja.Checked Then
            Zufallszahlen_bestimmen(Fragenanfang, Fragenende)

            For ZE = Fragenanfang To Fragenende
                Fragenummern(ZE, 1) = F_nummern(Zufallszahlen(ZE), 1)
                Fragenummern(ZE, 2) = F_nummern(Zufallszahlen(ZE), 2)
            Next ZE
            ' lb_Reihenfolge_Click compares against this exact text, including Chr(13), to tell
            ' which order is currently active.
            lb_Reihenfolge.Text = "Fragen" + Chr(13) + "durcheinander"
        Else
            For ZA = Fragenanfang To Fragenende
                Fragenummern(ZA, 1) = F_nummern(ZA, 1)
                Fragenummern(ZA, 2) = F_nummern(ZA, 2)
                ' In order, Zufallszahlen is set to the identity (e.g. Zufallszahlen(5) = 5), so
                ' code that reads Zufallszahlen still finds a matching index.
                Zufallszahlen(ZA) = ZA
            Next
            lb_Reihenfolge.Text = "Fragen in" + Chr(13) + "Reihenfolge"
        End If

        ' rb_3_Versuche sets Aufgaben_wiederholen, shown on the label as three solution attempts;
        ' otherwise one attempt is shown.
        If rb_3_Versuche.Checked Then
            Aufgaben_wiederholen = True
            lb_LoesungsV.Text = "Lösungs-" + Chr(13) + "versuche: 3"
        Else
            Aufgaben_wiederholen = False
            lb_LoesungsV.Text = "Lösungs-" + Chr(13) + "versuche: 1"
        End If

        ' The mode is read from the menu item's text, not from a field. In Testmodus, speech is
        ' forced off, Modus is set to True and question repetition is disabled.
        If UebungenToolStripMenuItem1.Text = "Testmodus" Then
            lb_Musik.Text = "Sprache: aus"
            Musik = False
            rb_Sprache_nein.Checked = True
            Modus = True
            gb_Fragen_wiederholen.Enabled = False
            rb_Fragen_wiederholen_nein.Checked = True
            Fragen_wiederholen = False
        Else
            If rb_Sprache_ja.Checked Then
                lb_Musik.Text = "Sprache: ein"
                Musik = True
            Else
                lb_Musik.Text = "Sprache: aus"
                Musik = False
            End If
            Modus = False
            ' Repeating questions is offered only with a loaded file, exactly one player and no
            ' board game.
            If Datei_geladen = True And AZ_Spieler = 1 And Brettspiel = False Then
                gb_Fragen_wiederholen.Enabled = True
            End If

        End If

        If rb_L_schreiben_ja.Checked Then
            Luecke_schreiben = True
            lb_Lueckenwort.Text = "Lückenwort" + Chr(13) + "schreiben"
        Else
            Luecke_schreiben = False
            rb_L_schreiben_nein.Checked = True
            lb_Lueckenwort.Text = "Lückenwort" + Chr(13) + "auswählen"
        End If

        If rb_Rechtschreibpruefung_ja.Checked Then
            Rechtschreiben = True
            lb_Rechtschreiben.Text = "Rechtschreib-" + Chr(13) + "prüfung: ja"
        Else
            Rechtschreiben = False
            rb_Rechtschreibpruefung_nein.Checked = True
            lb_Rechtschreiben.Text = "Rechtschreib-" + Chr(13) + "prüfung: nein"
        End If

        If rb_Fragen_wiederholen_ja.Checked Then
            ' Fragen_wiederholen becomes True only when a file is loaded, exactly one player is
            ' registered, Modus is False and the board game is off.
            If Datei_geladen = True And AZ_Spieler = 1 And Modus = False And Brettspiel = False Then
                Fragen_wiederholen = True
                gb_Fragen_wiederholen.Enabled = True
            End If
        Else
            Fragen_wiederholen = False
            rb_Fragen_wiederholen_nein.Checked = True
        End If

        If rb_Hintergrund_hell.Checked Then
            Hintergrundfarbe_hell = True
        Else
            Hintergrundfarbe_hell = False
        End If

        ' Without a loaded file, the question range and count labels are left as they are.
        If Datei_geladen Then
            ' Anzahl_Aufgaben is also the divisor in Bewertungsschluessel, so it is refreshed here
            ' from Anzahl_der_Fragen before any grading.
            Anzahl_Aufgaben = Anzahl_der_Fragen
            lb_Aufgabenzahl.Text = "Fragenbereich: " + CType(Fragenanfang, String) + " - " + CType(Fragenende, String)
            lb_AZahl.Text = "Fragenzahl: " + CType(Anzahl_Aufgaben, String)
            ' NumericUpDown.Value throws ArgumentOutOfRangeException outside Minimum to Maximum,
            ' so Fragenende must lie within the control's range.
            nd_Ende_Aufgaben.Value = Fragenende
        Else

        End If
        LW = 11
        Menue_aktivieren()
        gb_Grundeinstellungen.Visible = False
    End Sub

    ''' <summary>
    ''' Swaps the settings panel for the question-count panel, showing Nummer_letzte_Frage as the
    ''' catalogue size. The menus stay disabled until that panel closes, and AcceptButton makes
    ''' Enter press bn_Anzahl_Aufgaben.
    ''' </summary>
    Private Sub lb_Aufgabenzahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Aufgabenzahl.Click

        gb_Grundeinstellungen.Visible = False
        gb_Anzahl_Aufgaben.Visible = True
        Menue_deaktivieren()
        lb_Anzahl_Aufgaben.Text = "Dieser Fragenkatalog beinhaltet "
        lb_Anzahl_Aufgaben.Text += CType(Nummer_letzte_Frage, String) + " Fragen." + Chr(13) + "Wie viele davon möchtest du bearbeiten?"

        nd_Anfang_Aufgaben.Focus()
        AcceptButton = bn_Anzahl_Aufgaben


    End Sub

    Private Sub GrundeinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrundeinstellungenToolStripMenuItem.Click
        Grundeinstellungen()
    End Sub
    ''' <summary>
    ''' Opens the settings panel with the menus disabled and Anfang_Spiel reset to False, and sets
    ''' LW to 34, which the help menu passes on.
    ''' </summary>
    Sub Grundeinstellungen()

        LW = 34
        Menue_deaktivieren()
        gb_Grundeinstellungen.Visible = True
        Anfang_Spiel = False

    End Sub
    ''' <summary>
    ''' Disables the main menu items and the quick-toggle labels while a panel is open;
    ''' Menue_aktivieren reverses this.
    ''' </summary>
    Sub Menue_deaktivieren()
        LernspielToolStripMenuItem.Enabled = False
        UebungenToolStripMenuItem1.Enabled = False
        EinstellungenToolStripMenuItem1.Enabled = False
        InfoToolStripMenuItem.Enabled = False
        lb_AZahl.Enabled = False
        lb_LoesungsV.Enabled = False
        lb_Musik.Enabled = False
        lb_Lueckenwort.Enabled = False
        lb_Reihenfolge.Enabled = False
        lb_Wuerfelspiel.Enabled = False

    End Sub
    Sub Menue_aktivieren()

        LernspielToolStripMenuItem.Enabled = True
        ' The practice/test mode item is re-enabled only without a board game, so the lock set
        ' when the board game was chosen stays in place.
        If Brettspiel = False Then
            UebungenToolStripMenuItem1.Enabled = True
        End If
        EinstellungenToolStripMenuItem1.Enabled = True
        InfoToolStripMenuItem.Enabled = True

        lb_AZahl.Enabled = True
        lb_LoesungsV.Enabled = True
        lb_Musik.Enabled = True
        lb_Lueckenwort.Enabled = True
        lb_Reihenfolge.Enabled = True
        lb_Wuerfelspiel.Enabled = True
        LW = 11
    End Sub
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        LW = 40

    End Sub
#End Region

    ''' <summary>
    ''' Computes a grading step from the average points per question. Gesamtpunktzahl 50 over
    ''' Anzahl_Aufgaben 10 gives Maxpkt 5, and 20 / 5 gives 4. With Maxpkt 2 the result 10 is capped
    ''' at 8. The Double is rounded to the nearest integer when stored in the Short, so 20 / 3 ≈
    ''' 6.67 gives 7. No return type is declared, so callers receive an Object.
    ''' </summary>
    Function Bewertungsschluessel()

        Dim Maxpkt As Double
        Dim Bew As Short


        Maxpkt = Gesamtpunktzahl / Anzahl_Aufgaben

        Bew = Math.Min(20 / Maxpkt, 8)
        Return Bew
    End Function

#Region "Brettspiel"
    ''' <summary>
    ''' Shows who is playing. Player one always appears with Spielfiguren(4) and Spielerliste(1, 0).
    ''' For 2 or 3 players the further slots take Spielfiguren(5) and (6) and rows 2 and 3 of
    ''' Spielerliste. Any other AZ_Spieler value leaves only player one visible, with the singular
    ''' heading.
    ''' </summary>
    Sub Mitspieler_anzeigen()

        lb_Wer_spielt.Text = "Es spielt jetzt:"
        lb_Wer_spielt.Visible = True
        pb_Spieler_1.Visible = True
        lb_Spieler_1.Visible = True
        ' Slots 2 and 3 are hidden first so that a smaller game after a larger one does not leave
        ' earlier players on screen.
        pb_Spieler_2.Visible = False
        lb_Spieler_2.Visible = False
        pb_Spieler_3.Visible = False
        lb_Spieler_3.Visible = False

        pb_Spieler_1.Image = Spielfiguren(4)
        lb_Spieler_1.Text = Spielerliste(1, 0)
        Select Case AZ_Spieler
            Case 2
                lb_Wer_spielt.Text = "Es spielen jetzt:"
                pb_Spieler_2.Image = Spielfiguren(5)
                lb_Spieler_2.Text = Spielerliste(2, 0)
                pb_Spieler_2.Visible = True
                lb_Spieler_2.Visible = True
                pb_Spieler_3.Visible = False
                lb_Spieler_3.Visible = False
            Case 3
                lb_Wer_spielt.Text = "Es spielen jetzt:"
                pb_Spieler_2.Image = Spielfiguren(5)
                lb_Spieler_2.Text = Spielerliste(2, 0)
                pb_Spieler_3.Image = Spielfiguren(6)
                lb_Spieler_3.Text = Spielerliste(3, 0)
                pb_Spieler_2.Visible = True
                lb_Spieler_2.Visible = True
                pb_Spieler_3.Visible = True
                lb_Spieler_3.Visible = True

        End Select

    End Sub


#End Region

#Region "Grundeinstellungen"
    ''' <summary>
    ''' Toggles the board game from its quick label. Turning it off re-enables practice mode and
    ''' printing. Turning it on requires AZ_Spieler above 1 and applies the same restrictions as the
    ''' OK handler; otherwise a message says two players are needed.
    ''' </summary>
    Private Sub lb_Wuerfelspiel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Wuerfelspiel.Click
        If Brettspiel Then
            UebungenToolStripMenuItem1.Enabled = True
            AufgabenDruckenToolStripMenuItem.Enabled = True
            If Spielerzahl = 1 Then
                gb_Brettspiel.Enabled = False
            End If
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False
            lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Kein_Wuerfelspiel.jpg")
        Else
            If AZ_Spieler > 1 Then
                gb_Brettspiel.Enabled = True
                rb_Brettspiel_ja.Checked = True
                Brettspiel = True
                lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Wuerfelspiel.jpg")
                UebungenToolStripMenuItem1.Text = "Übungsmodus"
                Modus = False
                Zeitgrenze = False
                UebungenToolStripMenuItem1.Enabled = False
                AufgabenDruckenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Checked = False
                Ausgabe_Drucker = False
                lb_Datei.Visible = False
            Else
                UebungenToolStripMenuItem1.Enabled = True
                AufgabenDruckenToolStripMenuItem.Enabled = True
                gb_Brettspiel.Enabled = False
                rb_Brettspiel_nein.Checked = True
                Brettspiel = False
                lb_Wuerfelspiel.Image = Bild_laden(Pfad + "\Bilder\Kein_Wuerfelspiel.jpg")
                MessageBox.Show("Das Würfelspiel ist nur möglich, wenn mindestens 2 Spieler angemeldet sind")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches between one and three solution attempts, keeping rb_1_Versuch and rb_3_Versuche in
    ''' step so a later OK in the settings panel keeps the same choice.
    ''' </summary>
    Private Sub lb_LoesungsV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_LoesungsV.Click
        If Aufgaben_wiederholen Then
            Aufgaben_wiederholen = False
            lb_LoesungsV.Text = "Lösungs-" + Chr(13) + "versuche: 1"
            rb_1_Versuch.Checked = True
        Else
            rb_3_Versuche.Checked = True
            Aufgaben_wiederholen = True
            lb_LoesungsV.Text = "Lösungs-" + Chr(13) + "versuche: 3"
        End If
    End Sub

    ''' <summary>
    ''' Speech can always be switched off. It can be switched on only when worksheet printing is off
    ''' and the mode menu does not read Testmodus; otherwise it is forced off and a message is
    ''' shown.
    ''' </summary>
    Private Sub lb_Musik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Musik.Click
        If Musik Then
            lb_Musik.Text = "Sprache: aus"
            Musik = False
            rb_Sprache_nein.Checked = True
        Else
            If Ausgabe_Drucker = True Or UebungenToolStripMenuItem1.Text = "Testmodus" Then
                rb_Sprache_nein.Checked = True
                Musik = False
                lb_Musik.Text = "Sprache: aus"
                MessageBox.Show("Sprachbegleitung ist nur möglich, wenn 'Arbeitsblatt drucken' und 'Testmodus' ausgeschaltet sind")
            Else
                lb_Musik.Text = "Sprache: ein"
                Musik = True
                rb_Sprache_ja.Checked = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reopens the settings panel only when a catalogue file is loaded; Enter then triggers
    ''' bn_Grundeinstellungen_OK.
    ''' </summary>
    Private Sub lb_AZahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_AZahl.Click
        If Datei_geladen = False Then
            Exit Sub
        Else
            Menue_deaktivieren()
            gb_Grundeinstellungen.Visible = True
            AcceptButton = bn_Grundeinstellungen_OK
        End If

    End Sub

    ''' <summary>
    ''' The current order is read from the label text, so it must match the strings set in
    ''' bn_Grundeinstellungen_OK_Click exactly. Shuffling and restoring repeat the same Fragenummern
    ''' rebuild as there, and the radio buttons are updated to match.
    ''' </summary>
    Private Sub lb_Reihenfolge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Reihenfolge.Click

        Dim ZE, ZA As Short
        If Datei_geladen = False Then
            Exit Sub
        Else
            If lb_Reihenfolge.Text = "Fragen in" + Chr(13) + "Reihenfolge" Then
                Zufallszahlen_bestimmen(Fragenanfang, Fragenende)

                For ZE = Fragenanfang To Fragenende
                    Fragenummern(ZE, 1) = F_nummern(Zufallszahlen(ZE), 1)
                    Fragenummern(ZE, 2) = F_nummern(Zufallszahlen(ZE), 2)
                Next ZE
                lb_Reihenfolge.Text = "Fragen" + Chr(13) + "durcheinander"
                rb_zufall_ja.Checked = True
            Else
                For ZA = Fragenanfang To Fragenende
                    Fragenummern(ZA, 1) = F_nummern(ZA, 1)
                    Fragenummern(ZA, 2) = F_nummern(ZA, 2)
                    Zufallszahlen(ZA) = ZA
                Next
                lb_Reihenfolge.Text = "Fragen in" + Chr(13) + "Reihenfolge"
                rb_zufall_nein.Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Switches between typing the gap word and choosing it, keeping Luecke_schreiben, its radio
    ''' button and the label text in step.
    ''' </summary>
    Private Sub lb_Lueckenwort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort.Click
        If Luecke_schreiben = False Then
            Luecke_schreiben = True
            rb_L_schreiben_ja.Checked = True
            lb_Lueckenwort.Text = "Lückenwort" + Chr(13) + "schreiben"
        Else
            Luecke_schreiben = False
            rb_L_schreiben_nein.Checked = True
            lb_Lueckenwort.Text = "Lückenwort" + Chr(13) + "auswählen"
        End If

    End Sub

    ''' <summary>
    ''' Toggles spell checking in the same way, updating Rechtschreiben, its radio button and its
    ''' label together.
    ''' </summary>
    Private Sub lb_Rechtschreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Rechtschreiben.Click
        If Rechtschreiben Then
            Rechtschreiben = False
            rb_Rechtschreibpruefung_nein.Checked = True
            lb_Rechtschreiben.Text = "Rechtschreib-" + Chr(13) + "prüfung: nein"
        Else
            Rechtschreiben = True
            rb_Rechtschreibpruefung_ja.Checked = True
            lb_Rechtschreiben.Text = "Rechtschreib-" + Chr(13) + "prüfung: ja"
        End If
    End Sub

#End Region

End Class
