' Loads a question catalog from three text files into form-wide arrays: a header that tags each
' question as MC or LT, then a section of LT records and a section of MC records. Each section is
' parsed front to back by repeatedly consuming one shared text buffer, Gesamter_Fragentext.
' Datei_oeffnen drives the load: it resets the arrays, reads the header, then calls
' Lueckentexte_erstellen or MC_Texte_erstellen once per tagged question in header order, resetting
' the progress bar before each pass. Before the load, Ordner, Dateinamen and the list-box handlers
' run a two-stage choice, subject folder first and catalog second, switched by Ordner_gewaehlt.
' The remaining handlers pick players, shuffle question order and switch print mode.
Imports System.IO
Imports System.Media

Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the question arrays, the point total and the range controls from the files named in
    ''' Ladefeld(1) to Ladefeld(3). An unreadable file or a failed image load restores
    ''' Pfad_zum_Speichern, sets LW = 11 for Menue_aktivieren and returns early. Datei_geladen is
    ''' then never set, and the arrays may be partly filled.
    ''' </summary>
    Sub Datei_oeffnen()

        Gesamtpunktzahl = 0
        ' The image folder comes from the first file's path: the last ten characters are dropped
        ' and Bilder\ is appended. For example, C:\K\abcdef.txt, whose file name is ten characters
        ' long, gives C:\K\Bilder\.
        Dim Ladeverzeichnis As String = Ladefeld(1).Substring(0, Ladefeld(1).Length - 10) & "Bilder\"
        Balken_ruecksetzen(7)
        Dim gesamtes_Feld(7) As String
        Dim Zahl_als_String As String
        Dim Bildname As String

        ' The three files are read in order, and the first one that fails aborts the whole load.
        ' The exception text becomes the message box caption and Katalogname leads the message
        ' body.
        For i = 1 To 3 Step 1
        Try
            gesamtes_Feld(i) = File.ReadAllText(Ladefeld(i))
        Catch e As Exception
            ProgressBar1.Visible = False
            Pfad_zum_Speichern = Sicherung_Pfad
            bn_FK_Wahl.Enabled = False
            bn_Ordner.Enabled = False
            LW = 11 : Menue_aktivieren()
            MessageBox.Show(Katalogname & " ist kein gültiger Fragenkatalog!", e.Message)
            Exit Sub
        End Try
        ProgressBar1.PerformStep()
        Next
        Dim feld_Deckblatt As String = gesamtes_Feld(1)
        Dim feld_LT As String = gesamtes_Feld(2)
        Dim feld_MC As String = gesamtes_Feld(3)

        ' Muster and Muster_LT are filled by the two record parsers and copied out by this method,
        ' so they are cleared before any parsing starts.
        Muster = ""
        Muster_LT = ""
        Balken_ruecksetzen(50)
        ' All 50 slots are blanked, not only the new catalog's questions, so no text from a larger
        ' catalog loaded earlier survives. Fifty is the capacity this loop assumes.
        For gnr = 1 To 50 Step 1
            For anz = 0 To 5 Step 1
                Frage_Antwort_MC(gnr, anz) = ""
                Frage_Antwort_LT(gnr, anz) = ""
            Next
            Frage_Antwort_LT(gnr, 6) = "" : Frage_Antwort_LT(gnr, 7) = ""
            ProgressBar1.PerformStep()
        Next
        ' The header starts with a two-digit question count; for example, "12" gives 12. That
        ' count also becomes the default range end and the range counters.
        Nummer_letzte_Frage = CShort(feld_Deckblatt.Substring(0, 2))

        Anzahl_Aufgaben = Nummer_letzte_Frage
        Anzahl_der_Fragen = Anzahl_Aufgaben : Fragenzahl_Beginn = Anzahl_Aufgaben
        Fragenanfang = 1
        Fragenende = Nummer_letzte_Frage
        ' Zufallszahlen(k) = k keeps catalog order until Zufallszahlen_bestimmen reshuffles the
        ' slots.
        For Gnr = Fragenanfang To Fragenende Step 1
            Zufallszahlen(Gnr) = Gnr
        Next
        ' Maximum is set before Value because a NumericUpDown rejects a Value above its current
        ' Maximum.
        nd_Ende_Aufgaben.Maximum = Anzahl_Aufgaben : nd_Ende_Aufgaben.Value = Anzahl_Aufgaben
        nd_Anfang_Aufgaben.Value = 1
        lb_AZahl.Text = "Fragenzahl: " & Nummer_letzte_Frage
        lb_Aufgabenzahl.Text = "Fragenbereich: " & Fragenanfang & " - " & Fragenende
        ' Drops the two count digits so that the per-question records start at index 0.
        feld_Deckblatt = feld_Deckblatt.Substring(2, Len(feld_Deckblatt) - 2)

        Balken_ruecksetzen(Nummer_letzte_Frage)
        ' Each header record is four characters: a two-letter type followed by a two-digit
        ' question number. Record i starts at 4*(i-1), so for i = 3 the type is at characters 8–9
        ' and the number at 10–11. Any type other than "MC" is treated as LT.
        For i = 1 To Nummer_letzte_Frage Step 1
            Zahl_als_String = feld_Deckblatt.Substring(4 * (i - 1), 2)
            Dim Fragenummer As Int16 = feld_Deckblatt.Substring(4 * (i - 1) + 2, 2)
            Fragenummern(i, 2) = Fragenummer : F_nummern(i, 2) = Fragenummer
            If Zahl_als_String = "MC" Then
                Fragenummern(i, 1) = "MC" : F_nummern(i, 1) = "MC"
            Else : Fragenummern(i, 1) = "LT" : F_nummern(i, 1) = "LT"
            End If
            ProgressBar1.PerformStep()
        Next

        ' A section that is just "end" holds no records and is skipped.
        If feld_LT <> "end" Then
            Dim Lueckentext As Int16 = 1

            Gesamter_Fragentext = feld_LT
            Balken_ruecksetzen(Nummer_letzte_Frage)
            ' The header is walked in order, and each LT entry consumes the next record from the
            ' buffer. Lueckentext counts LT questions only, so LT records must appear in the file
            ' in the same order as the LT entries in the header.
            For j = 1 To Nummer_letzte_Frage Step 1
                If Fragenummern(j, 1) = "LT" Then
                    Lueckentexte_erstellen(Lueckentext)
                    Frage_Antwort_LT(Lueckentext, 7) = Muster_LT
                    ' Muster_LT is a single digit character that VB converts implicitly, so "3"
                    ' yields 6 points. The digit is also kept in column 7.
                    Bewertung_LT(Lueckentext) = 2 * Muster_LT
                    Gesamtpunktzahl += Bewertung_LT(Lueckentext)
                    ' "kein Bild" is the literal marker for a question without an image.
                    If Zusatzbilder_Pfad_LT(Lueckentext) <> "kein Bild" Then
                        ' Only image loading is guarded here. The path is the catalog's Bilder
                        ' folder plus the name the parser read, and one failed image aborts the
                        ' rest of the load.
                        Try
                            Bildname = Zusatzbilder_Pfad_LT(Lueckentext)
                            Zusatzbilder_LT(Lueckentext) = Bild_laden(Ladeverzeichnis & Bildname)
                        Catch ex As Exception
                            ProgressBar1.Visible = False
                            Pfad_zum_Speichern = Sicherung_Pfad
                            bn_FK_Wahl.Enabled = False
                            bn_Ordner.Enabled = False
                            LW = 11 : Menue_aktivieren()
                            MessageBox.Show("Kein gültiger Pfad, Bildname oder Grafik nicht vorhanden!", ex.Message)
                            Exit Sub
                        End Try
                    End If
                    Lueckentext += 1
                End If
                ProgressBar1.PerformStep()
            Next
        End If

        ' This pass mirrors the LT pass with its own counter. Muster, set by MC_Texte_erstellen,
        ' is copied into Loesungsmuster after each record is parsed.
        If feld_MC <> "end" Then
            Dim MC_Text As Int16 = 1

            Gesamter_Fragentext = feld_MC
            Balken_ruecksetzen(Nummer_letzte_Frage)
            For j = 1 To Nummer_letzte_Frage Step 1
                If Fragenummern(j, 1) = "MC" Then
                    MC_Texte_erstellen(MC_Text)
                    Gesamtpunktzahl += Bewertung_MC(MC_Text)
                    Loesungsmuster(MC_Text) = Muster
                    If Zusatzbilder_Pfad_MC(MC_Text) <> "kein Bild" Then
                        Try
                            Bildname = Zusatzbilder_Pfad_MC(MC_Text)
                            Zusatzbilder_MC(MC_Text) = Bild_laden(Ladeverzeichnis & Bildname)
                        Catch ex As Exception
                            ProgressBar1.Visible = False
                            Pfad_zum_Speichern = Sicherung_Pfad
                            bn_FK_Wahl.Enabled = False
                            bn_Ordner.Enabled = False
                            LW = 11 : Menue_aktivieren()
                            MessageBox.Show("Kein gültiger Pfad, Bildname oder Grafik nicht vorhanden!", ex.Message)
                            Exit Sub
                        End Try
                    End If
                    MC_Text += 1
                End If
                ProgressBar1.PerformStep()
            Next
        End If
        ' Order defaults to sequential, matching the identity fill of Zufallszahlen. Repetition is
        ' offered only to a single player, and printing only outside board-game mode.
        lb_Aufgabenzahl.Enabled = True : Lernspiel_startenMenueItem.Enabled = True
        gb_Aufgabenreihenfolge.Enabled = True : rb_zufall_nein.Checked = True
        lb_Reihenfolge.Text = "Fragen in" & vbCr & "Reihenfolge"
        If AZ_Spieler = 1 Then gb_Fragen_wiederholen.Enabled = True
        If Not Brettspiel Then AufgabenDruckenToolStripMenuItem.Enabled = True

        Me.Text = "Das Spiel des Wissens, Fragenkatalog " & Katalogname
        ' Datei_geladen becomes True only here, after both sections and all images have loaded.
        ProgressBar1.Visible = False : Datei_geladen = True : FragenkatalogErstellenToolStripMenuItem.Text = "Fragenkatalog bearbeiten"
        LW = 11 : Menue_aktivieren()
        moegl_Aufgaben_Minute = Bewertungsschluessel()
        ' Rounds 5 times the rate half up: a rate of 1.3 gives Int(7.0) = 7, and 1.25 gives
        ' Int(6.75) = 6.
        Dim Vorschlag As Int16 = Int(5 * moegl_Aufgaben_Minute + 0.5)
        nd_Level.Value = Vorschlag
        LevelEinstellenToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' Prepares the bar for a pass of Laenge steps starting at 1. PerformStep never goes past
    ''' Maximum, so extra steps just leave the bar full.
    ''' </summary>
    Sub Balken_ruecksetzen(ByVal Laenge As Int16)
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 1 : ProgressBar1.Maximum = Laenge
        ProgressBar1.Value = 1 : ProgressBar1.Step = 1
    End Sub

    ''' <summary>
    ''' Parses the LT record at the front of Gesamter_Fragentext into slot Zahl and removes it from
    ''' the buffer, so successive calls walk the section. Offsets are measured from the first "yyy"
    ''' (Y) and the first "xxx" (X). The layout is: two leading characters, the question up to Y-2,
    ''' two characters, "yyy", a pattern digit at Y+3, two characters, answers from Y+6 each ended
    ''' by "|", "xxx", four letters at X+3 to X+6, two characters, the image name, two characters,
    ''' "&lt;&lt;&gt;&gt;", two characters.
    ''' </summary>
    Sub Lueckentexte_erstellen(ByVal Zahl As Int16)
        Dim lentext As Int16 = Len(Gesamter_Fragentext)
        ' IndexOf finds the first occurrence in the remaining buffer, so the question and answers
        ' must not contain "yyy" or "xxx". If a marker is missing, IndexOf returns -1 and a later
        ' Substring throws.
        Dim Naechstes_yyy As Int16 = Gesamter_Fragentext.IndexOf("yyy")
        Dim Naechstes_xxx As Int16
        Dim Fragetext As String
        Dim alle_antworten As String
        Dim i_Anfangsbuchstaben As String

        ' For example, with "yyy" at index 10 the question is characters 2 to 7 (Substring(2, 6)
        ' of the first 8), the pattern digit is at 13 and the answers begin at 16.
        Dim Fragelaenge As Int16 = Naechstes_yyy - 2
        Fragetext = Gesamter_Fragentext.Substring(0, Fragelaenge)
        Muster_LT = Gesamter_Fragentext.Substring(Naechstes_yyy + 3, 1)
        Frage_Antwort_LT(Zahl, 0) = Fragetext.Substring(2, Fragelaenge - 2)
        Naechstes_xxx = Gesamter_Fragentext.IndexOf("xxx")
        ' The answer span runs from Y+6 to just past X, but only its first six "|"-terminated
        ' fields are used. Text after the sixth bar is ignored.
        alle_antworten = Gesamter_Fragentext.Substring(Fragelaenge + 8, Naechstes_xxx - Naechstes_yyy - 5)
        i_Anfangsbuchstaben = Gesamter_Fragentext.Substring(Naechstes_xxx + 3, 4)
        For i = 1 To 6 Step 1
            Naechstes_yyy = alle_antworten.IndexOf("|")
            Frage_Antwort_LT(Zahl, i) = alle_antworten.Substring(0, Naechstes_yyy)
            alle_antworten = alle_antworten.Substring(Naechstes_yyy + 1)
        Next
        For j = 0 To 3 Step 1
            ' The four characters after "xxx" are stored one by one in Anfangsbuchstabe(Zahl, 1)
            ' to Anfangsbuchstabe(Zahl, 4).
            Anfangsbuchstabe(Zahl, j + 1) = i_Anfangsbuchstaben.Substring(j, 1)
        Next

        ' Skips "xxx", the four letters and the two characters after them, leaving the image name
        ' at the front.
        Gesamter_Fragentext = Gesamter_Fragentext.Substring(Naechstes_xxx + 9, Len(Gesamter_Fragentext) - Naechstes_xxx - 9)
        lentext = Len(Gesamter_Fragentext) : Dim Bildende As Int16 = Gesamter_Fragentext.IndexOf("<<>>")
        ' The two characters just before "<<>>" are not part of the name. The final cut removes
        ' the marker and two more characters, so the next record starts at index 0.
        Dim Bildname As String = Gesamter_Fragentext.Substring(0, Bildende - 2)
        Zusatzbilder_Pfad_LT(Zahl) = Bildname
        Gesamter_Fragentext = Gesamter_Fragentext.Substring(Bildende + 6, lentext - Bildende - 6)
    End Sub

    ''' <summary>
    ''' Uses the same consume-from-front scheme as Lueckentexte_erstellen, with an MC layout. After
    ''' the question comes "yyy", then four pattern characters at Y+3 to Y+6, then answers from Y+9
    ''' as four "|"-terminated fields. After "xxx" comes a one-character score at X+3, two
    ''' characters, then the image name from X+6.
    ''' </summary>
    Sub MC_Texte_erstellen(ByVal Zahl As Int16)
        Dim lentext As Int16 = Len(Gesamter_Fragentext)
        Dim Naechstes_yyy As Int16 = Gesamter_Fragentext.IndexOf("yyy")
        Dim alle_antworten As String

        Dim Fragelaenge As Int16 = Naechstes_yyy - 2
        Dim erster_Text As String = Gesamter_Fragentext.Substring(0, Fragelaenge)
        Frage_Antwort_MC(Zahl, 0) = erster_Text.Substring(2, Fragelaenge - 2)
        ' Fragelaenge + 5 equals Y + 3. With "yyy" at 10, the pattern is characters 13–16 and the
        ' answers start at 19 (Fragelaenge + 11).
        Muster = Gesamter_Fragentext.Substring(Fragelaenge + 5, 4)
        Dim Naechstes_xxx As Int16 = Gesamter_Fragentext.IndexOf("xxx")
        alle_antworten = Gesamter_Fragentext.Substring(Fragelaenge + 11, Naechstes_xxx - Naechstes_yyy - 5)
        ' The score character goes into Bewertung_MC, which Datei_oeffnen adds to the point total,
        ' and into column 5 beside the four answers.
        Bewertung_MC(Zahl) = Gesamter_Fragentext.Substring(Naechstes_xxx + 3, 1)
        Frage_Antwort_MC(Zahl, 5) = Bewertung_MC(Zahl)
        For i = 1 To 4 Step 1
            Naechstes_yyy = alle_antworten.IndexOf("|")
            Frage_Antwort_MC(Zahl, i) = alle_antworten.Substring(0, Naechstes_yyy)
            alle_antworten = alle_antworten.Substring(Naechstes_yyy + 1)
        Next

        ' Skips "xxx", the score and two characters. The name and "<<>>" are then cut exactly as
        ' in LT records.
        Gesamter_Fragentext = Gesamter_Fragentext.Substring(Naechstes_xxx + 6, Len(Gesamter_Fragentext) - Naechstes_xxx - 6)
        lentext = Len(Gesamter_Fragentext) : Dim Bildende As Int16 = Gesamter_Fragentext.IndexOf("<<>>")
        Dim Bildname As String = Gesamter_Fragentext.Substring(0, Bildende - 2)
        Zusatzbilder_Pfad_MC(Zahl) = Bildname
        Gesamter_Fragentext = Gesamter_Fragentext.Substring(Bildende + 6, lentext - Bildende - 6)
    End Sub
    ''' <summary>
    ''' First selection stage: resets the base path to Sicherung_Pfad and lists its subfolders as
    ''' subject areas. Ordner_gewaehlt = False makes the next list-box choice a subject rather than
    ''' a catalog.
    ''' </summary>
    Sub Ordner()
        Dim Verzeichnis As System.IO.DirectoryInfo
        Pfad_zum_Speichern = Sicherung_Pfad
        Dim Zaehler As Int16 = 1
        Verzeichnis = New DirectoryInfo(Pfad_zum_Speichern)
        Dim Verzeichnis_vorhanden As Boolean = False
        gb_Dateien.Text = "Vorhandene Fachgebiete"
        Ordner_gewaehlt = False
        LB_Vorhandene_Dateien.Items.Clear()
        For Each Unterordner As DirectoryInfo In Verzeichnis.GetDirectories
            LB_Vorhandene_Dateien.Items.Add(Unterordner.Name)
            Verzeichnis_vorhanden = True
            Zaehler += 1
            ' Zaehler starts at 1, so the loop exits right after the 50th folder is added.
            If Zaehler > 50 Then Exit For
        Next
        bn_Ordner.Visible = True
        If Verzeichnis_vorhanden = False Then lb_Dateien.Text = "Kein Fachgebiet vorhanden!." Else lb_Dateien.Text = "Fachgebiet kann mit Mausklick gewählt werden."
        gb_Dateien.Visible = True
    End Sub

    Private Sub bn_Ordner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ordner.Click
        ' Fachgebiet was already set by SelectedIndexChanged, so this button opens the catalog
        ' list for the highlighted subject.
        bn_Ordner.Visible = False : bn_Ordner.Enabled = False : bn_durchsuchen.Enabled = False : Dateinamen()
    End Sub
    ''' <summary>
    ''' Second selection stage: lists the subfolders of Pfad_zum_Speichern\Fachgebiet as catalogs,
    ''' capped at 50 as in Ordner. Setting Ordner_gewaehlt makes later list-box choices pick a
    ''' catalog.
    ''' </summary>
    Sub Dateinamen()
        Dim Verzeichnis As System.IO.DirectoryInfo
        Dim Verzeichnis_vorhanden As Boolean = False
        Dim Zaehler As Int16 = 1

        Verzeichnis = New DirectoryInfo(Pfad_zum_Speichern & "\" & Fachgebiet)
        LB_Vorhandene_Dateien.Items.Clear() : gb_Dateien.Text = "Vorhandene Fragenkataloge"
        For Each Unterordner As DirectoryInfo In Verzeichnis.GetDirectories
            Verzeichnis_vorhanden = True : LB_Vorhandene_Dateien.Items.Add(Unterordner.Name)
            Zaehler += 1
            If Zaehler > 50 Then Exit For
        Next
        If Verzeichnis_vorhanden = False Then lb_Dateien.Text = "Kein Fragenkatalog vorhanden!." Else lb_Dateien.Text = "Fragenkatalog kann mit Mausklick gewählt werden."
        gb_Dateien.Visible = True : Ordner_gewaehlt = True
    End Sub

    ''' <summary>
    ''' Double-clicking works at both stages. On a subject it opens the catalog list at once; on a
    ''' catalog it sets Katalogname and calls Datei_ini, as bn_FK_Wahl does.
    ''' </summary>
    Private Sub Vorhandene_Dateien(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Vorhandene_Dateien.DoubleClick
        If Ordner_gewaehlt = False Then
            Fachgebiet = LB_Vorhandene_Dateien.SelectedItem : Ordner_gewaehlt = True
            bn_Ordner.Visible = False : bn_Ordner.Enabled = False : bn_durchsuchen.Enabled = False : Dateinamen()
        Else
            Katalogname = LB_Vorhandene_Dateien.SelectedItem : gb_Dateien.Visible = False
            bn_FK_Wahl.Enabled = False : bn_durchsuchen.Enabled = True : Datei_ini()
        End If
    End Sub

    Private Sub LB_Vorhandene_Dateien_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Vorhandene_Dateien.SelectedIndexChanged
        ' In a single-line If, every colon-separated statement after Then belongs to the Then
        ' branch, and every one after Else to the Else branch. So stage one sets Fachgebiet and
        ' enables bn_Ordner, and stage two sets Katalogname and enables bn_FK_Wahl.
        If Ordner_gewaehlt = False Then Fachgebiet = LB_Vorhandene_Dateien.SelectedItem : bn_Ordner.Enabled = True Else Katalogname = LB_Vorhandene_Dateien.SelectedItem : bn_FK_Wahl.Enabled = True
        bn_FK_Abbruch.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills Zufallszahlen(untere_Grenze to obere_Grenze) with a random permutation of that range
    ''' by rejection: draw a value, skip it if it is already in the range, otherwise store it in the
    ''' next slot. All 50 slots are zeroed first and 0 marks an empty slot. With a lower bound of 0,
    ''' the value 0 always counts as already drawn and the loop never ends. Example: bounds 3 and 5
    ''' might give slots 3–5 the values 5, 3, 4, with every other slot 0.
    ''' </summary>
    Sub Zufallszahlen_bestimmen(ByVal untere_Grenze As Int16, ByVal obere_Grenze As Int16)
        Dim Startzahl As Int16 = untere_Grenze
        Dim Zaehler As Int16
        Dim doppelte_Zahl As Boolean = False
        For i = 1 To 50 Step 1 : Zufallszahlen(i) = 0 : Next
        While (True)
            ' obere_Grenze + 1 is passed so that obere_Grenze itself can be drawn, as Random.Next
            ' treats its upper bound as exclusive.
            Zaehler = RND.Next(untere_Grenze, obere_Grenze + 1)
            For Gnr = untere_Grenze To obere_Grenze Step 1
                If Zaehler = Zufallszahlen(Gnr) Then doppelte_Zahl = True : Exit For
            Next
            If doppelte_Zahl = False Then
                Zufallszahlen(Startzahl) = Zaehler
                Startzahl += 1
            End If
            If Startzahl > obere_Grenze Then Exit While
            ' Resets the duplicate flag for the next draw.
            doppelte_Zahl = False
        End While
    End Sub

    Private Sub AufgabenDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufgabenDruckenToolStripMenuItem.Click
        If AZ_Spieler > 1 Then MessageBox.Show("Arbeitsblatt drucken ist nur möglich bei einem Mitspieler!") : Exit Sub
        ' Turning print mode on switches off the time limit, board game, speech and repetition,
        ' and disables their option groups. Test mode is set back to "Übungsmodus". LW becomes 32
        ' here, or 11 when print mode is switched off, without calling Menue_aktivieren.
        If Not AufgabenDruckenToolStripMenuItem.Checked Then
            AufgabenDruckenToolStripMenuItem.Checked = True : Ausgabe_Drucker = True
            lb_Datei.Visible = True : Zeitgrenze = False : Brettspiel = False
            lb_Wuerfelspiel.Image = Bild_laden(Pfad & "\Bilder\Kein_Wuerfelspiel.jpg")
            rb_Brettspiel_nein.Checked = True : gb_Brettspiel.Enabled = False
            Musik = False : lb_Musik.Text = "Sprache: nein" : rb_Sprache_nein.Checked = True : gb_Sprache.Enabled = False
            Fragen_wiederholen = False : rb_Fragen_wiederholen_nein.Checked = True : gb_Fragen_wiederholen.Enabled = False
            If UebungenToolStripMenuItem1.Text = "Testmodus" Then UebungenToolStripMenuItem1.Text = "Übungsmodus" : Modus = False
            LW = 32
        Else
            AufgabenDruckenToolStripMenuItem.Checked = False
            ' Repetition is re-enabled only when a catalog is loaded and there is one player, the
            ' same rule Datei_oeffnen applies.
            If Datei_geladen And AZ_Spieler = 1 Then gb_Fragen_wiederholen.Enabled = True
            gb_Sprache.Enabled = True : gb_Brettspiel.Enabled = True
            Ausgabe_Drucker = False : lb_Datei.Visible = False : LW = 11
        End If
    End Sub

    Private Sub FK_Wahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_FK_Wahl.Click
        ' Confirms the catalog highlighted in the list (Katalogname set by SelectedIndexChanged)
        ' and calls Datei_ini.
        bn_FK_Wahl.Enabled = False : bn_Ordner.Enabled = False : gb_Dateien.Visible = False : bn_durchsuchen.Enabled = True : Datei_ini()
    End Sub

    Private Sub FK_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_FK_Abbruch.Click
        bn_FK_Wahl.Enabled = False : bn_Ordner.Enabled = False : gb_Dateien.Visible = False : bn_durchsuchen.Enabled = True
        ' Restores Pfad_zum_Speichern from Sicherung_Pfad, as the error paths in Datei_oeffnen do.
        LW = 11 : Menue_aktivieren() : Pfad_zum_Speichern = Sicherung_Pfad
    End Sub

    ''' <summary>
    ''' All twelve picture handlers follow one pattern. Once gewaehlt is 4, clicks are ignored.
    ''' Otherwise the label text goes into Spielerliste(gewaehlt, 0) and a fixed letter into column
    ''' 1, and the picture is disabled so it can't be picked twice. The label is then prefixed with
    ''' "Spieler n:" and gewaehlt advances. The letter is set per handler, not by the m or w in the
    ''' control name: m_1, m_3, m_5, w_3, w_4 and w_6 store "w", and the rest store "m".
    ''' </summary>
    Private Sub pb_m_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_1.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_1.BorderStyle = BorderStyle.Fixed3D : pb_m_1.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_1.Text : Spielerliste(gewaehlt, 1) = "w"
            lb_m_1.ForeColor = Color.Red : lb_m_1.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_1.Text : gewaehlt += 1
        End If
    End Sub

    Private Sub pb_m_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_2.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_2.BorderStyle = BorderStyle.Fixed3D : pb_m_2.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_2.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_m_2.ForeColor = Color.Red : lb_m_2.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_2.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_m_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_3.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_3.BorderStyle = BorderStyle.Fixed3D : pb_m_3.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_3.Text : Spielerliste(gewaehlt, 1) = "w"
            lb_m_3.ForeColor = Color.Red : lb_m_3.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_3.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_m_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_4.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_4.BorderStyle = BorderStyle.Fixed3D : pb_m_4.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_4.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_m_4.ForeColor = Color.Red : lb_m_4.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_4.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_m_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_5.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_5.BorderStyle = BorderStyle.Fixed3D : pb_m_5.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_5.Text : Spielerliste(gewaehlt, 1) = "w"
            lb_m_5.ForeColor = Color.Red : lb_m_5.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_5.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_m_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_6.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_m_6.BorderStyle = BorderStyle.Fixed3D : pb_m_6.Enabled = False : Spielerliste(gewaehlt, 0) = lb_m_6.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_m_6.ForeColor = Color.Red : lb_m_6.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_6.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_1.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_1.BorderStyle = BorderStyle.Fixed3D : pb_w_1.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_1.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_w_1.ForeColor = Color.Red : lb_w_1.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_1.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_2.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_2.BorderStyle = BorderStyle.Fixed3D : pb_w_2.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_2.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_w_2.ForeColor = Color.Red : lb_w_2.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_2.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_3.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_3.BorderStyle = BorderStyle.Fixed3D : pb_w_3.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_3.Text : Spielerliste(gewaehlt, 1) = "w"
            lb_w_3.ForeColor = Color.Red : lb_w_3.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_3.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_4.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_4.BorderStyle = BorderStyle.Fixed3D : pb_w_4.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_4.Text : Spielerliste(gewaehlt, 1) = "w"
            lb_w_4.ForeColor = Color.Red : lb_w_4.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_4.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_5.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_5.BorderStyle = BorderStyle.Fixed3D : pb_w_5.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_5.Text : Spielerliste(gewaehlt, 1) = "m"
            lb_w_5.ForeColor = Color.Red : lb_w_5.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_5.Text : gewaehlt += 1
        End If

    End Sub

    Private Sub pb_w_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_6.Click
        If gewaehlt = 4 Then
            Exit Sub
        Else
            pb_w_6.BorderStyle = BorderStyle.Fixed3D : pb_w_6.Enabled = False : Spielerliste(gewaehlt, 0) = lb_w_6.Text : Spielerliste(gewaehlt, 1) = "w"
            ' Of all twelve handlers, only this one also sets AZ_Spieler, using the slot number
            ' before gewaehlt advances.
            lb_w_6.ForeColor = Color.Red : lb_w_6.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_6.Text : AZ_Spieler = gewaehlt : gewaehlt += 1
        End If

    End Sub

    ''' <summary>
    ''' Bound to Button1.Click; it calls restaurieren.
    ''' </summary>
    Private Sub bn_Spieler_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        restaurieren()
    End Sub

    Private Sub bn_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbruch.Click
        ' Hides the password group and restores the menu state with LW = 11.
        gb_Passwort.Visible = False : LW = 11 : Menue_aktivieren()
    End Sub

    ''' <summary>
    ''' Loads sprechen_1.jpg to sprechen_8.jpg into Sprechbilder(1) to Sprechbilder(8). They come
    ''' from the program's Bilder folder under Pfad, not from the catalog's folder used by
    ''' Datei_oeffnen. No load error is caught here.
    ''' </summary>
    Sub Sprechbilder_laden()
        For i = 1 To 8 Step 1
            Sprechbilder(i) = Bild_laden(Pfad & "\Bilder\sprechen_" & i & ".jpg")
        Next
    End Sub

End Class
