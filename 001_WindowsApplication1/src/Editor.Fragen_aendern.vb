' Saves the question catalogue to disk and edits it in memory, with delete, insert, change and
' remove-all operations and a one-step undo. Questions live in two parallel stores:
' multiple-choice rows (Frage_Antwort_MC, Loesungsmuster, Bewertung_MC, Zusatzbilder_MC) and
' gap-text rows (Frage_Antwort_LT, Anfangsbuchstabe, Bewertung_LT, Zusatzbilder_LT). Fragenummern
' ties them together by mapping each catalogue position to a type tag "MC" or "LT" and an index
' into that type's rows. Every editing handler first snapshots the state with
' Sichern_Fragenummern, Sichern_MC and Sichern_LT, and the undo handler copies those Sicherung_
' arrays back. Insert and delete shift rows in both the type store and Fragenummern, and move the
' later indexes of the same type up or down by one.
Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Speicherpfad is joined directly to the file names, so it must already end with a path
    ''' separator. The three text blocks are built first, then written, and then the images are
    ''' copied into a Bilder subfolder.
    ''' </summary>
    Sub Katalog_speichern(ByVal Speicherpfad As String)
        Frageninfo_erstellen()
        MC_Texte_erstellen()
        L_Texte_erstellen()
        Dim s As String
        Try
            ' s tracks which file is being written, but only ex.Message is shown on failure, and
            ' it is passed as the caption of the message box.
            s = Speicherpfad & "MC_Texte.txt"
            IO.File.WriteAllText(s, MC_Text)
            s = Speicherpfad & "L_Texte.txt"
            IO.File.WriteAllText(s, LT_Text)
            s = Speicherpfad & "Fragen.inf"
            IO.File.WriteAllText(s, Frageninfo)
        Catch ex As Exception
            ' On a write failure the previous save path is restored, the browse button and menus
            ' come back, and the method returns before any image is written or Datei_gesichert is
            ' set.
            Pfad_zum_Speichern = Sicherung_Pfad
            bn_durchsuchen.Enabled = True
            gb_Dateien.Visible = False
            Menue_aktivieren()
            MessageBox.Show("Ungültiger Pfad! Datei nicht gespeichert.", ex.Message)
            Knoepfe_an()
            Return
        End Try
        ' Ende_feststellen("MC") gives the upper bound of the MC rows scanned for images below.
        Dim Ende_MC As Short = Ende_feststellen("MC")
        Try
            IO.Directory.CreateDirectory(Speicherpfad & "Bilder\")
        Catch ex As Exception
            Pfad_zum_Speichern = Sicherung_Pfad
            bn_durchsuchen.Enabled = True
            gb_Dateien.Visible = False
            Menue_aktivieren()
            MessageBox.Show("Fragenkatalog speichern an diesem Ort nicht möglich!", ex.Message)
            Knoepfe_an()
            Return
        End Try

        ' Each MC row with a picture name other than "kein Bild" is written under Bilder\ by that
        ' name. A file that already exists there is kept and not overwritten.
        For i As Short = 1 To Ende_MC
            If Zusatzbilder_Pfad_MC(i) <> "kein Bild" Then
                Try
                    If Not System.IO.File.Exists(Speicherpfad & "Bilder\" & Zusatzbilder_Pfad_MC(i)) Then
                        Bild_speichern(Zusatzbilder_MC(i), Speicherpfad & "Bilder\" & Zusatzbilder_Pfad_MC(i))
                    End If
                Catch ex As Exception
                    ' Unlike the text-file failure, this resets the save path to the
                    ' Fragenkataloge folder under Pfad. The text files written above stay on disk.
                    Pfad_zum_Speichern = Pfad & "\Fragenkataloge"
                    bn_durchsuchen.Enabled = True
                    Menue_aktivieren()
                    MessageBox.Show("Ungültiger Bildpfad! Bild(er) nicht gespeichert.", ex.Message)
                    Knoepfe_an()
                    Return
                End Try
            End If
        Next
        ' The same image pass runs for the gap-text rows, bounded by Ende_feststellen("LT").
        Dim Ende_LR As Short = Ende_feststellen("LT")
        For i As Short = 1 To Ende_LR
            If Zusatzbilder_Pfad_LT(i) <> "kein Bild" Then
                Try
                    If Not System.IO.File.Exists(Speicherpfad & "Bilder\" & Zusatzbilder_Pfad_LT(i)) Then
                        Bild_speichern(Zusatzbilder_LT(i), Speicherpfad & "Bilder\" & Zusatzbilder_Pfad_LT(i))

                    End If
                Catch ex As Exception
                    Pfad_zum_Speichern = Pfad & "\Fragenkataloge"
                    bn_durchsuchen.Enabled = True
                    Menue_aktivieren()
                    MessageBox.Show("Ungültiger Bildpfad! Bild(er) nicht gespeichert.", ex.Message)
                    Knoepfe_an()
                    Return
                End Try
            End If
        Next
        ' The catalogue counts as saved only once every file and image has been written without an
        ' exception.
        Datei_gesichert = True
        lb_Meldung.Text = "Datei gespeichert"
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub
    ''' <summary>
    ''' Undo has a single level: the menu item is disabled and its label reset, so a second undo
    ''' needs a new snapshot from another edit. The restored state is marked unsaved.
    ''' </summary>
    Private Sub RueckgaengigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RueckgaengigToolStripMenuItem.Click
        RueckgaengigToolStripMenuItem.Enabled = False
        RueckgaengigToolStripMenuItem.Text = "rückgängig"
        Datei_gesichert = False
        If Frage_geloescht = True Then Frage_geloescht = False
        If Frage_eingefuegt = True Then Frage_eingefuegt = False
        If Aenderung = True Then Aenderung = False
        ' After a normal edit the saved position is restored. After a remove-all, the position is
        ' forced to 1 below, because the position saved before the removal is not used.
        If Katalog_entfernt <> True Then Fragenzaehler = Sicherung_Fragenzaehler
        Anzahl_Aufgaben = Sicherung_Anzahl_Aufgaben
        ' Entfernen cleared the catalogue name and subject, so they are taken back from
        ' Form_Start, but only when that form reports a loaded file.
        If Katalog_entfernt = True Then
            Katalog_entfernt = False
            Datei_geladen = Form_Start.Datei_geladen
            If Datei_geladen = True Then
                Katalogname = Form_Start.Katalogname
                Fachgebiet = Form_Start.Fachgebiet
            End If
            Fragenzaehler = 1
            bn_LT_Text.Visible = False
            bn_MC_Text.Visible = False
        End If

        ' Rows 1 to 50 of every store are copied back from the snapshot, which matches the
        ' 50-question limit enforced by the insert methods.
        Dim f As Short
        For f = 1 To 50
            Fragenummern(f, 1) = Sicherung_Fragenummern(f, 1)
            Fragenummern(f, 2) = Sicherung_Fragenummern(f, 2)
            Dim Spalte As Short
            For Spalte = 0 To 5
                Frage_Antwort_MC(f, Spalte) = Sicherung_Frage_Antwort_MC(f, Spalte)
                Frage_Antwort_LT(f, Spalte) = Sicherung_Frage_Antwort_LT(f, Spalte)
            Next
            ' Gap-text rows have two extra columns, 6 and 7. Column 7 holds the gap count read by
            ' the change handler.
            Frage_Antwort_LT(f, 6) = Sicherung_Frage_Antwort_LT(f, 6)
            Frage_Antwort_LT(f, 7) = Sicherung_Frage_Antwort_LT(f, 7)
            For Spalte = 1 To 4
                Anfangsbuchstabe(f, Spalte) = Sicherung_Anfangsbuchstabe(f, Spalte)
            Next
            Loesungsmuster(f) = Sicherung_Loesungsmuster(f)
            Bewertung_MC(f) = Sicherung_Bewertung(f)
            Zusatzbilder_Pfad_MC(f) = Sicherung_Zusatzbilder_Pfad_MC(f)
            Zusatzbilder_MC(f) = Sicherung_Zusatzbilder_MC(f)
            Bewertung_LT(f) = Sicherung_Bewertung_LT(f)
            Zusatzbilder_Pfad_LT(f) = Sicherung_Zusatzbilder_Pfad_LT(f)
            Zusatzbilder_LT(f) = Sicherung_Zusatzbilder_LT(f)
        Next
        ' The forward button is always shown again. The back button is hidden only when the
        ' restored position is the first question.
        bn_vorwaerts.Visible = True
        bn_zurueck.Visible = True

        ' The type tag of the current position chooses which editor panel and display routine are
        ' used.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            MC_aktivieren()
            Frage_anzeigen(Fragenzaehler)
        Else
            LT_aktivieren()
            Frage_anzeigen_LT(Fragenzaehler)
        End If
        If Fragenzaehler <= 1 Then
            bn_zurueck.Visible = False
        Else
            bn_zurueck.Visible = True
        End If
    End Sub

    Private Sub FragenkatalogEntfernenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FragenkatalogEntfernenToolStripMenuItem.Click
        RueckgaengigToolStripMenuItem.Enabled = True
        ' An unsaved catalogue is not removed. The save group box is shown instead, and the undo
        ' item is still enabled.
        If Datei_gesichert = False Then
            gb_speichern.Visible = True
        Else
            Sichern_Fragenummern()
            Sichern_MC()
            Sichern_LT()
            Entfernen()
        End If
    End Sub
    ''' <summary>
    ''' Resets the editor to an empty catalogue: flags, names, every question store and the
    ''' counters. It leaves only the buttons for choosing the type of the first question.
    ''' </summary>
    Sub Entfernen()
        Dim f As Short
        Katalog_entfernt = True
        Datei_geladen = False
        Anzahl_Aufgaben = 0
        Fachgebiet = "kein Fachgebiet"
        Katalogname = "kein Fragenkatalog"
        Pfadname = ""
        For f = 1 To 50
            Bewertung_MC(f) = 0
            Bewertung_LT(f) = 0
            Zusatzbilder_LT(f) = Nothing
            Zusatzbilder_MC(f) = Nothing
            Zusatzbilder_Pfad_LT(f) = ""
            Zusatzbilder_Pfad_MC(f) = ""
            Loesungsmuster(f) = ""
            Fragenummern(f, 1) = ""
            Fragenummern(f, 2) = ""
        Next
        ' Question and answer texts are cleared from row 0, while the other stores above start at
        ' row 1.
        For i As Short = 0 To 50
            For j As Short = 0 To 5
                Frage_Antwort_LT(i, j) = ""
                Frage_Antwort_MC(i, j) = ""
            Next
            Frage_Antwort_LT(i, 6) = ""
            Frage_Antwort_LT(i, 7) = ""
        Next
        LT_Felder_zurueck()
        LT_Felder_loeschen()
        MC_Felder_zurueck()
        MC_Felder_loeschen()
        Frageninfo = ""
        LT_Text = ""
        MC_Text = ""
        ' All counters drop to 0, so no current position exists until a first question is created.
        ' The File and Edit menus are disabled until then.
        Fragenzaehler = 0
        Fragenzaehler_MC = 0
        Fragenzaehler_LT = 0
        Anzahl_Aufgaben = 0
        pb_Zusatz.Visible = False
        bn_vorwaerts.Visible = False
        bn_zurueck.Visible = False
        bn_LT_Text.Visible = True
        bn_MC_Text.Visible = True
        lb_Aufforderung.Text = "1. Frage, Lückentext oder Multiple Choice? Bitte auswählen!"
        DateiToolStripMenuItem.Enabled = False
        BearbeitenToolStripMenuItem1.Enabled = False
    End Sub

    ''' <summary>
    ''' Snapshots the state so the edit can be undone, then unlocks the current question for
    ''' editing. LW is set to 814 for MC and 815 for gap text.
    ''' </summary>
    Private Sub FrageAendernToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrageAendernToolStripMenuItem.Click
        Menue_deaktivieren()
        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rueckgängig (Frage bearbeiten)"
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()
        Aenderung = True
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            LW = 814
            MC_Aenderbar()
            lb_Aufforderung.Text = "Die " & Fragenzaehler & ". Frage und die Auswahlantworten können jetzt geändert werden. Abschließend auf 'Bearbeitung beenden' klicken."
        Else
            LW = 815
            ' The second column of Fragenummern is a string, and it is converted here to the
            ' gap-text row index.
            Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
            ' Column 7 of the gap-text row holds the number of gaps. Example: a value of 3 runs
            ' the loop for text boxes 1 to 3.
            Lueckenzaehler = Frage_Antwort_LT(Fragenzaehler_LT, 7)
            ' Only gaps 1 to 4 have text boxes, so loop values above 4 match no Case and do
            ' nothing.
            For i As Short = 1 To Lueckenzaehler
                Select Case i
                    Case 1
                        Luecke_in_Text(tb_Lueckenwort_1.Text, 1)
                    Case 2
                        Luecke_in_Text(tb_Lueckenwort_2.Text, 2)
                    Case 3
                        Luecke_in_Text(tb_Lueckenwort_3.Text, 3)
                    Case 4
                        Luecke_in_Text(tb_Lueckenwort_4.Text, 4)
                End Select
            Next
            LT_Aenderbar()
            LT_erstellen()

        End If
    End Sub

    ''' <summary>
    ''' Deletes the current question like the menu handler below. It returns when the position is
    ''' below 2, and it never moves the position back after deleting the last question.
    ''' </summary>
    Sub sicher()
        If Fragenzaehler < 2 Then
            Return
        End If
        Knoepfe_weg()
        Menue_deaktivieren()
        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Frage löschen)"
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()
        Datei_gesichert = False

        ' The type-specific delete shifts the rows and also shifts Fragenummern, so the check that
        ' follows reads the question that moved into this position.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_MC()
        Else
            Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_LT()

        End If
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            MC_aktivieren()
            Frage_anzeigen(Fragenzaehler)
        Else
            LT_aktivieren()
            Frage_anzeigen_LT(Fragenzaehler)

        End If
        ' This comparison runs before Anzahl_Aufgaben is decremented, so it uses the count from
        ' before the deletion.
        If Fragenzaehler = Anzahl_Aufgaben Then bn_vorwaerts.Visible = False
        Frage_geloescht = True
        Anzahl_Aufgaben -= 1

        lb_Meldung.Text = "Frage gelöscht"
        gb_Kopiert.Visible = True
        bn_kopiert.Select()

    End Sub

    ''' <summary>
    ''' Deletes the question at the current position. It refuses when fewer than two questions
    ''' exist, so the catalogue never becomes empty.
    ''' </summary>
    Private Sub Frage_LoeschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Frage_LoeschenToolStripMenuItem.Click
        If Anzahl_Aufgaben < 2 Then
            Return
        End If
        Knoepfe_weg()
        Menue_deaktivieren()
        LW = 810
        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Frage löschen)"
        AusDerZwischenablageToolStripMenuItem.Enabled = True
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()

        Datei_gesichert = False


        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_MC()

        Else

            Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
            Frage_Loeschen_LT()

        End If
        ' When the last question was deleted, the position steps back so a question is still
        ' shown. Example: deleting question 3 of 5 keeps the position at 3, which now shows the
        ' former question 4.
        If Fragenzaehler = Anzahl_Aufgaben Then
            Fragenzaehler -= 1
        End If

        ' Fragenummern has already been shifted here, so this reads the question that now occupies
        ' the position.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            MC_aktivieren()
            Frage_anzeigen(Fragenzaehler)
        Else
            LT_aktivieren()
            Frage_anzeigen_LT(Fragenzaehler)

        End If
        ' The count is still the old one here. It is decremented only after the display and the
        ' forward-button check.
        If Fragenzaehler = Anzahl_Aufgaben Then bn_vorwaerts.Visible = False
        Frage_geloescht = True
        Anzahl_Aufgaben -= 1

        lb_Meldung.Text = "Frage gelöscht."
        If Fragenzaehler <= 1 Then bn_zurueck.Visible = False Else bn_zurueck.Visible = True
        gb_Kopiert.Visible = True
        bn_kopiert.Select()
    End Sub

    ''' <summary>
    ''' Removes MC row Fragenzaehler_MC by pulling every later row down one place through row N, so
    ''' row N receives the contents of row N+1.
    ''' </summary>
    Sub Frage_Loeschen_MC()
        Dim N As Short = Ende_feststellen("MC")
        For i As Short = Fragenzaehler_MC To N
            Frage_Antwort_MC(i, 0) = Frage_Antwort_MC(i + 1, 0)
            Frage_Antwort_MC(i, 1) = Frage_Antwort_MC(i + 1, 1)
            Frage_Antwort_MC(i, 2) = Frage_Antwort_MC(i + 1, 2)
            Frage_Antwort_MC(i, 3) = Frage_Antwort_MC(i + 1, 3)
            Frage_Antwort_MC(i, 4) = Frage_Antwort_MC(i + 1, 4)
            Frage_Antwort_MC(i, 5) = Frage_Antwort_MC(i + 1, 5)
            Loesungsmuster(i) = Loesungsmuster(i + 1)
            Bewertung_MC(i) = Bewertung_MC(i + 1)
            Zusatzbilder_MC(i) = Zusatzbilder_MC(i + 1)
            Zusatzbilder_Pfad_MC(i) = Zusatzbilder_Pfad_MC(i + 1)
        Next
        ' Catalogue positions from the current one to the old count move up one place. Each MC
        ' entry that moves gets its index lowered by one. Example: MC1, LT1, MC2 with MC1 deleted
        ' becomes LT1, MC1.
        For j As Short = Fragenzaehler To Anzahl_Aufgaben
            Fragenummern(j, 1) = Fragenummern(j + 1, 1)
            Fragenummern(j, 2) = Fragenummern(j + 1, 2)
            ' The index is stored as text, so it is converted to a number, decremented and stored
            ' back as a string. Empty rows fail the "MC" test and are not converted.
            If Fragenummern(j, 1) = "MC" Then Fragenummern(j, 2) = CStr(CDbl(Fragenummern(j, 2)) - 1)

        Next
        MC_Felder_zurueck()

    End Sub
    ''' <summary>
    ''' Mirrors the MC delete for gap-text rows, shifting columns 0 to 7 and the four initial-letter
    ''' slots as well.
    ''' </summary>
    Sub Frage_Loeschen_LT()
        Dim N As Short = Ende_feststellen("LT")
        For i As Short = Fragenzaehler_LT To N
            Frage_Antwort_LT(i, 0) = Frage_Antwort_LT(i + 1, 0)
            Frage_Antwort_LT(i, 1) = Frage_Antwort_LT(i + 1, 1)
            Frage_Antwort_LT(i, 2) = Frage_Antwort_LT(i + 1, 2)
            Frage_Antwort_LT(i, 3) = Frage_Antwort_LT(i + 1, 3)
            Frage_Antwort_LT(i, 4) = Frage_Antwort_LT(i + 1, 4)
            Frage_Antwort_LT(i, 5) = Frage_Antwort_LT(i + 1, 5)
            Frage_Antwort_LT(i, 6) = Frage_Antwort_LT(i + 1, 6)
            Frage_Antwort_LT(i, 7) = Frage_Antwort_LT(i + 1, 7)
            For k As Short = 1 To 4
                Anfangsbuchstabe(i, k) = Anfangsbuchstabe(i + 1, k)
            Next
            Bewertung_LT(i) = Bewertung_LT(i + 1)
            Zusatzbilder_LT(i) = Zusatzbilder_LT(i + 1)
            Zusatzbilder_Pfad_LT(i) = Zusatzbilder_Pfad_LT(i + 1)
        Next
        ' The same renumbering as for MC, but only "LT" entries have their index lowered.
        For j As Short = Fragenzaehler To Anzahl_Aufgaben
            Fragenummern(j, 1) = Fragenummern(j + 1, 1)
            Fragenummern(j, 2) = Fragenummern(j + 1, 2)
            If Fragenummern(j, 1) = "LT" Then Fragenummern(j, 2) = CStr(CDbl(Fragenummern(j, 2)) - 1)

        Next
        LT_Felder_zurueck()

    End Sub

    ''' <summary>
    ''' Snapshots for undo, shows the cancel button, and inserts a gap-text question entered by hand
    ''' at the current position. LW is set to 813.
    ''' </summary>
    Private Sub LueckentextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueckentextToolStripMenuItem.Click
        Menue_deaktivieren()
        LW = 813
        RueckgaengigToolStripMenuItem.Enabled = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Lückentext einfügen)"
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()
        bn_Erstellen_Abbruch.Visible = True
        Frage_eingefuegt = True
        Frage_kopiert = False
        LT_Hand_einfuegen()
    End Sub
    ''' <summary>
    ''' Inserts a copied gap-text question. No new text is built here, unlike the hand-entry path
    ''' below.
    ''' </summary>
    Sub LT_kop_einfuegen()
        If Anzahl_Aufgaben = 50 Then
            Return
        End If


        LT_einfuegen()

    End Sub
    Sub LT_Hand_einfuegen()
        ' Fifty questions is the maximum, and a further insert returns without change.
        If Anzahl_Aufgaben = 50 Then
            Return
        End If
        LT_Text_erstellen()


        LT_einfuegen()

    End Sub
    ''' <summary>
    ''' Opens an empty slot at the current catalogue position and a matching empty gap-text row,
    ''' then points Fragenzaehler_LT at that row.
    ''' </summary>
    Sub LT_einfuegen()
        Dim L As Short = 1
        ' Moves positions from the end down to the current one up by one, working backwards so
        ' that no entry is overwritten before it has been copied. Each moved LT entry gets its
        ' index raised by one, through implicit string-to-number conversion.
        For row As Short = Anzahl_Aufgaben To Fragenzaehler Step -1
            Fragenummern(row + 1, 1) = Fragenummern(row, 1)
            Fragenummern(row + 1, 2) = Fragenummern(row, 2)
            If Fragenummern(row + 1, 1) = "LT" Then Fragenummern(row + 1, 2) += 1
        Next
        ' The vacated position is left with an empty type and index in this method.
        Fragenummern(Fragenzaehler, 1) = ""
        Fragenummern(Fragenzaehler, 2) = ""
        Dim Ende_LT As Short = Ende_feststellen("LT")
        ' L becomes one past the nearest earlier LT index, scanning back from the emptied
        ' position. When none is found, L stays 1. Example: MC1, LT1, "", MC2, LT3 with the empty
        ' slot at position 3 gives L = 2.
        If Fragenzaehler > 1 Then
            For i As Short = Fragenzaehler To 1 Step -1
                If Fragenummern(i, 1) = "LT" Then
                    L = Fragenummern(i, 2) + 1
                    Exit For
                End If
            Next
        Else
            L = 1
        End If

        ' Ende_LT was read before these rows move. Rows from Ende_LT down to L shift up one place,
        ' which frees row L for the new question.
        For r As Short = Ende_LT To L Step -1
            Frage_Antwort_LT(r + 1, 0) = Frage_Antwort_LT(r, 0)
            Frage_Antwort_LT(r + 1, 1) = Frage_Antwort_LT(r, 1)
            Frage_Antwort_LT(r + 1, 2) = Frage_Antwort_LT(r, 2)
            Frage_Antwort_LT(r + 1, 3) = Frage_Antwort_LT(r, 3)
            Frage_Antwort_LT(r + 1, 4) = Frage_Antwort_LT(r, 4)
            Frage_Antwort_LT(r + 1, 5) = Frage_Antwort_LT(r, 5)
            Frage_Antwort_LT(r + 1, 6) = Frage_Antwort_LT(r, 6)
            Frage_Antwort_LT(r + 1, 7) = Frage_Antwort_LT(r, 7)
            For k As Short = 1 To 4
                Anfangsbuchstabe(r + 1, k) = Anfangsbuchstabe(r, k)
            Next
            Bewertung_LT(r + 1) = Bewertung_LT(r)
            Zusatzbilder_LT(r + 1) = Zusatzbilder_LT(r)
            Zusatzbilder_Pfad_LT(r + 1) = Zusatzbilder_Pfad_LT(r)
        Next
        ' The new row starts without a picture. The "kein Bild" marker is what the save routine
        ' checks to skip image writing.
        Zusatzbilder_LT(L) = Nothing
        Zusatzbilder_Pfad_LT(L) = "kein Bild"
        LT_Felder_zurueck()
        ' The count and the LT row pointer are updated last, after all the shifting has used the
        ' old values.
        Anzahl_Aufgaben += 1
        Fragenzaehler_LT = L
    End Sub

    ''' <summary>
    ''' Snapshots for undo, marks the catalogue unsaved, and inserts a hand-entered MC question at
    ''' the current position.
    ''' </summary>
    Private Sub MultipleChoiceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultipleChoiceToolStripMenuItem.Click
        Menue_deaktivieren()
        Frage_eingefuegt = True
        RueckgaengigToolStripMenuItem.Text = "rückgängig (Frage einfügen)"
        RueckgaengigToolStripMenuItem.Enabled = True
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()
        Datei_gesichert = False
        Frage_kopiert = False
        MC_Hand_einfuegen()
    End Sub
    ''' <summary>
    ''' Builds the MC text first, then inserts it, unless the catalogue already holds 50 questions.
    ''' </summary>
    Sub MC_Hand_einfuegen()
        If Anzahl_Aufgaben = 50 Then
            Return
        End If
        MC_Text_erstellen()


        MC_einfuegen()

    End Sub
    ''' <summary>
    ''' Inserts a copied MC question without building new text, unless the catalogue already holds
    ''' 50 questions.
    ''' </summary>
    Sub MC_kop_einfuegen()
        If Anzahl_Aufgaben = 50 Then
            Return
        End If


        MC_einfuegen()

    End Sub

    ''' <summary>
    ''' Mirrors the gap-text insert: it opens an empty catalogue position, raises later MC indexes
    ''' by one, and frees MC row L.
    ''' </summary>
    Sub MC_einfuegen()
        Dim L As Short = 1
        For row As Short = Anzahl_Aufgaben To Fragenzaehler Step -1
            Fragenummern(row + 1, 1) = Fragenummern(row, 1)
            Fragenummern(row + 1, 2) = Fragenummern(row, 2)
            If Fragenummern(row + 1, 1) = "MC" Then Fragenummern(row + 1, 2) += 1
        Next
        Fragenummern(Fragenzaehler, 1) = ""
        Fragenummern(Fragenzaehler, 2) = ""
        Dim Ende_MC As Short = Ende_feststellen("MC")

        ' Example: MC1, LT1, MC2 with an insert at position 2 gives MC1, "", LT1, MC3. The
        ' backward scan finds MC1, so L = 2.
        If Fragenzaehler > 1 Then
            For i As Short = Fragenzaehler To 1 Step -1
                If Fragenummern(i, 1) = "MC" Then
                    L = Fragenummern(i, 2) + 1
                    Exit For
                End If
            Next
        Else
            L = 1
        End If

        ' Rows from Ende_MC down to L move up one place in reverse order, which keeps each row
        ' from being overwritten before it is copied.
        For r As Short = Ende_MC To L Step -1
            Frage_Antwort_MC(r + 1, 0) = Frage_Antwort_MC(r, 0)
            Frage_Antwort_MC(r + 1, 1) = Frage_Antwort_MC(r, 1)
            Frage_Antwort_MC(r + 1, 2) = Frage_Antwort_MC(r, 2)
            Frage_Antwort_MC(r + 1, 3) = Frage_Antwort_MC(r, 3)
            Frage_Antwort_MC(r + 1, 4) = Frage_Antwort_MC(r, 4)
            Frage_Antwort_MC(r + 1, 5) = Frage_Antwort_MC(r, 5)

            Loesungsmuster(r + 1) = Loesungsmuster(r)
            Bewertung_MC(r + 1) = Bewertung_MC(r)
            Zusatzbilder_MC(r + 1) = Zusatzbilder_MC(r)
            Zusatzbilder_Pfad_MC(r + 1) = Zusatzbilder_Pfad_MC(r)
        Next
        ' The freed row gets no picture and the "kein Bild" marker, so saving skips it until an
        ' image is assigned.
        Zusatzbilder_MC(L) = Nothing
        Zusatzbilder_Pfad_MC(L) = "kein Bild"
        MC_Felder_zurueck()

        Anzahl_Aufgaben += 1

        Fragenzaehler_MC = L
    End Sub

End Class
