Partial Public Class Editor
    Inherits System.Windows.Forms.Form

#Region "Bearbeiten"
    ''' <summary>
    ''' Pastes the clipboard question over the slot at the current position (Fragenzaehler). The
    ''' Sichern_* calls must run before any array is written so that undo can restore the state from
    ''' before the paste.
    ''' </summary>
    Private Sub AusDerZwischenablageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusDerZwischenablageToolStripMenuItem.Click       'Frage einfügen
        Menue_deaktivieren()               'Das Menü wird ggf. zur Sicherheit einstweilig blockiert, damit zum Zeitpunkt der Ausführung dieses Eigenschaft nur diese Cursor-Funktion ausgeführt werden kann, dh. so als wäre sie eine beendete Routiine ("Ereignis") und wartet auf das nächste "Ereignis".
        Knoepfe_weg()                      'Die blauen Knöpfe werden ggf. gelöscht.
        Frage_eingefuegt = True            'eine Flagge wird gesetzt, durch die beim Beenden des Programms zur Sicherheit eine Meldung generiert wird, dass die Datei neu gespeichert werden sollte, falls diese nicht gesichert worden ist.
        RueckgaengigToolStripMenuItem.Enabled = True
        Sichern_Fragenummern()             'Die Reihenfolge der Fragen wird ggf. zur Sicherung auch unabhängig davon in der Routine zur Sicherung der soeben kopierten Frage festgeschrieben.
        Sichern_MC()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte MC-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        Sichern_LT()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte LT-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        Datei_gesichert = False

        Zielnummer = Fragenzaehler
        ' The shown question type now follows the clipboard, so a later add or remove graphic
        ' works on the pasted kind.
        Fragenkennung = Sicherung_Fragenkennung

        ' Any kind other than "MC" is handled as a fill-in-the-blank (LT) question.
        Select Case Sicherung_Fragenkennung
            Case "MC"
                MC_aktivieren()
                ' The arrays are filled after MC_kop_einfuegen and before Frage_anzeigen, because
                ' Frage_anzeigen reads them by the index stored in Fragenummern.
                MC_kop_einfuegen()
                Fragenummern(Zielnummer, 1) = "MC"
                Fragenummern(Zielnummer, 2) = Fragenzaehler_MC
                ' An MC entry has fields 0 to 5: the question, four answers and one more field.
                For Zaehler As Short = 0 To 5
                    Frage_Antwort_MC(Fragenzaehler_MC, Zaehler) = Sicherung_MC(Zaehler)
                Next
                Loesungsmuster(Fragenzaehler_MC) = Sicherung_MC_Loesung
                Zusatzbilder_Pfad_MC(Fragenzaehler_MC) = Sicherung_Z_MC
                Zusatzbilder_MC(Fragenzaehler_MC) = Sicherung_Zusatzbild_MC
                Bewertung_MC(Fragenzaehler_MC) = Sicherung_MC_Bewertung
                Frage_anzeigen(Zielnummer)
            Case Else
                LT_aktivieren()
                LT_kop_einfuegen()
                Fragenummern(Zielnummer, 1) = "LT"
                Fragenummern(Zielnummer, 2) = Fragenzaehler_LT
                ' An LT entry has fields 0 to 7. Frage_anzeigen_LT shows 0 (text) and 1 to 6 (gap
                ' words), but all eight are copied.
                For Zaehler As Short = 0 To 7
                    Frage_Antwort_LT(Fragenzaehler_LT, Zaehler) = Sicherung_LT(Zaehler)
                Next
                Zusatzbilder_Pfad_LT(Fragenzaehler_LT) = Sicherung_Z_LT
                Zusatzbilder_LT(Fragenzaehler_LT) = Sicherung_Zusatzbild_LT
                Bewertung_LT(Fragenzaehler_LT) = Sicherung_LT_Bewertung
                Frage_anzeigen_LT(Zielnummer)
                ' Anfangsbuchstabe uses indices 1 to 4, not 0 to 3.
                For Zaehler As Short = 1 To 4
                    Anfangsbuchstabe(Fragenzaehler_LT, Zaehler) = Sicherung_Abuchstabe(Zaehler)
                Next
        End Select
        lb_Meldung.Text = "Frage eingefügt."
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub

    ''' <summary>
    ''' Copying alone leaves Datei_gesichert unchanged, because the catalog itself is not modified.
    ''' </summary>
    Private Sub FrageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrageKopierenToolStripMenuItem.Click     'Frage kopieren
        Knoepfe_weg()                      'Die blauen Knöpfe werden ggf. gelöscht.
        Frage_kopieren()
        lb_Meldung.Text = "Frage kopiert."
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub
    ''' <summary>
    ''' Fills the Sicherung_* buffers from the question at the current position. The buffers keep
    ''' this copy until the next copy or cut, so several pastes insert the same question.
    ''' </summary>
    Sub Frage_kopieren()
        Frage_kopiert = True               'Wenn Fragen kopiert wurden, dann kann beim Beenden des Programms der Nutzer gefragt werden, ob das Lernprogramm gespeichert werden soll, eine Flagge wird gesetzt, welche diese Bedingung überwacht.
        Menue_deaktivieren()               'Das Menü wird ggf. zur Sicherheit einstweilig blockiert, damit nur diese Cursor-Funktion stattfindet
        LW = 810

        AusDerZwischenablageToolStripMenuItem.Enabled = True
        ' Fragenummern(pos, 1) holds the kind and Fragenummern(pos, 2) holds the index into the MC
        ' or LT arrays. For example, position 3 stored as ("MC", 2) refers to MC question 2.
        Sicherung_Fragenkennung = Fragenummern(Fragenzaehler, 1) 'Die Fragen-Kennung der Frage wird in der Zwischen-Speicher angelegt (z.B. "MC"). Dieange-zeigte Frage bleibt unverändert.

        If Sicherung_Fragenkennung = "MC" Then 'Hat die Frage die Kennung "MC", dann folgen die folgende Anweisungen.
            Frage_MC_kopieren()
        Else
            Frage_LT_kopieren()        'Hat die Frage die Kennung "LT", dann folgen die folgende Anweisungen.
        End If
    End Sub                                'Das ist das Ende dieser Eigenschaft
    ''' <summary>
    ''' The index comes from Fragenummern(Fragenzaehler, 2), not from Fragenzaehler, because MC and
    ''' LT questions are numbered separately.
    ''' </summary>
    Sub Frage_MC_kopieren()
        For Zähler As Short = 0 To 5
            Sicherung_MC(Zähler) = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), Zähler)
        Next
        Sicherung_Z_MC = Zusatzbilder_Pfad_MC(Fragenummern(Fragenzaehler, 2))
        Sicherung_Zusatzbild_MC = Zusatzbilder_MC(Fragenummern(Fragenzaehler, 2))
        Sicherung_MC_Bewertung = Bewertung_MC(Fragenummern(Fragenzaehler, 2))
        Sicherung_MC_Loesung = Loesungsmuster(Fragenummern(Fragenzaehler, 2))
    End Sub
    Sub Frage_LT_kopieren()
        For Zähler As Short = 0 To 7
            Sicherung_LT(Zähler) = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Zähler)
        Next
        Sicherung_Z_LT = Zusatzbilder_Pfad_LT(Fragenummern(Fragenzaehler, 2))
        Sicherung_Zusatzbild_LT = Zusatzbilder_LT(Fragenummern(Fragenzaehler, 2))
        Sicherung_LT_Bewertung = Bewertung_LT(Fragenummern(Fragenzaehler, 2))
        For Zähler As Short = 1 To 4
            Sicherung_Abuchstabe(Zähler) = Anfangsbuchstabe(Fragenummern(Fragenzaehler, 2), Zähler)
        Next
    End Sub


    ''' <summary>
    ''' Cut copies the current question into the buffers first and then deletes it, so the deleted
    ''' question can be pasted again.
    ''' </summary>
    Private Sub FrageAusschneidenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrageAusschneidenToolStripMenuItem.Click     'Frage kopieren und löschen
        ' The last remaining question cannot be cut, so a catalog never drops below one question
        ' here. Bearbeiten_aktivieren uses the same limit for delete and insert.
        If Anzahl_Aufgaben < 2 Then Exit Sub
        Knoepfe_weg()                      'Die blauen Knöpfe werden ggf. gelöscht.
        Menue_deaktivieren()               'Das Menü wird ggf. zur Sicherheit einstweilig blockiert, damit nur diese Cursor-Funktion stattfindet
        LW = 810

        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Frage ausschneiden)"
        AusDerZwischenablageToolStripMenuItem.Enabled = True
        Sichern_Fragenummern()             'Die Reihenfolge der Fragen wird ggf. zur Sicherung auch unabhängig davon in der Routine zur Sicherung der soeben kopierten Frage festgeschrieben.
        Sichern_MC()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte MC-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        Sichern_LT()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte LT-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        Datei_gesichert = False
        ' This must run before any deletion, while Fragenzaehler still points at the question
        ' being cut.
        Frage_kopieren()                   'Die Frage wird kopiert dh. in der der Zwischenablage gesichert,.

        ' Fragenzaehler_MC or Fragenzaehler_LT must be set to the array index before
        ' Frage_Loeschen_MC or Frage_Loeschen_LT is called.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_MC()
        Else
            Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_LT()
        End If
        If Fragenzaehler = Anzahl_Aufgaben Then Fragenzaehler -= 1 'Wenn die Frage mit der höchsten Frage-Nr gelöscht wurde, muss der Fragen-Zeiger vor-zurück gestellt werden.
        ' After the deletion the type at Fragenzaehler is read again, because the position can now
        ' hold a question of the other type.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            MC_aktivieren()
            Frage_anzeigen(Fragenzaehler)
        Else
            LT_aktivieren()
            Frage_anzeigen_LT(Fragenzaehler)
        End If
        If Fragenzaehler = Anzahl_Aufgaben Then bn_vorwaerts.Visible = False 'Eine Vorwärts Knopf muss inaktiv gestellt werden, wenn die Frage mit der höchsten Nummer (= der Anzahl der Aufgaben) angezeigt wird, und umgekehrt.
        Frage_geloescht = True
        Anzahl_Aufgaben -= 1
        ' The back button shows only when an earlier question is left to go back to, so it is
        ' hidden at question 1 however many questions remain.
        If Fragenzaehler <= 1 Then
            bn_zurueck.Visible = False
        Else
            bn_zurueck.Visible = True
        End If
        lb_Meldung.Text = "Frage kopiert und gelöscht."

        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub

    Private Sub GrafikEntfernenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrafikEntfernenToolStripMenuItem.Click        'Eine vorhandene Grafik entfernen

        Knoepfe_weg()                      'Die blauen Knöpfe werden ggf. gelöscht.
        Menue_deaktivieren()               'Das Menü wird ggf. zur Sicherheit einstweilig blockiert, damit nur diese Cursor-Funktion stattfindet
        LW = 84

        Datei_gesichert = False
        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Grafik entfernen)"
        Sichern_Fragenummern()             'Die Reihenfolge der Fragen wird ggf. zur Sicherung auch unabhängig davon in der Routine zur Sicherung der soeben kopierten Frage festgeschrieben.
        Sichern_MC()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte MC-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        Sichern_LT()                       'Ebenso wird eine mit Strg+c zwischen-gespeicherte LT-Frage auch unabhängig davon gesichert (d.h. als Sicherung der weiterhin in der Zwischen-Speicher gehaltenen Frage).
        ' The picture box is cleared, and the stored path is set to "kein Bild". Frage_anzeigen
        ' and Frage_anzeigen_LT test for this exact string to decide whether to show a picture.
        pb_Zusatz.Image = Nothing          'Grafik wird gelöscht
        ' Only "LT" selects the LT arrays; any other Fragenkennung is treated as MC.
        If Fragenkennung = "LT" Then
            Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
            Zusatzbilder_Pfad_LT(Fragenzaehler_LT) = "kein Bild"
            Zusatzbilder_LT(Fragenzaehler_LT) = Nothing
        Else
            Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
            Zusatzbilder_Pfad_MC(Fragenzaehler_MC) = "kein Bild"
            Zusatzbilder_MC(Fragenzaehler_MC) = Nothing
        End If
        lb_Meldung.Text = "Grafik entfernt"
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub

    Private Sub GrafikHinzufügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrafikHinzufügenToolStripMenuItem.Click     'Eine einzufügende Grafik suchen
        Dim Datei As String = ""
        Dim Pfad As String
        Knoepfe_weg()                      'Die blauen Knöpfe werden ggf. gelöscht.
        Menue_deaktivieren()               'Das Menü wird ggf. zur Sicherheit einstweilig blockiert, damit nur diese Cursor-Funktion stattfindet
        LW = 84

        Using Dateisuche As New OpenFileDialog()                                                       'Datei zum Öffnen auswählen

            Dateisuche.Filter = "JPEG (*.jpg)|*.jpg|BMP (*.bmp)|*.bmp|TIFF (*.tif)|*.tif|Alle Dateien (*.*)|*.*" 'Filter festlegen
            If Dateisuche.ShowDialog() = DialogResult.OK Then 'Dateisuche öffnen und bei Click auf "Öffnen" folgende Befehle ausführen
                ' The catalog is marked unsaved only when a file was chosen. Cancelling the dialog
                ' changes no data.
                Datei_gesichert = False
                Pfad = Dateisuche.FileName     'Get Dateinamen und Pfad
                ' Only the file name without its folder is stored as the picture path. The image
                ' itself is loaded at once from the full path.
                Datei = Dateisuche.SafeFileName  'Get Dateiname
                If Fragenkennung = "LT" Then
                    Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
                    Zusatzbilder_Pfad_LT(Fragenzaehler_LT) = Datei
                    Zusatzbilder_LT(Fragenzaehler_LT) = Bild_laden(Pfad)
                    pb_Zusatz.Image = Zusatzbilder_LT(Fragenzaehler_LT)
                Else
                    Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
                    Zusatzbilder_Pfad_MC(Fragenzaehler_MC) = Datei
                    Zusatzbilder_MC(Fragenzaehler_MC) = Bild_laden(Pfad)
                    pb_Zusatz.Image = Zusatzbilder_MC(Fragenzaehler_MC)
                End If

            End If
        End Using
        lb_Meldung.Text = "Grafik eingefügt."
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub

    ''' <summary>
    ''' If there are unsaved changes, the editor stays open and only the save panel is shown, with
    ''' Editor_beenden set. Editor_wird_beendet is called here only when the file is already saved.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click 'Zurück zum Startmenü
        'Beim Klicken des Menüpunktes Beenden ("Zurück zum Startmenü") wird der Nutzer, wenn die Datei nicht gesichert ist, gefragt, ob das Lernprogramm gespeichert werden soll, womit die letzte Änderung per Speicherung konserviert wird.
        If Datei_gesichert = False Then
            Editor_beenden = True
            gb_speichern.Visible = True
        Else
            Editor_wird_beendet()
        End If

    End Sub
    ''' <summary>
    ''' Puts the start form back into the "no catalog loaded" state: starting the game is disabled
    ''' and the menu offers to create a catalog.
    ''' </summary>
    Sub Editor_wird_beendet()
        Form_Start.FragenkatalogErstellenToolStripMenuItem.Text = "Fragenkatalog erstellen"
        Form_Start.Lernspiel_startenMenueItem.Enabled = False
        Form_Start.Datei_geladen = False
        Form_Start.lb_Aufgabenzahl.Enabled = False
        Form_Start.Einstellungen()
        Me.Close()
        Form_Start.Show()
        Form_Start.Text = "Spiel des Wissens (kein Fragenkatalog)"
    End Sub
#End Region

    ''' <summary>
    ''' Hands the editor's catalog to Form_Start, covering slots 1 to 50 of every array. The arrays
    ''' therefore need index 50, and slot 0 is not transferred.
    ''' </summary>
    Sub Leersub()
        Dim Punkte_MC As Short = 0
        Dim Punkte_LT As Short = 0
        Form_Start.FragenkatalogErstellenToolStripMenuItem.Text = "Fragenkatalog bearbeiten"
        Form_Start.Lernspiel_startenMenueItem.Enabled = True
        Form_Start.Anzahl_Aufgaben = Anzahl_Aufgaben
        Form_Start.Nummer_letzte_Frage = Anzahl_Aufgaben
        Form_Start.Katalogname = Katalogname
        Form_Start.Fachgebiet = Fachgebiet
        ' The playable range is the whole catalog, from question 1 to Anzahl_Aufgaben.
        Form_Start.Fragenanfang = 1
        Form_Start.Fragenende = Anzahl_Aufgaben
        Form_Start.Gesamtpunktzahl = 0
        For Zaehler As Short = 1 To 50
            Form_Start.Bewertung_MC(Zaehler) = CShort(Val(Bewertung_MC(Zaehler)))
            Form_Start.Bewertung_LT(Zaehler) = CShort(Val(Bewertung_LT(Zaehler)))
            ' The total adds the MC and LT score of every slot, and empty scores count as 0. For
            ' example, MC slot 1 = "3" and LT slot 1 = "2" adds 5. With no questions the total
            ' stays 0.
            If Anzahl_Aufgaben > 0 Then
                If Bewertung_MC(Zaehler) <> "" Or Bewertung_MC(Zaehler) <> Nothing Then
                    Punkte_MC = CShort(Bewertung_MC(Zaehler))
                Else
                    Punkte_MC = 0
                End If
                If Bewertung_LT(Zaehler) <> "" Or Bewertung_LT(Zaehler) <> Nothing Then
                    Punkte_LT = CShort(Bewertung_LT(Zaehler))
                Else
                    Punkte_LT = 0
                End If
                Form_Start.Gesamtpunktzahl += Punkte_MC + Punkte_LT
            End If
            Form_Start.Zusatzbilder_LT(Zaehler) = Zusatzbilder_LT(Zaehler)
            Form_Start.Zusatzbilder_MC(Zaehler) = Zusatzbilder_MC(Zaehler)
            Form_Start.Zusatzbilder_Pfad_LT(Zaehler) = Zusatzbilder_Pfad_LT(Zaehler)
            Form_Start.Zusatzbilder_Pfad_MC(Zaehler) = Zusatzbilder_Pfad_MC(Zaehler)
            Form_Start.Loesungsmuster(Zaehler) = Loesungsmuster(Zaehler)
            Form_Start.Fragenummern(Zaehler, 1) = Fragenummern(Zaehler, 1)
            Form_Start.Fragenummern(Zaehler, 2) = Fragenummern(Zaehler, 2)
            For Buchstabe As Short = 1 To 4
                Form_Start.Anfangsbuchstabe(Zaehler, Buchstabe) = Anfangsbuchstabe(Zaehler, Buchstabe)
            Next
            ' MC fields 0 to 5 are copied. LT fields 6 and 7 are copied separately below, so LT
            ' gets all of fields 0 to 7.
            For Feld As Short = 0 To 5
                Form_Start.Frage_Antwort_LT(Zaehler, Feld) = Frage_Antwort_LT(Zaehler, Feld)
                Form_Start.Frage_Antwort_MC(Zaehler, Feld) = Frage_Antwort_MC(Zaehler, Feld)
            Next
            Form_Start.Frage_Antwort_LT(Zaehler, 6) = Frage_Antwort_LT(Zaehler, 6)
            Form_Start.Frage_Antwort_LT(Zaehler, 7) = Frage_Antwort_LT(Zaehler, 7)
        Next
        Uebungsblatt.Anfangswerte()
        Editor_beenden = False
        ' An empty catalog leaves the start form in the "create catalog" state, with the game and
        ' level menu items disabled.
        If Anzahl_Aufgaben = 0 Then
            Form_Start.Lernspiel_startenMenueItem.Enabled = False
            Form_Start.FragenkatalogErstellenToolStripMenuItem.Text = "Fragenkatalog erstellen"
            Form_Start.Datei_geladen = False
            Form_Start.LevelEinstellenToolStripMenuItem.Enabled = False
        Else
            Form_Start.Datei_geladen = True
        End If
        ' The editor is hidden, not closed, so its arrays stay in memory.
        Me.Hide()
        Form_Start.Show()
    End Sub

    Sub Bearbeiten_deaktivieren()
        Frage_LoeschenToolStripMenuItem.Enabled = False
        FrageAendernToolStripMenuItem.Enabled = False
        FrageEinfuegenToolStripMenuItem.Enabled = False
        GrafikBearbeitenToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Changing a question and editing its graphic need at least one question. Deleting and
    ''' inserting need more than one, which matches the cut limit. Nothing is disabled here;
    ''' Bearbeiten_deaktivieren does that.
    ''' </summary>
    Sub Bearbeiten_aktivieren()
        If Anzahl_Aufgaben >= 1 Then
            FrageAendernToolStripMenuItem.Enabled = True
            GrafikBearbeitenToolStripMenuItem.Enabled = True
        End If
        If Anzahl_Aufgaben > 1 Then
            Frage_LoeschenToolStripMenuItem.Enabled = True
            FrageEinfuegenToolStripMenuItem.Enabled = True
        End If
    End Sub

    Sub LT_aktivieren()
        LT_Felder_zurueck()
        MC_Felder_loeschen()
        tb_Lueckenwort_1.Visible = True
        tb_Lueckenwort_2.Visible = True
        tb_Lueckenwort_3.Visible = True
        tb_Lueckenwort_4.Visible = True
        tb_Lueckenwort_5.Visible = True
        tb_Lueckenwort_6.Visible = True
        rt_Text.Visible = True
        pb_Zusatz.Visible = True
    End Sub

    ''' <summary>
    ''' The LT fields are hidden before the MC fields are shown, because both types share pb_Zusatz
    ''' and the same form area.
    ''' </summary>
    Sub MC_aktivieren()
        MC_Felder_zurueck()
        LT_Felder_loeschen()
        tb_Frage_MC.Visible = True
        tb_Kreuz1.Visible = True
        tb_Kreuz2.Visible = True
        tb_Kreuz3.Visible = True
        tb_Kreuz4.Visible = True
        tb_MC_Antwort_1.Visible = True
        tb_MC_Antwort_2.Visible = True
        tb_MC_Antwort_3.Visible = True
        tb_MC_Antwort_4.Visible = True
        pb_Zusatz.Visible = True
    End Sub

    Sub MC_Felder_loeschen()
        tb_Frage_MC.Visible = False
        tb_Kreuz1.Visible = False
        tb_Kreuz2.Visible = False
        tb_Kreuz3.Visible = False
        tb_Kreuz4.Visible = False
        tb_MC_Antwort_1.Visible = False
        tb_MC_Antwort_2.Visible = False
        tb_MC_Antwort_3.Visible = False
        tb_MC_Antwort_4.Visible = False
        pb_Zusatz.Visible = False
    End Sub

    Sub MC_Aenderbar()
        tb_Frage_MC.ReadOnly = False
        tb_Kreuz1.ReadOnly = False
        ' A single space in a cross box stands for an unmarked position in Loesungsmuster. It is
        ' cleared so the editable box starts empty.
        If tb_Kreuz1.Text = " " Then tb_Kreuz1.Text = ""
        tb_Kreuz2.ReadOnly = False
        If tb_Kreuz2.Text = " " Then tb_Kreuz2.Text = ""
        tb_Kreuz3.ReadOnly = False
        If tb_Kreuz3.Text = " " Then tb_Kreuz3.Text = ""
        tb_Kreuz4.ReadOnly = False
        If tb_Kreuz4.Text = " " Then tb_Kreuz4.Text = ""
        tb_MC_Antwort_1.ReadOnly = False
        tb_MC_Antwort_2.ReadOnly = False
        tb_MC_Antwort_3.ReadOnly = False
        tb_MC_Antwort_4.ReadOnly = False
        bn_abschliessen.Visible = True
    End Sub

    Sub MC_nur_lesen()
        tb_Frage_MC.ReadOnly = True
        tb_Kreuz1.ReadOnly = True
        tb_Kreuz2.ReadOnly = True
        tb_Kreuz3.ReadOnly = True
        tb_Kreuz4.ReadOnly = True
        tb_MC_Antwort_1.ReadOnly = True
        tb_MC_Antwort_2.ReadOnly = True
        tb_MC_Antwort_3.ReadOnly = True
        tb_MC_Antwort_4.ReadOnly = True
        bn_abschliessen.Visible = False
    End Sub

    Sub MC_Felder_zurueck()
        tb_Frage_MC.Text = ""
        tb_Kreuz1.Text = ""
        tb_Kreuz2.Text = ""
        tb_Kreuz3.Text = ""
        tb_Kreuz4.Text = ""
        tb_MC_Antwort_1.Text = ""
        tb_MC_Antwort_2.Text = ""
        tb_MC_Antwort_3.Text = ""
        tb_MC_Antwort_4.Text = ""
        pb_Zusatz.Image = Nothing
    End Sub

    Sub LT_Felder_loeschen()
        tb_Lueckenwort_1.Visible = False
        tb_Lueckenwort_2.Visible = False
        tb_Lueckenwort_3.Visible = False
        tb_Lueckenwort_4.Visible = False
        tb_Lueckenwort_5.Visible = False
        tb_Lueckenwort_6.Visible = False
        rt_Text.Visible = False
        pb_Zusatz.Visible = False
        bn_Luecke.Visible = False
        bn_abschliessen.Visible = False
        gb_Anfangsbuchstabe.Visible = False
    End Sub

    Sub LT_Felder_zurueck()
        Luecken_zurücksetzen()
        rt_Text.Text = ""
        pb_Zusatz.Image = Nothing
    End Sub

    Sub Luecken_zurücksetzen()
        tb_Lueckenwort_1.Text = ""
        tb_Lueckenwort_2.Text = ""
        tb_Lueckenwort_3.Text = ""
        tb_Lueckenwort_4.Text = ""
        tb_Lueckenwort_5.Text = ""
        tb_Lueckenwort_6.Text = ""
    End Sub

    Sub LT_Aenderbar()
        rt_Text.ReadOnly = False
    End Sub

    Sub LT_Lücken_Write()
        tb_Lueckenwort_1.ReadOnly = False
        tb_Lueckenwort_2.ReadOnly = False
        tb_Lueckenwort_3.ReadOnly = False
        tb_Lueckenwort_4.ReadOnly = False
        tb_Lueckenwort_5.ReadOnly = False
        tb_Lueckenwort_6.ReadOnly = False
    End Sub

    Sub LT_nur_lesen()
        tb_Lueckenwort_1.ReadOnly = True
        tb_Lueckenwort_2.ReadOnly = True
        tb_Lueckenwort_3.ReadOnly = True
        tb_Lueckenwort_4.ReadOnly = True
        tb_Lueckenwort_5.ReadOnly = True
        tb_Lueckenwort_6.ReadOnly = True
        rt_Text.ReadOnly = True
        bn_abschliessen.Visible = False
    End Sub

    ''' <summary>
    ''' Zahl is the position in the catalog order, and Nummer is the index into the MC arrays.
    ''' </summary>
    Sub Frage_anzeigen(ByVal Zahl As Short)
        Dim Nummer As Short = CShort(Fragenummern(Zahl, 2))
        tb_Frage_MC.Text = Frage_Antwort_MC(Nummer, 0)
        tb_MC_Antwort_1.Text = Frage_Antwort_MC(Nummer, 1)
        tb_MC_Antwort_2.Text = Frage_Antwort_MC(Nummer, 2)
        tb_MC_Antwort_3.Text = Frage_Antwort_MC(Nummer, 3)
        tb_MC_Antwort_4.Text = Frage_Antwort_MC(Nummer, 4)
        ' Loesungsmuster holds one character per cross box and needs at least four characters. If
        ' it is shorter, Substring throws, a message is shown, and the picture and button focus
        ' are not updated.
        Try
            tb_Kreuz1.Text = Loesungsmuster(Nummer).Substring(0, 1)
            tb_Kreuz2.Text = Loesungsmuster(Nummer).Substring(1, 1)
            tb_Kreuz3.Text = Loesungsmuster(Nummer).Substring(2, 1)
            tb_Kreuz4.Text = Loesungsmuster(Nummer).Substring(3, 1)
        Catch ex As Exception
            MessageBox.Show("Nicht identifizierbarer Fehler!", ex.Message)
            Exit Sub
        End Try
        pb_Zusatz.Visible = True
        If Zusatzbilder_Pfad_MC(Nummer) <> "kein Bild" Then
            pb_Zusatz.Image = Zusatzbilder_MC(Nummer)
        Else
            pb_Zusatz.Image = Nothing
        End If
        ' Focus goes to the forward button unless the last question is shown.
        If Fragenzaehler < Anzahl_Aufgaben Then
            bn_vorwaerts.Select()
        Else
            bn_zurueck.Select()
        End If
        lb_Aufforderung.Text = "Hier ist die " & Fragenzaehler & ". Frage des Fragenkataloges '" & Katalogname & "' aus dem Fachgebiet '" & Fachgebiet & "'."
    End Sub

    ''' <summary>
    ''' Zahl is the position in the catalog order, and Nummer is the index into the LT arrays. Field
    ''' 0 is the text with gaps, and fields 1 to 6 are the gap words.
    ''' </summary>
    Sub Frage_anzeigen_LT(ByVal Zahl As Short)
        Dim Nummer As Short = CShort(Fragenummern(Zahl, 2))
        tb_Lueckenwort_1.Text = Frage_Antwort_LT(Nummer, 1)
        tb_Lueckenwort_2.Text = Frage_Antwort_LT(Nummer, 2)
        tb_Lueckenwort_3.Text = Frage_Antwort_LT(Nummer, 3)
        tb_Lueckenwort_4.Text = Frage_Antwort_LT(Nummer, 4)
        tb_Lueckenwort_5.Text = Frage_Antwort_LT(Nummer, 5)
        tb_Lueckenwort_6.Text = Frage_Antwort_LT(Nummer, 6)
        rt_Text.Text = Frage_Antwort_LT(Nummer, 0)
        If Zusatzbilder_Pfad_LT(Nummer) <> "kein Bild" Then
            pb_Zusatz.Image = Zusatzbilder_LT(Nummer)
        Else
            pb_Zusatz.Image = Nothing
        End If
        pb_Zusatz.Visible = True
        lb_Aufforderung.Text = "Hier ist die " & Fragenzaehler & ". Frage des Fragenkataloges '" & Katalogname & "' aus dem Fachgebiet '" & Fachgebiet & "'."
    End Sub

End Class
