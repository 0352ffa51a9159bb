' Drives creating, finishing and browsing the quiz questions of the editor form, which come in two
' kinds, multiple choice ("MC") and gap text ("LT"). Fragenummern maps each overall position to
' its kind in column 1 and its per-kind index in column 2, and that index selects the row of
' Frage_Antwort_MC or Frage_Antwort_LT that holds the content. A new question runs from the MC or
' LT button through the entry screen to bn_abschliessen; gap texts go on through bn_Unsinn and
' bn_Anfangsbuchstabe, and both kinds end in Frage_abschliessen, which updates the counters.
' Fragenzaehler is the shared cursor over positions and Anzahl_Aufgaben the count of finished
' ones; forward and back move the cursor and show the stored question read-only.
' Frageninfo_erstellen, MC_Texte_erstellen and L_Texte_erstellen flatten the stored data into text
' blocks.
Partial Public Class Editor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Moves the cursor one position forward. At or past the last finished question nothing is
    ''' loaded: a new slot is prepared at Fragenzaehler + 1 and the two create buttons are offered
    ''' instead.
    ''' </summary>
    Private Sub bn_vorwaerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_vorwaerts.Click
        bn_Luecke.Visible = False
        bn_abschliessen.Visible = False
        Frage_geloescht = False
        DateiToolStripMenuItem.Enabled = True
        BearbeitenToolStripMenuItem1.Enabled = True
        Menue_aktivieren()
        If Fragenzaehler >= Anzahl_Aufgaben Then
            lb_Aufforderung.Text = "Die " & Fragenzaehler & ". Frage ist die letzte. Für weitere Fragen bitte 'Lückentext' oder 'Multiple Choice' wählen."
            ' Searched before Fragenzaehler is advanced, so the scan starts at the current last
            ' question; e.g. with positions MC1, LT1, MC2 and Fragenzaehler = 3, LT gives 1 and MC
            ' gives 2, and the create buttons then add 1 to get the next free row.
            Fragenzaehler_LT = Fragenzaehler_suchen("LT")
            Fragenzaehler_MC = Fragenzaehler_suchen("MC")
            bn_LT_Text.Visible = True
            bn_MC_Text.Visible = True
            bn_vorwaerts.Visible = False
            bn_abschliessen.Visible = False
            Menue_deaktivieren()
            Fragenzaehler = Fragenzaehler + 1
            LW = 816
        Else
            LW = 83
            Frage_LoeschenToolStripMenuItem.Enabled = True
            FrageAendernToolStripMenuItem.Enabled = True
            Fragenzaehler = Fragenzaehler + 1
            bn_zurueck.Visible = True
            ' The kind stored in column 1 chooses the editor panel and the display routine; the
            ' question is shown and then locked read-only.
            Fragenart = Fragenummern(Fragenzaehler, 1)
            Fragenkennung = Fragenart
            If Fragenart = "MC" Then
                MC_aktivieren()
                Frage_anzeigen(Fragenzaehler)
                MC_nur_lesen()
            Else
                LT_aktivieren()
                Frage_anzeigen_LT(Fragenzaehler)
                LT_nur_lesen()
            End If
            bn_LT_Text.Visible = False
            bn_MC_Text.Visible = False
            bn_Unsinn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Walks backwards from the current question and returns the per-type number of the nearest
    ''' question of the given kind. Returns 0 when the counter is below 1, or when no such
    ''' question exists.
    ''' </summary>
    Public Function Fragenzaehler_suchen(ByVal Kennung As String) As Short
        Fragenzaehler_suchen = 0
        If Fragenzaehler >= 1 Then
            ' The scan includes the current position itself, so a question of the wanted kind at
            ' Fragenzaehler is found first.
            For i = Fragenzaehler To 1 Step -1
                If Fragenummern(i, 1) = Kennung Then
                    Fragenzaehler_suchen = Fragenummern(i, 2)
                    Exit For
                End If
            Next i
        Else
            Fragenzaehler_suchen = 0
        End If
    End Function

    'Stellt das Ende der MC- bzw. LT-Texte fest und speichert in die Variable Ende
    Public Function Ende_feststellen(ByVal Art As String)
        Dim Ende As Short
        ' Counts the rows from row 1 on that hold question text before the first empty one; with
        ' rows 1 to 3 filled and row 4 empty the result is 3, and an empty row 1 gives 0. Both
        ' serializers use this as their loop bound.
        If Art = "MC" Then
            For i As Short = 1 To 50
                If Frage_Antwort_MC(i, 0) = "" Then
                    Ende = i - 1
                    Exit For
                End If
            Next i
        Else
            For i As Short = 1 To 50
                If Frage_Antwort_LT(i, 0) = "" Then
                    Ende = i - 1
                    Exit For
                End If
            Next i
        End If
        Return Ende
    End Function

    Private Sub bn_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_zurueck.Click
        ' Going back is refused until at least three questions exist; Enter is then bound to the
        ' gap-text button.
        If Anzahl_Aufgaben < 3 Then
            MessageBox.Show("Erst nach der Fertigstellung von 3 Aufgaben kann zur Aufgabe 1 zurückgeblättert werden!")
            Me.AcceptButton = bn_LT_Text
            Exit Sub
        End If
        bn_Luecke.Visible = False
        bn_abschliessen.Visible = False
        bn_Einfuegen.Enabled = True
        Frage_geloescht = False
        Menue_aktivieren()
        LW = 83
        DateiToolStripMenuItem.Enabled = True
        BearbeitenToolStripMenuItem1.Enabled = True
        ' At cursor 2 the move goes to question 1, which has no predecessor, so the back button is
        ' hidden.
        If Fragenzaehler = 2 Then
            bn_zurueck.Visible = False
        Else
            bn_zurueck.Visible = True
        End If
        bn_vorwaerts.Visible = True
        Fragenzaehler = Fragenzaehler - 1
        ' After the decrement, the stored kind of the new position chooses the panel, as in the
        ' forward handler.
        Fragenart = Fragenummern(Fragenzaehler, 1)
        Fragenkennung = Fragenart
        If Fragenart = "MC" Then
            MC_aktivieren()
            Frage_anzeigen(Fragenzaehler)
            MC_nur_lesen()
        Else
            LT_aktivieren()
            Frage_anzeigen_LT(Fragenzaehler)
            LT_nur_lesen()
        End If
        bn_LT_Text.Visible = False
        bn_MC_Text.Visible = False
        bn_Unsinn.Visible = False
    End Sub

    ''' <summary>
    ''' Finishes the question being entered. For MC it validates, normalizes the markers, scores and
    ''' stores the question; for LT it only hands over to the step that fills the remaining gap
    ''' words.
    ''' </summary>
    Private Sub bn_abschliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_abschliessen.Click
        Dim Loesung_MC As String = ""
        Dim Bewertung As Short = 0
        If Fragenkennung = "MC" Then
            ' A new question claims its position in Fragenummern with the current MC index; a
            ' changed one (Aenderung) takes the index already recorded there, so its stored row is
            ' overwritten in place.
            If Not Aenderung Then
                Fragenummern(Fragenzaehler, 1) = "MC"
                Fragenummern(Fragenzaehler, 2) = Fragenzaehler_MC
            Else
                Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
            End If
            If tb_Frage_MC.Text = "" Or tb_MC_Antwort_1.Text = "" Or tb_MC_Antwort_2.Text = "" Or tb_MC_Antwort_3.Text = "" Or tb_MC_Antwort_4.Text = "" Then
                lb_Aufforderung.Text = "Es wurden nicht alle Textfelder ausgefüllt! Bitte leere Textfelder (Frage bzw. Auswahlantwort(en)) ausfüllen."
                ' Each early exit leaves bn_abschliessen visible, so the entry can be corrected
                ' and submitted again.
                Exit Sub
            End If
            Loesung_MC = tb_Kreuz1.Text & tb_Kreuz2.Text & tb_Kreuz3.Text & tb_Kreuz4.Text
            If Loesung_MC = "" Then
                lb_Aufforderung.Text = "Es wurde(n) keine richtige(n) Antwort(en) markiert! Bitte richtige Antworte(n) durch 'X' markieren oder durch beliebigen Buchstaben zuweisen."
                Exit Sub
            End If
            Dim Fehlertext As String = ""
            ' MC_Text_pruefen returns a non-empty message start when the texts contain characters
            ' that must not appear; it is completed here into the prompt.
            Fehlertext = MC_Text_pruefen()
            If Fehlertext <> "" Then
                lb_Aufforderung.Text = Fehlertext & "nicht im Text vorkommen. Bitte ungültige Zeichen enfernen!"
                Exit Sub
            End If
            bn_abschliessen.Visible = False
            ' Normalization turns 'x' into 'X' and empty boxes into a single space, so the pattern
            ' is rebuilt afterwards; the earlier concatenation skipped empty boxes and could be
            ' shorter than four characters.
            Loesung_MC_pruefen()
            Loesung_MC = tb_Kreuz1.Text & tb_Kreuz2.Text & tb_Kreuz3.Text & tb_Kreuz4.Text
            ' Each non-space position counts as a correct answer worth 2 points; e.g. boxes 'X',
            ' empty, 'X', empty give 'X X ', two marks and a score of 4.
            For i As Short = 0 To 3
                If Loesung_MC.Substring(i, 1) <> " " Then
                    Bewertung += 1
                End If
            Next i
            Bewertung = 2 * Bewertung
            ' Row Fragenzaehler_MC gets the question in column 0, the answers in columns 1 to 4
            ' and the score in column 5; score and pattern also go to their own arrays, which
            ' MC_Texte_erstellen reads.
            Frage_Antwort_MC(Fragenzaehler_MC, 0) = tb_Frage_MC.Text
            Frage_Antwort_MC(Fragenzaehler_MC, 1) = tb_MC_Antwort_1.Text
            Frage_Antwort_MC(Fragenzaehler_MC, 2) = tb_MC_Antwort_2.Text
            Frage_Antwort_MC(Fragenzaehler_MC, 3) = tb_MC_Antwort_3.Text
            Frage_Antwort_MC(Fragenzaehler_MC, 4) = tb_MC_Antwort_4.Text
            Frage_Antwort_MC(Fragenzaehler_MC, 5) = Bewertung
            Bewertung_MC(Fragenzaehler_MC) = Bewertung
            Loesungsmuster(Fragenzaehler_MC) = Loesung_MC
            ' The marker 'kein Bild' keeps the image line of the serialized record from being
            ' empty.
            If Zusatzbilder_Pfad_MC(Fragenzaehler_MC) = "" Then
                Zusatzbilder_Pfad_MC(Fragenzaehler_MC) = "kein Bild"
            End If
            Frage_abschliessen()
        Else
            ' Gap texts first need their remaining gap-word fields filled before anything is
            ' stored.
            bn_abschliessen.Visible = False
            bn_Luecke.Visible = False
            Unsinnige_Luecken()
        End If
    End Sub

    ''' <summary>
    ''' Prompts for the still empty gap-word fields and focuses the first editable one among fields
    ''' 2 to 4, falling back to field 5.
    ''' </summary>
    Public Sub Unsinnige_Luecken()
        bn_Unsinn.Visible = True
        lb_Aufforderung.Text = "Bitte jetzt Text in die leeren Lückenwortfelder eingeben und mit 'OK' abschließen!"
        If Not tb_Lueckenwort_2.ReadOnly Then
            tb_Lueckenwort_2.Select()
        ElseIf Not tb_Lueckenwort_3.ReadOnly Then
            tb_Lueckenwort_3.Select()
        ElseIf Not tb_Lueckenwort_4.ReadOnly Then
            tb_Lueckenwort_4.Select()
        Else
            tb_Lueckenwort_5.Select()
        End If
    End Sub


    Private Sub bn_Unsinn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Unsinn.Click
        bn_Unsinn.Visible = False
        ' Empty gap words become three spaces, so every stored word field is non-empty and the
        ' '|'-separated record from L_Texte_erstellen holds an entry per gap.
        If tb_Lueckenwort_2.Text = "" Then tb_Lueckenwort_2.Text = "   "
        If tb_Lueckenwort_3.Text = "" Then tb_Lueckenwort_3.Text = "   "
        If tb_Lueckenwort_4.Text = "" Then tb_Lueckenwort_4.Text = "   "
        If tb_Lueckenwort_5.Text = "" Then tb_Lueckenwort_5.Text = "   "
        If tb_Lueckenwort_6.Text = "" Then tb_Lueckenwort_6.Text = "   "
        LT_abschliessen()
    End Sub

    ''' <summary>
    ''' Stores the gap words and the scoring, then opens the first-letter choice; the text itself is
    ''' stored later by bn_Anfangsbuchstabe_Click, after the chosen letters are put back.
    ''' </summary>
    Public Sub LT_abschliessen()
        Dim Fehlertext As String = ""
        lb_Aufforderung.Text = "Bitte angeben, bei welcher Lücke der Anfangsbuchstabe des Lückenwortes beibehalten werden soll!"
        ' Fehlertext here carries the gap count Lueckenzaehler as text; it is saved in column 7
        ' and written after 'yyy' in the serialized record.
        Fehlertext = Lueckenzaehler
        ' Unlike the MC path, the position is registered with the current LT index whether the
        ' question is new or changed.
        Fragenummern(Fragenzaehler, 1) = "LT"
        Fragenummern(Fragenzaehler, 2) = Fragenzaehler_LT
        Frage_Antwort_LT(Fragenzaehler_LT, 1) = tb_Lueckenwort_1.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 2) = tb_Lueckenwort_2.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 3) = tb_Lueckenwort_3.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 4) = tb_Lueckenwort_4.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 5) = tb_Lueckenwort_5.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 6) = tb_Lueckenwort_6.Text
        Frage_Antwort_LT(Fragenzaehler_LT, 7) = Fehlertext
        ' Each gap is worth 2 points; three gaps give 6.
        Bewertung_LT(Fragenzaehler_LT) = 2 * Lueckenzaehler
        If Zusatzbilder_Pfad_LT(Fragenzaehler_LT) = "" Then Zusatzbilder_Pfad_LT(Fragenzaehler_LT) = "kein Bild"
        gb_Anfangsbuchstabe.Visible = True
    End Sub

    ''' <summary>
    ''' Common end of both kinds. If the cursor lies within the existing questions, an inserted or
    ''' changed question is reported and the cursor stays; otherwise the question was appended, so
    ''' it becomes the new count and the cursor moves one past it, ready for the next create button.
    ''' </summary>
    Public Sub Frage_abschliessen()
        Datei_gesichert = False
        bn_Erstellen_Abbruch.Visible = False
        If Fragenzaehler <= Anzahl_Aufgaben Then
            If Frage_eingefuegt Then
                Frage_eingefuegt = False
                bn_vorwaerts.Visible = True
                If Fragenzaehler > 1 Then bn_zurueck.Visible = True
                lb_Aufforderung.Text = "Eine Frage wurde als " & Fragenzaehler & ". Frage eingefügt."
            End If
            If Aenderung Then
                Aenderung = False
                lb_Aufforderung.Text = "Die " & Fragenzaehler & ". Frage wurde geändert."
                bn_vorwaerts.Select()
            End If
            bn_LT_Text.Visible = False
            bn_MC_Text.Visible = False
            Menue_aktivieren()
            LW = 83
        Else
            ' E.g. with Anzahl_Aufgaben = 4 and a new fifth question, Fragenzaehler is 5, so the
            ' count becomes 5 and the cursor 6.
            LW = 811
            Anzahl_Aufgaben = Fragenzaehler
            lb_Aufforderung.Text = "Für die " & Fragenzaehler + 1 & ". Frage bitte auf 'Lückentext' oder 'Multiple Choice' klicken."
            bn_LT_Text.Visible = True
            bn_MC_Text.Visible = True
            bn_vorwaerts.Visible = False
            bn_zurueck.Visible = True
            Fragenzaehler = Fragenzaehler + 1
        End If
        If Fragenkennung = "MC" Then
            MC_nur_lesen()
        Else
            LT_nur_lesen()
        End If
        If Anzahl_Aufgaben > 0 Then
            Datei_geladen = True
        End If
    End Sub


    ''' <summary>
    ''' Applies the first-letter choice: for each checked gap among 1 to 4, the first character of
    ''' the stored gap word replaces the character at that gap's start in rt_Text, and its flag in
    ''' Anfangsbuchstabe becomes '1'.
    ''' </summary>
    Private Sub bn_Anfangsbuchstabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Anfangsbuchstabe.Click
        Dim Lueckenwort As String = ""
        Dim Laenge As Short = Len(rt_Text.Text)
        Dim Stelle As Short
        ' All four flags start at '0', so unchecked gaps are recorded as showing no letter.
        For i As Short = 1 To 4
            Anfangsbuchstabe(Fragenzaehler_LT, i) = "0"c
        Next i
        If cb_Luecke_1.Checked Then
            cb_Luecke_1.Checked = False
            Lueckenwort = Frage_Antwort_LT(Fragenzaehler_LT, 1).Substring(0, 1)
            Stelle = Lueckenstellen(1, 1)
            Anfangsbuchstabe(Fragenzaehler_LT, 1) = "1"c
            ' One character is swapped for one, so the length stays Laenge and is still valid for
            ' later gaps; e.g. 'Der ___ ist' with Stelle 4 and the word 'Hund' becomes 'Der H__
            ' ist'.
            rt_Text.Text = rt_Text.Text.Substring(0, Stelle) & Lueckenwort & rt_Text.Text.Substring(Stelle + 1, Laenge - Stelle - 1)
        End If
        If cb_Luecke_2.Checked Then
            cb_Luecke_2.Checked = False
            Lueckenwort = Frage_Antwort_LT(Fragenzaehler_LT, 2).Substring(0, 1)
            Stelle = Lueckenstellen(2, 1)
            Anfangsbuchstabe(Fragenzaehler_LT, 2) = "1"c
            rt_Text.Text = rt_Text.Text.Substring(0, Stelle) & Lueckenwort & rt_Text.Text.Substring(Stelle + 1, Laenge - Stelle - 1)
        End If
        If cb_Luecke_3.Checked Then
            cb_Luecke_3.Checked = False
            Lueckenwort = Frage_Antwort_LT(Fragenzaehler_LT, 3).Substring(0, 1)
            Stelle = Lueckenstellen(3, 1)
            Anfangsbuchstabe(Fragenzaehler_LT, 3) = "1"c
            rt_Text.Text = rt_Text.Text.Substring(0, Stelle) & Lueckenwort & rt_Text.Text.Substring(Stelle + 1, Laenge - Stelle - 1)
        End If
        If cb_Luecke_4.Checked Then
            cb_Luecke_4.Checked = False
            Lueckenwort = Frage_Antwort_LT(Fragenzaehler_LT, 4).Substring(0, 1)
            Stelle = Lueckenstellen(4, 1)
            Anfangsbuchstabe(Fragenzaehler_LT, 4) = "1"c
            rt_Text.Text = rt_Text.Text.Substring(0, Stelle) & Lueckenwort & rt_Text.Text.Substring(Stelle + 1, Laenge - Stelle - 1)
        End If
        gb_Anfangsbuchstabe.Visible = False
        ' The text is padded before it is stored in column 0, and only then is the question
        ' closed.
        LT_Text_pruefen()
        Frage_Antwort_LT(Fragenzaehler_LT, 0) = rt_Text.Text
        Frage_abschliessen()
    End Sub


    ''' <summary>
    ''' Pads a gap at the very start with spaces and a trailing gap with ' .'. A leading '_' gets
    ''' two spaces, after which position 1 is a space and the second test does not fire; 'a_b' gets
    ''' one space and becomes ' a_b'. Substring(1, 1) needs at least two characters.
    ''' </summary>
    Public Sub LT_Text_pruefen()
        Dim Laenge As Short

        If rt_Text.Text.Substring(0, 1) = "_" Then rt_Text.Text = "  " & rt_Text.Text
        If rt_Text.Text.Substring(1, 1) = "_" Then rt_Text.Text = " " & rt_Text.Text
        Laenge = Len(rt_Text.Text) - 1
        If rt_Text.Text.Substring(Laenge, 1) = "_" Then rt_Text.Text &= " ."
    End Sub

    ''' <summary>
    ''' Makes the four markers uniform: lowercase 'x' becomes 'X' and an empty box a single space;
    ''' other letters stay as markers.
    ''' </summary>
    Public Sub Loesung_MC_pruefen()
        If tb_Kreuz1.Text = "x" Then tb_Kreuz1.Text = "X"
        If tb_Kreuz2.Text = "x" Then tb_Kreuz2.Text = "X"
        If tb_Kreuz3.Text = "x" Then tb_Kreuz3.Text = "X"
        If tb_Kreuz4.Text = "x" Then tb_Kreuz4.Text = "X"
        If tb_Kreuz1.Text = "" Then tb_Kreuz1.Text = " "
        If tb_Kreuz2.Text = "" Then tb_Kreuz2.Text = " "
        If tb_Kreuz3.Text = "" Then tb_Kreuz3.Text = " "
        If tb_Kreuz4.Text = "" Then tb_Kreuz4.Text = " "
    End Sub


    ''' <summary>
    ''' Starts a new gap-text question. The cursor is advanced only if it still points at an
    ''' existing position, or at 0 with no questions yet; after an appended question
    ''' Frage_abschliessen has already moved it past the end. The LT index moves to the next free
    ''' row.
    ''' </summary>
    Private Sub bn_LT_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_LT_Text.Click
        Menue_deaktivieren()
        bn_Erstellen_Abbruch.Visible = True
        LW = 813
        If Fragenzaehler <= Anzahl_Aufgaben Then Fragenzaehler = Fragenzaehler + 1
        Fragenzaehler_LT = Fragenzaehler_LT + 1
        LT_Text_erstellen()
    End Sub

    Public Sub LT_Text_erstellen()
        Frage_geloescht = False
        bn_LT_Text.Visible = False
        bn_MC_Text.Visible = False
        bn_vorwaerts.Visible = False
        bn_zurueck.Visible = False
        Fragenkennung = "LT"
        LT_Aenderbar()
        LT_aktivieren()
        LT_erstellen()
        rt_Text.Select()
    End Sub

    ''' <summary>
    ''' Same start sequence as for gap texts, for multiple choice.
    ''' </summary>
    Private Sub bn_MC_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_MC_Text.Click
        Menue_deaktivieren()
        bn_Erstellen_Abbruch.Visible = True
        LW = 812
        If Fragenzaehler <= Anzahl_Aufgaben Then Fragenzaehler = Fragenzaehler + 1
        Fragenzaehler_MC = Fragenzaehler_MC + 1
        MC_Text_erstellen()
    End Sub

    Public Sub MC_Text_erstellen()
        Frage_geloescht = False
        bn_LT_Text.Visible = False
        bn_MC_Text.Visible = False
        bn_vorwaerts.Visible = False
        bn_zurueck.Visible = False
        Fragenkennung = "MC"
        lb_Aufforderung.Text = Fragenzaehler & ". Frage. Bitte Frage und 4 Auswahlantworten eingeben! Richtige Antworte(n) mit einem 'X' oder einem beliebigen Buchstaben markieren."
        MC_Aenderbar()
        MC_aktivieren()
        bn_abschliessen.Visible = True
        bn_Erstellen_Abbruch.Visible = True
        tb_Frage_MC.Select()
    End Sub


    ''' <summary>
    ''' Builds the header: the question count as two digits, then for each position its kind and its
    ''' two-digit per-kind index; e.g. MC1, LT1, MC2 give '03MC01LT01MC02'. Any kind other than 'MC'
    ''' is written as 'LT', and values of 100 or more keep all their digits.
    ''' </summary>
    Public Sub Frageninfo_erstellen()
        Dim Frageninfo_text1 As String = Anzahl_Aufgaben
        If Len(Frageninfo_text1) = 1 Then
            Frageninfo = "0" & Frageninfo_text1
        Else
            Frageninfo = Frageninfo_text1
        End If
        Dim Frageninfo_art As String
        For i As Short = 1 To Anzahl_Aufgaben
            If Fragenummern(i, 1) = "MC" Then
                Frageninfo_art = "MC"
            Else
                Frageninfo_art = "LT"
            End If
            Frageninfo_text1 = Fragenummern(i, 2)
            If Len(Frageninfo_text1) = 1 Then
                Frageninfo = Frageninfo & Frageninfo_art & "0" & Frageninfo_text1
            Else
                Frageninfo = Frageninfo & Frageninfo_art & Frageninfo_text1
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Serializes rows 1 to the Ende_feststellen result. Each record starts with the two-digit
    ''' index glued to the question, then 'yyy' with the pattern, the four answers each ended by
    ''' '|', 'xxx' with the score, the image path and '&lt;&lt;&gt;&gt;', each ending with CRLF;
    ''' 'end' closes the text. E.g. '01Frage', 'yyyX X ', 'A|B|C|D|', 'xxx4', 'kein Bild',
    ''' '&lt;&lt;&gt;&gt;'.
    ''' </summary>
    Public Sub MC_Texte_erstellen()
        Dim Ende_MC As Short = Ende_feststellen("MC")
        MC_Text = ""
        For i As Short = 1 To Ende_MC
            If i < 10 Then
                MC_Text = MC_Text & "0" & i
            Else
                MC_Text = MC_Text & i
            End If
            MC_Text = MC_Text & Frage_Antwort_MC(i, 0) & vbCrLf & "yyy"
            MC_Text = MC_Text & Loesungsmuster(i) & vbCrLf
            MC_Text = MC_Text & Frage_Antwort_MC(i, 1) & "|"
            MC_Text = MC_Text & Frage_Antwort_MC(i, 2) & "|"
            MC_Text = MC_Text & Frage_Antwort_MC(i, 3) & "|"
            MC_Text = MC_Text & Frage_Antwort_MC(i, 4) & "|" & vbCrLf
            MC_Text = MC_Text & "xxx" & Bewertung_MC(i) & vbCrLf
            MC_Text = MC_Text & Zusatzbilder_Pfad_MC(i) & vbCrLf
            MC_Text = MC_Text & "<<>>" & vbCrLf
        Next i
        MC_Text = MC_Text & "end"
    End Sub

    ''' <summary>
    ''' Same layout for gap texts: after 'yyy' comes the gap count from column 7, then the six gap
    ''' words each ended by '|', then 'xxx' with the four first-letter flags, such as '1001'.
    ''' </summary>
    Public Sub L_Texte_erstellen()
        Dim Ende_LT As Short = Ende_feststellen("LT")
        LT_Text = ""
        For i As Short = 1 To Ende_LT
            If i < 10 Then
                LT_Text = LT_Text & "0" & i
            Else
                LT_Text = LT_Text & i
            End If
            LT_Text = LT_Text & Frage_Antwort_LT(i, 0) & vbCrLf & "yyy"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 7) & vbCrLf
            LT_Text = LT_Text & Frage_Antwort_LT(i, 1) & "|"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 2) & "|"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 3) & "|"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 4) & "|"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 5) & "|"
            LT_Text = LT_Text & Frage_Antwort_LT(i, 6) & "|" & vbCrLf & "xxx"
            For j As Short = 1 To 4
                LT_Text = LT_Text & Anfangsbuchstabe(i, j)
            Next j
            LT_Text = LT_Text & vbCrLf
            LT_Text = LT_Text & Zusatzbilder_Pfad_LT(i) & vbCrLf
            LT_Text = LT_Text & "<<>>" & vbCrLf
        Next i
        LT_Text = LT_Text & "end"
    End Sub

    ''' <summary>
    ''' Resets the gap state for a fresh gap text: gap positions and the counter are cleared, and
    ''' the four first-letter checkboxes are unchecked and disabled before the first gap is marked.
    ''' </summary>
    Public Sub LT_erstellen()
        Luecken_zurücksetzen()
        LT_Lücken_Write()
        For i As Short = 1 To 4
            Lueckenstellen(i, 1) = 0
            Lueckenstellen(i, 2) = 0
        Next i
        gb_Anfangsbuchstabe.Visible = False
        cb_Luecke_1.Checked = False
        cb_Luecke_1.Enabled = False
        cb_Luecke_2.Checked = False
        cb_Luecke_2.Enabled = False
        cb_Luecke_3.Checked = False
        cb_Luecke_3.Enabled = False
        cb_Luecke_4.Checked = False
        cb_Luecke_4.Enabled = False
        Lueckenzaehler = 0
        bn_Luecke.Visible = True
        lb_Aufforderung.Text = "Frage " & Fragenzaehler & ". Bitte Text eingeben bzw. ändern und dann einen beliebigen Textteil für das 1. Lückenwort markieren. Anschließend auf 'OK' klicken."
        bn_Luecke.Visible = True
    End Sub

End Class
