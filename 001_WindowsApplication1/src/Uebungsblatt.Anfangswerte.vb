' Prepares the exercise-sheet form by copying the start form's settings, question tables, scores
' and player names into its own fields, then resets counters and lays out the controls. Load
' copies the path, speech images and sound data once, and then calls Anfangswerte. Anfangswerte
' sets up a new sheet, picks multiple-choice or gap-text layout from the first question, and
' finally calls Aufgaben_Stellen. For a multiple-choice question, Frage_stellen_MC hides the gap
' controls, calls vertauschen to choose cross or order mode, and calls Antworten_vertauschen to
' shuffle the answers and the solution pattern together. Antworten_vertauschen_LT spreads the gap
' words over six labels, and Spielende_feststellen reports when no player is left.
Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Anfangswerte is called last, so every copied table is already in place when Aufgaben_Stellen
    ''' poses the first question.
    ''' </summary>
    Private Sub Uebungsblatt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'die private IMs des startfensters übernehmen
        Pfad = Form_Start.Pfad
        Kommentare_laden()
        Anweisungen_laden()

        'Sprechbilder laden 
        For index As Int16 = 1 To 8
            ' Only slots 1 to 8 are copied; slot 0 of Sprechbilder keeps whatever it held before.
            Sprechbilder(index) = Form_Start.Sprechbilder(index)
        Next index

        'Sprechzeiten laden 
        For index As Int16 = 1 To 10
            ' Both columns of rows 1 to 10 are taken over; row 0 is not copied.
            Sound_und_Laenge(index, 0) = Form_Start.Sound_und_Laenge(index, 0)
            Sound_und_Laenge(index, 1) = Form_Start.Sound_und_Laenge(index, 1)
        Next index

        Anfangswerte()

    End Sub

    ''' <summary>
    ''' Settings are read from Form_Start again on each call, so a new sheet picks up the current
    ''' start-form choices. All per-sheet counters, scores and texts are reset here before any
    ''' question is shown.
    ''' </summary>
    Sub Anfangswerte()

        'frisch gestalten, wenn neues Übungsblatt erstellt wird
        Pfad = Form_Start.Pfad
        Luecke_schreiben = Form_Start.Luecke_schreiben
        Rechtschreiben = Form_Start.Rechtschreiben
        Aufgabe_richtig = False
        Brettspiel = Form_Start.Brettspiel
        Fragen_wiederholen = Form_Start.Fragen_wiederholen
        Spielerzahl = Form_Start.Spielerzahl
        AZ_Spieler = Form_Start.AZ_Spieler
        Zeitgrenze = Form_Start.Zeitgrenze
        Zeit = Form_Start.Zeit
        Fachgebiet = Form_Start.Fachgebiet
        Nummer_letzte_Frage = Form_Start.Nummer_letzte_Frage
        Aufgaben_wiederholen = Form_Start.Aufgaben_wiederholen
        Musik = Form_Start.Musik
        Hintergrundfarbe_hell = Form_Start.Hintergrundfarbe_hell
        Ausgabe_Drucker = Form_Start.Ausgabe_Drucker

        Bildzaehler = 1    'um den Hinweisbildzaehler wieder auf den anfangswert zu setzen
        Buchstabenzaehler = 1 'um den Zaehler für die Hilfsbuchstaben auf den anfangswert zu setzen
        Fragenanfang = Form_Start.Fragenanfang
        Fragenende = Form_Start.Fragenende
        ' The question walk and the print walk both begin at Fragenanfang, so screen and printout
        ' start with the same question.
        Fragenzaehler = Fragenanfang
        Druckfragenzaehler = Fragenanfang
        Zaehler_geloest = 1
        Zaehler_ungeloest = 1
        geloeste_Aufgaben = ""
        ungeloeste_Aufgaben = ""
        lb_Punkte.Text = "0 Punkte"
        A_Zaehler = 1
        A_Zaehler_B = 1
        bn_Loesung.Enabled = True
        bn_Antwort.Visible = True
        bn_weiter.Enabled = True
        bn_Ende.Visible = True
        lb_Prof1.Visible = False
        lb_Prof2.Visible = False
        lb_Prof3.Visible = False
        Eigene_Wahl = Form_Start.Eigene_Wahl

        For index As Int16 = 1 To 3
            Beantw_Fragen(index) = ""
            Gestellte_Fragen(index) = ""
        Next index

        'Fragetexte, Anworttexte und Bewertungspunkte laden 
        For index1 As Int16 = 0 To 50
            For index2 As Int16 = 0 To 5
                Frage_Antwort_MC(index1, index2) = Form_Start.Frage_Antwort_MC(index1, index2)
            Next index2
            For index2 As Int16 = 0 To 7
                Frage_Antwort_LT(index1, index2) = Form_Start.Frage_Antwort_LT(index1, index2)
            Next index2
            For index2 As Int16 = 1 To 4
                Anfangsbuchstabe(index1, index2) = Form_Start.Anfangsbuchstabe(index1, index2)
            Next index2
            Zusatzbilder_LT(index1) = Form_Start.Zusatzbilder_LT(index1)
            Zusatzbilder_MC(index1) = Form_Start.Zusatzbilder_MC(index1)
            Zusatzbilder_Pfad_MC = Form_Start.Zusatzbilder_Pfad_MC
            Zusatzbilder_Pfad_LT = Form_Start.Zusatzbilder_Pfad_LT
            Loesungsmuster(index1) = Form_Start.Loesungsmuster(index1)
            Bewertung_MC(index1) = Form_Start.Bewertung_MC(index1)
            Bewertung_LT(index1) = Form_Start.Bewertung_LT(index1)
            Fragenummern(index1, 1) = Form_Start.Fragenummern(index1, 1)
            Fragenummern(index1, 2) = Form_Start.Fragenummern(index1, 2)
            ' Every Frag_Nr row is cleared here, so entries above Fragenende stay 0 after the next
            ' loop fills rows 1 to Fragenende.
            Frag_Nr(index1) = 0
        Next index1

        'Zufallszahlen-Array für zufällige Fragenauswahl laden
        For index As Int16 = 1 To Fragenende
            Frag_Nr(index) = Form_Start.Zufallszahlen(index)
        Next index

        'Spielernamenliste bearbeiten 
        For index1 As Int16 = 1 To 3
            Spielerliste(index1, 0) = Form_Start.Spielerliste(index1, 0)
            Spielerliste(index1, 1) = Form_Start.Spielerliste(index1, 1)
        Next index1
        For index As Int16 = 1 To 6
            Spielfiguren(index) = Form_Start.Spielfiguren(index)
        Next index

        'Spieler-Anrede und Spielerzahl
        For index2 As Int16 = 1 To AZ_Spieler
            Spieler(index2) = index2
            ' Only players 1 to 3 have a name label; for any higher number, Case Else changes
            ' nothing.
            Select Case index2
                Case 1
                    lb_Prof1.Text = Spielerliste(index2, 0)
                    lb_Prof1.Visible = True
                Case 2
                    lb_Prof2.Text = Spielerliste(index2, 0)
                    lb_Prof2.Visible = True
                Case 3
                    lb_Prof3.Text = Spielerliste(index2, 0)
                    lb_Prof3.Visible = True
                Case Else
            End Select
        Next index2

        ' Printer mode hides the points label and the answer button, and it moves the remaining
        ' controls right. For example, bn_Loesung moves from x 12 to x 130.
        If Ausgabe_Drucker Then
            bn_Loesung.Location = New Point(130, 492)
            bn_Ende.Location = New Point(247, 492)
            lb_Kommentar.Location = New Point(342, 492)
            lb_Punkte.Visible = False
            bn_Antwort.Visible = False
        Else
            bn_Loesung.Location = New Point(12, 492)
            bn_Ende.Location = New Point(217, 492)
            lb_Kommentar.Location = New Point(312, 492)
            lb_Punkte.Visible = True
            bn_Antwort.Visible = True
        End If

        ' Clears the right/wrong flags for slots 1 to 20 before the first task.
        For index As Int16 = 1 To 20
            A_Richtig(index) = False
        Next index
        ' Per-player scores, solved counts and possible points are kept for at most three players.
        For index As Int16 = 1 To 3
            geloest(index) = 0
            Punkte(index) = 0
            bearbeitet(index) = 0
            Punkte_gestellte_Fragen(index) = 0
        Next index
        For index As Int16 = 0 To 10
            Druck(index) = ""
        Next index
        Zeit_zu_Ende = 1

        ' A board game poses one task per turn and keeps the current player from the start form.
        ' Otherwise, play starts with player 1.
        If Brettspiel Then
            Anzahl_Aufgaben = 1
            S_Zaehler = Form_Start.S_Zaehler
        Else
            'vor der ersten Aufgabe den Spielerzaehler auf 1 setzen
            S_Zaehler = 1
            If Zeitgrenze Then
                For index As Int16 = 1 To AZ_Spieler
                    ' Each player's limit is Zeit minutes in milliseconds; Zeit = 5 gives 300000.
                    ' The L suffix makes the product a Long.
                    Zeit_pro_Spieler(index) = Zeit * 60000L
                Next index
                Anzahl_Aufgaben = 10000 'Da Zeitablauf maßgebend, werden so lange Aufgaben gestellt, bis die Zeit um ist
                lb_Zeitanzeige.Visible = True
            Else
                lb_Zeitanzeige.Visible = False
                Anzahl_Aufgaben = Form_Start.Anzahl_Aufgaben
            End If
        End If

        ' Only the literal "MC" selects the multiple-choice layout; any other marker is treated as
        ' gap text.
        If Fragenummern(Fragenanfang, 1) = "MC" Then
            Fragenart = "MC"
            pb_Deckfeld.Visible = False
        Else
            Fragenart = "LT"
            If Luecke_schreiben Then
                Luecke_schreiben_aktivieren()
                pb_Deckfeld.Visible = True
            Else
                Luecke_klicken_aktivieren()
                pb_Deckfeld.Visible = False
            End If
        End If
        Eingabefelder_aktivieren()
        Farben_aendern()
        Me.AcceptButton = bn_Loesung    'das LoesungsButton wird als Defaultbutton deklariert,
        'so wird das Erscheinen der Lösung bei wiederholtem Druck der Enter-Taste 
        'unterbunden
        Aufgaben_Stellen()

    End Sub


    ''' <summary>
    ''' Only Enabled is switched here; whether the cross labels are visible is decided per question
    ''' by vertauschen.
    ''' </summary>
    Sub Eingabefelder_aktivieren()

        lb_Kreuz1.Enabled = True
        lb_Kreuz2.Enabled = True
        lb_Kreuz3.Enabled = True
        lb_Kreuz4.Enabled = True
        tb_Kreuz1.Enabled = True
        tb_Kreuz2.Enabled = True
        tb_Kreuz3.Enabled = True
        tb_Kreuz4.Enabled = True

    End Sub


    ''' <summary>
    ''' Writing mode hides the six word labels and shows four gap labels with text boxes to type
    ''' into. Eingaben_loeschen runs first, so no earlier entries remain in the boxes.
    ''' </summary>
    Sub Luecke_schreiben_aktivieren()

        'Start-Einstellungen: Passend zu "lang/tief" werden Felder aktiviert:
        Eingaben_loeschen() 'Alle Eingabefelder leeren
        lb_Lueckenwort_1.Visible = False
        lb_Lueckenwort_2.Visible = False
        lb_Lueckenwort_3.Visible = False
        lb_Lueckenwort_4.Visible = False
        lb_Lueckenwort_5.Visible = False
        lb_Lueckenwort_6.Visible = False

        lb_Luecke_1.Visible = True
        tb_Lueckenwort_1.Visible = True
        lb_Luecke_2.Visible = True
        tb_Lueckenwort_2.Visible = True
        lb_Luecke_3.Visible = True
        tb_Lueckenwort_3.Visible = True
        lb_Luecke_4.Visible = True
        tb_Lueckenwort_4.Visible = True

        pb_Deckfeld.Visible = True

    End Sub


    ''' <summary>
    ''' Click mode is the reverse of writing mode: the six word labels are shown, the four typing
    ''' fields are hidden, and the MC question label is cleared.
    ''' </summary>
    Sub Luecke_klicken_aktivieren()
        Luecken_sichtbar()
        lb_MC_Frage.Text = ""

        lb_Luecke_1.Visible = False
        tb_Lueckenwort_1.Visible = False
        lb_Luecke_2.Visible = False
        tb_Lueckenwort_2.Visible = False
        lb_Luecke_3.Visible = False
        tb_Lueckenwort_3.Visible = False
        lb_Luecke_4.Visible = False
        tb_Lueckenwort_4.Visible = False

        pb_Deckfeld.Visible = False

    End Sub


    Sub Luecken_sichtbar()

        lb_Lueckenwort_1.Visible = True
        lb_Lueckenwort_2.Visible = True
        lb_Lueckenwort_3.Visible = True
        lb_Lueckenwort_4.Visible = True
        lb_Lueckenwort_5.Visible = True
        lb_Lueckenwort_6.Visible = True

    End Sub

    ''' <summary>
    ''' The current question's solution pattern decides the answer mode. A pattern without "X" means
    ''' ordering: the cross labels are hidden, focus moves to the first text box and Timer2 starts.
    ''' A pattern with "X" means crossing. The prompt and spoken instruction are given only when not
    ''' printing.
    ''' </summary>
    Sub vertauschen()

        Dim helpstring As String = "" 'um festzustellen, ob das Lösungsformat für MC = Kreuzchen vorliegt

        'Festzustellen, ob es sich um kreuzen oder ordnen handelt

        helpstring = Loesungsmuster(Fragenummern(Fragenzaehler, 2))
        ' Contains compares case-sensitively, so a pattern with only a lowercase "x" is handled as
        ' ordering.
        If Not helpstring.Contains("X") Then
            lb_Kreuz1.Visible = False
            lb_Kreuz2.Visible = False
            lb_Kreuz3.Visible = False
            lb_Kreuz4.Visible = False
            tb_Kreuz1.Select()
            Timer2.Enabled = True
            If Not Ausgabe_Drucker Then
                lb_Kommentar.Text = "Bitte Alles zuweisen, dann auf OK klicken"
                lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(2)
                Aufforderung_sprechen("Uebung_2", 1410)
            End If
        Else
            If Not Ausgabe_Drucker Then
                lb_Kommentar.Text = "Ankreuzen durch Mausklick, dann auf OK klicken"
                lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(3)
                Aufforderung_sprechen("Uebung_3", 1570)
            End If
            lb_Kreuz1.Visible = True
            lb_Kreuz2.Visible = True
            lb_Kreuz3.Visible = True
            lb_Kreuz4.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Works in place on the shared arrays, so calling it twice for the same question shuffles the
    ''' already shuffled order again. The pattern needs at least as many characters as the largest
    ''' value in Zufallszahlen, or Substring throws.
    ''' </summary>
    Sub Antworten_vertauschen()
        'bei Multiple-Choice-Fragen.Antworttexte und Lösungszahl werden miteinander vertauscht

        Dim permutationstext(4) As String ' vertauschte Antworttexte
        Dim musterstring_neu As String
        'die Anworttexte in anderer Reihenfolge, d.h. vertauscht, ausgeben
        Dim neuer_text(4) As String
        musterstring_neu = ""
        'Zufallszahlen werden 1..4 oder 1..5 per Zufall erzeugt, je nach Anzahl der Antworten
        Zufallszahlen_bestimmen(4)

        For index As Int16 = 1 To 4
            'vorübergehendes Abspeichern des vertauschten Antwortextes
            permutationstext(index) = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), Zufallszahlen(index))
            ' The solution character moves together with its answer text. For example, if
            ' Zufallszahlen is 3,1,4,2 and the pattern is "PQRS", the new pattern is "RPSQ", and
            ' answer 3 becomes answer 1.
            neuer_text(index) = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring((Zufallszahlen(index) - 1), 1)
        Next index
        For index As Int16 = 1 To 4
            'Überschreiben des bisherigen Antworttextes mit dem vertauschten
            Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), index) = permutationstext(index)
            musterstring_neu = musterstring_neu & neuer_text(index)
        Next index
        ' The rebuilt pattern replaces the stored one, so checking the answer later compares
        ' against the shuffled order.
        Loesungsmuster(Fragenummern(Fragenzaehler, 2)) = musterstring_neu
    End Sub


    ''' <summary>
    ''' The six answer columns are shown on the labels in shuffled order, but the solutions stay in
    ''' their original order. The correct word for gap i is always column i of the LT table. For
    ''' example, with a gap count of 4, columns 5 and 6 appear only as choices.
    ''' </summary>
    Sub Antworten_vertauschen_LT()
        'bei Lückentext-Fragen: Lösungstexte werden per Zufall auf die Lücken verteilt


        Lueckenzahl = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 7)

        Zufallszahlen_bestimmen(6)
        'die Anworttexte in anderer Reihenfolge, d.h. vertauscht, ausgeben
        For index As Int16 = 1 To 6
            'vorübergehendes Abspeichern des vertauschten Antwortextes
            Musterfeld_LT(index) = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Zufallszahlen(index))
            ' All six solution slots are cleared, so slots beyond the gap count stay empty.
            Loesungsmuster_LT(index) = ""
            'Überschreiben des bisherigen Antworttextes mit dem vertauschten
            Select Case index
                Case 1
                    lb_Lueckenwort_1.Text = Musterfeld_LT(index)
                Case 2
                    lb_Lueckenwort_2.Text = Musterfeld_LT(index)
                Case 3
                    lb_Lueckenwort_3.Text = Musterfeld_LT(index)
                Case 4
                    lb_Lueckenwort_4.Text = Musterfeld_LT(index)
                Case 5
                    lb_Lueckenwort_5.Text = Musterfeld_LT(index)
                Case 6
                    lb_Lueckenwort_6.Text = Musterfeld_LT(index)
                Case Else
            End Select
        Next index

        ' The column-7 text is converted to a number here. If the count is 0, the loop does not
        ' run and every solution slot stays empty.
        For index As Int16 = 1 To Lueckenzahl
             Loesungsmuster_LT(index) = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), index)
        Next index
    End Sub


    ''' <summary>
    ''' Declared without a return type, so it returns an Object holding a Boolean. It sums the
    ''' entries of Spieler and gives True only when the sum is 0. With AZ_Spieler at 0 the loop does
    ''' not run, and the result is True.
    ''' </summary>
    Function Spielende_feststellen()
        'wenn Zahl der Spieler, die noch Aufgaben lösen dürfen, 0 ist

        Spielende_feststellen = False
        Dim z_Helpvariable As Short = 0

        For index2 As Int16 = 1 To AZ_Spieler
            z_Helpvariable = z_Helpvariable + Spieler(index2)
        Next index2
        If z_Helpvariable = 0 Then Spielende_feststellen = True

    End Function


    Sub Frage_stellen_MC()
        'bei Multiple-Choice-Fragen anzeigen
        pb_Deckfeld.Visible = False
        ' The question's score is added to the current player's possible points when it is posed,
        ' whether or not it is answered.
        Punkte_gestellte_Fragen(S_Zaehler) += Bewertung_MC(Fragenummern(Fragenzaehler, 2))
        lb_Lueckenwort_1.Visible = False
        lb_Lueckenwort_2.Visible = False
        lb_Lueckenwort_3.Visible = False
        lb_Lueckenwort_4.Visible = False
        lb_Lueckenwort_5.Visible = False
        lb_Lueckenwort_6.Visible = False
        tb_Lueckenwort_1.Visible = False
        tb_Lueckenwort_2.Visible = False
        tb_Lueckenwort_3.Visible = False
        tb_Lueckenwort_4.Visible = False
        lb_Luecke_1.Visible = False
        lb_Luecke_2.Visible = False
        lb_Luecke_3.Visible = False
        lb_Luecke_4.Visible = False
        rt_Text.Visible = False
        ' vertauschen must run before the answers are filled in, because it sets the cross or
        ' order mode and the prompt for this question.
        vertauschen()
        'Text der Frage anzeigen
        lb_MC_Frage.Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 0)
        'Anzeige der Frage und der neuen Antworten
        Antworten_vertauschen()

        ' The labels are filled after Antworten_vertauschen, so they show the shuffled order
        ' matching the new solution pattern.
        lb_MC_Antwort_1.Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 1)
        lb_MC_Antwort_2.Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 2)
        lb_MC_Antwort_3.Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 3)
        lb_MC_Antwort_4.Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 4)

        ' An image is shown only when the stored path differs from the literal "kein Bild";
        ' otherwise the previous image is cleared.
        If Zusatzbilder_Pfad_MC(Fragenummern(Fragenzaehler, 2)) <> "kein Bild" Then
            pb_Zusatz.Image = Zusatzbilder_MC(Fragenummern(Fragenzaehler, 2))
        Else
            pb_Zusatz.Image = Nothing
        End If


    End Sub


End Class
