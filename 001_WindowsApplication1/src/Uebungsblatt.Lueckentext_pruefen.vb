' Checks a learner's answers in a fill-in-the-blank exercise on the worksheet form. The learner
' either types each gap into one of four text boxes or clicks one of six word labels, and the
' clicked label is the one coloured PaleTurquoise. Loesung_pruefen_LT records each gap's result in
' Loesung_richtig. It then writes the word into rt_Text, either letter by letter through
' Luecke_in_Text and Timer4_Tick or at once through Luecke_in_Text_E. When Lueckenzaehler passes
' Lueckenzahl, Frage_ob_richtig decides the whole question and points and counters are updated.
' These steps share form fields (Lueckenzaehler, Markierungswerte, L_Text1/L_Text2,
' Lueckenwort_1), so Luecke_in_Text must set them before Timer4 ticks.
Imports System.Media

Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has two modes. In print mode (Ausgabe_Drucker) nothing is checked: it only collects question
    ''' numbers and steps on. Otherwise it checks the current gap against
    ''' Loesungsmuster_LT(Lueckenzaehler), then either moves to the next gap, handles a wrong
    ''' answer, or finishes the question.
    ''' </summary>
    Public Sub Loesung_pruefen_LT()
        Dim Eingabewort_1, Eingabewort_2 As String
        If Ausgabe_Drucker = True Then
            bn_Loesung.Enabled = True
            bn_weiter.Visible = True
            bn_weiter.Select()
            ' Copies both columns of the current question row into the next print slot. This
            ' builds the list of questions for the printed sheet.
            Fragenummern(Druckfragenzaehler, 1) = Fragenummern(Fragenzaehler, 1)
            Fragenummern(Druckfragenzaehler, 2) = Fragenummern(Fragenzaehler, 2)

            Fragenzaehler = Fragenzaehler + 1
            ' After the last question, the title box appears and Enter presses
            ' bn_Titel_Arbeitsblatt through AcceptButton. Only while questions remain do
            ' Druckfragenzaehler and A_Zaehler advance.
            If Fragenzaehler > Fragenende Then
                gb_Titel_Arbeitsblatt.Visible = True
                tb_Titel_Arbeitsblatt.Text = ""
                tb_Titel_Arbeitsblatt.Select()
                Me.AcceptButton = bn_Titel_Arbeitsblatt

                Knoepfe_aktivieren()
            Else
                Druckfragenzaehler = Druckfragenzaehler + 1
                A_Zaehler = A_Zaehler + 1
                Aufgaben_Stellen()

            End If
        Else
            richtig_beantwortet = False
            If Luecke_schreiben = True Then
                ' aktive_Luecke records which box held the answer, so Luecke_rot can select that
                ' box's text after a wrong answer. Only Lueckenzaehler 1 to 4 read a box; other
                ' values leave Lueckenwort_1 as it was.
                aktive_Luecke = 1
                Select Case Lueckenzaehler
                    Case 1
                        Lueckenwort_1 = tb_Lueckenwort_1.Text
                    Case 2
                        aktive_Luecke = 2
                        Lueckenwort_1 = tb_Lueckenwort_2.Text
                    Case 3
                        aktive_Luecke = 3
                        Lueckenwort_1 = tb_Lueckenwort_3.Text
                    Case 4
                        aktive_Luecke = 4
                        Lueckenwort_1 = tb_Lueckenwort_4.Text
                End Select
                ' On empty input, instruction 9 is shown and spoken and nothing else changes, so
                ' the same gap stays current.
                If Lueckenwort_1 = "" Then
                    lb_Aufforderung.Text = Anweisungen_Uebungsblatt(9)
                    Aufforderung_sprechen("Uebung_9", 2850)
                    Exit Sub
                End If

                ' In spelling mode only an exact match with the pattern counts. This branch can
                ' only set the flag to True; it never clears it.
                If Rechtschreiben = True Then
                    If Lueckenwort_1 = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                Else
                    ' Outside spelling mode, both the pattern and the input go through Angleichen
                    ' before texte_vergleichen. On a match, the box is overwritten with the
                    ' pattern, so the official spelling is what gets inserted into the text.
                    Eingabewort_1 = Loesungsmuster_LT(Lueckenzaehler)
                    Eingabewort_1 = Angleichen(Eingabewort_1)
                    Eingabewort_2 = Angleichen(Lueckenwort_1)
                    Loesung_richtig(Lueckenzaehler) = texte_vergleichen(Eingabewort_1, Eingabewort_2)
                    If Loesung_richtig(Lueckenzaehler) = True Then
                        Lueckenwort_1 = Loesungsmuster_LT(Lueckenzaehler)
                        Select Case Lueckenzaehler
                            Case 1
                                tb_Lueckenwort_1.Text = Lueckenwort_1
                            Case 2
                                tb_Lueckenwort_2.Text = Lueckenwort_1
                            Case 3
                                tb_Lueckenwort_3.Text = Lueckenwort_1
                            Case 4
                                tb_Lueckenwort_4.Text = Lueckenwort_1
                        End Select
                    End If

                End If

            Else

                ' Click mode checks all six labels in order. If several were highlighted, the last
                ' one sets aktive_Luecke and Lueckenwort_1, but a match on any of them marks the
                ' gap correct.
                aktive_Luecke = 0

                If lb_Lueckenwort_1.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_1.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    aktive_Luecke = 1
                    Lueckenwort_1 = lb_Lueckenwort_1.Text
                End If

                If lb_Lueckenwort_2.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_2.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    aktive_Luecke = 2

                    Lueckenwort_1 = lb_Lueckenwort_2.Text
                End If

                If lb_Lueckenwort_3.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_3.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    aktive_Luecke = 3
                    Lueckenwort_1 = lb_Lueckenwort_3.Text
                End If

                If lb_Lueckenwort_4.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_4.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    aktive_Luecke = 4
                    Lueckenwort_1 = lb_Lueckenwort_4.Text
                End If
                If lb_Lueckenwort_5.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_5.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    Lueckenwort_1 = lb_Lueckenwort_5.Text
                    aktive_Luecke = 5
                End If
                If lb_Lueckenwort_6.BackColor = Color.PaleTurquoise Then
                    If lb_Lueckenwort_6.Text = Loesungsmuster_LT(Lueckenzaehler) Then
                        Loesung_richtig(Lueckenzaehler) = True
                    End If
                    Lueckenwort_1 = lb_Lueckenwort_6.Text
                    aktive_Luecke = 6
                End If
                ' If no label is highlighted or the chosen label is empty, instruction 10 is
                ' spoken and the labels are enabled again for another click.
                If aktive_Luecke = 0 Or Lueckenwort_1 = "" Then
                    lb_Aufforderung.Text = Anweisungen_Uebungsblatt(10)
                    Aufforderung_sprechen("Uebung_10", 3200)
                    Eingabefelder_aktivieren_LT()
                    Exit Sub
                End If
            End If


            ' On the correct path, click mode first resets the label colours and clears their
            ' words. Only then is the word written into the text.
            If Loesung_richtig(Lueckenzaehler) = True Then ' Lösung richtig
                If Luecke_schreiben = False Then
                    Lueckenfarben_rueckstellen()
                    Lueckenwort_loeschen()
                End If

                ' Words longer than one character are animated by Luecke_in_Text: for example,
                ' "Haus" (4) goes to Timer4. A one-letter word like "a" is inserted and coloured
                ' at once, and Ende_Pruefung recolours the earlier gaps.
                If Len(Lueckenwort_1) > 1 Then
                    Luecke_in_Text()
                Else
                    Luecke_in_Text_E()
                    Ende_Pruefung()
                    If Luecke_schreiben = False Then Eingabefelder_aktivieren_LT()
                End If


                ' Lueckenzaehler rises only after Luecke_in_Text has stored Markierungswerte under
                ' the old value. When Timer4 finishes and calls Ende_Pruefung (which loops to
                ' Lueckenzaehler - 1), the gap just filled is included.
                Lueckenzaehler = Lueckenzaehler + 1
                lb_Kommentar.Text = "Bitte auf Weiter klicken"

            Else
                ' Wrong answer. With repetition on, Zaehler_Falsch counts the attempts. After its
                ' reset to 1, the first two wrong tries raise it to 2 and then 3, and the third
                ' try (3 > 2) shows the solution through Ergebnis_anzeigen_LT.
                Zeit_anzeigen()

                If Aufgaben_wiederholen = True Then

                    If Zaehler_Falsch > 2 Then
                        Ergebnis_anzeigen_LT()
                        Zaehler_Falsch = 1

                        bn_Antwort.Enabled = False
                        bn_Loesung.Visible = False
                        bn_weiter.Visible = True

                    Else
                        If Luecke_schreiben = False Then Eingabefelder_aktivieren_LT()
                        ' Marks the wrong pick. In click mode the label turns red and is disabled,
                        ' so it cannot be picked again for this gap.
                        Luecke_rot(aktive_Luecke)
                        falsch()
                        Zaehler_Falsch = Zaehler_Falsch + 1

                        lb_Aufforderung.Text = Anweisungen_Uebungsblatt(8) & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
                        lb_Kommentar.Text = "Bitte Lückenwort anklicken!"
                        bn_Loesung.Visible = True
                        bn_weiter.Visible = False
                        bn_Antwort.Enabled = True
                    End If
                    Exit Sub
                Else
                    ' Without repetition, a single wrong answer ends the question and shows the
                    ' solution.
                    bn_Antwort.Enabled = False
                    Ergebnis_anzeigen_LT()
                    Exit Sub
                End If

            End If

            ' Gaps remain: praise the player, and in typing mode enable and focus only the next
            ' box.
            If Lueckenzaehler <= Lueckenzahl Then
                lb_Aufforderung.Text = "Richtig," & Anrede1 & Spielerliste(S_Zaehler, 0) & ". "
                If Luecke_schreiben = True Then
                    lb_Aufforderung.Text += Anweisungen_Uebungsblatt(11)
                    Aufforderung_sprechen("Uebung_11", 1850)
                    lb_Kommentar.Text = "Bitte Lückenwort angeben"
                    Naechste_Luecke_aktivieren()

                Else
                    lb_Aufforderung.Text += Anweisungen_Uebungsblatt(12)
                    lb_Kommentar.Text = "Bitte Lückenwort anklicken"
                    Aufforderung_sprechen("Uebung_12", 2230)
                End If

                Zeit_anzeigen()
            Else
                ' All gaps are done. The question counts as solved only if every gap's flag is
                ' True.
                Eingabefelder_deaktivieren_LT()
                bn_Antwort.Enabled = False

                Frage_ob_richtig()

                If richtig_beantwortet Then
                    ' In the board game, once A_Zaehler reaches Anzahl_Aufgaben, the next button
                    ' is relabelled so that it leads back to the dice game.
                    If Brettspiel = True Then


                        geloest_Brettspiel = geloest_Brettspiel + 1
                        If A_Zaehler = Anzahl_Aufgaben Then
                            bn_weiter.Text = "Würfelspiel"
                            lb_Kommentar.Text = "Bitte auf 'Würfelspiel' klicken"
                        Else
                            bn_weiter.Text = "Weiter"
                            lb_Kommentar.Text = "Bitte auf 'Nächste Aufgabe' klicken"
                        End If
                    Else
                        lb_Kommentar.Text = "Bitte auf Weiter klicken"
                        bn_weiter.Text = "Weiter"
                    End If
                    Eingabefelder_deaktivieren_LT()
                    ' Points come from Bewertung_LT, indexed by the question id in column 2 of
                    ' Fragenummern, not by the running counter.
                    Punkte(S_Zaehler) = Punkte(S_Zaehler) + Bewertung_LT(Fragenummern(Fragenzaehler, 2))
                    geloest(S_Zaehler) = geloest(S_Zaehler) + 1
                    Beantw_Fragen(S_Zaehler) += "Frage " & Frag_Nr(Fragenzaehler) & ", "

                    ' Every eighth solved question appends a carriage return, so the
                    ' answered-questions list wraps after eight entries.
                    If geloest(S_Zaehler) Mod 8 = 0 Then Beantw_Fragen(S_Zaehler) += ControlChars.Cr

                    lb_Punkte.Text = Punkte(S_Zaehler) & " Punkt"
                    ' Pluralises the label: 0 gives "Punkte", 1 gives "Punkt", 2 gives "Punkte".
                    If Punkte(S_Zaehler) > 1 Or Punkte(S_Zaehler) = 0 Then lb_Punkte.Text += "e"
                    ' Next's upper bound is exclusive, so Nr is 0 to 9 and picks one of ten praise
                    ' phrases from Komm_Richtig.
                    Nr = RND.Next(0, 10)
                    bn_Loesung.Visible = False

                    richtig()
                    lb_Aufforderung.Text = "Richtig, " & Spielerliste(S_Zaehler, 0) & Komm_Richtig(Nr)
                Else
                    ' A failed question is recorded in the board-game result array at index
                    ' A_Zaehler_B - 1.
                    If Brettspiel = True Then A_Richtig(A_Zaehler_B - 1) = False
                End If
                bn_Loesung.Enabled = True
                Zeit_anzeigen()
                Fragenzaehler_erhoehen()
                aktive_Luecke = 0
                bn_weiter.Visible = True
                bn_weiter.Select()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Paints every gap filled so far (1 to Lueckenzaehler - 1), using the start and length stored
    ''' in Markierungswerte: red on a light background, yellow on a dark one. The writers of rt_Text
    ''' replace the whole text, so the earlier gaps are recoloured from the stored marks.
    ''' </summary>
    Public Sub Ende_Pruefung()
        Dim Durchgang As Short
        For Durchgang = 1 To Lueckenzaehler - 1
            rt_Text.Select(Markierungswerte(Durchgang, 1), Markierungswerte(Durchgang, 2))
            If Hintergrundfarbe_hell = True Then
                rt_Text.SelectionColor = Color.Red
            Else
                rt_Text.SelectionColor = Color.Yellow
            End If

        Next
    End Sub
    ''' <summary>
    ''' In typing mode this only selects the box's text, so the next entry overwrites it. In click
    ''' mode the label turns OrangeRed and is disabled. A value of 0, or one outside the handled
    ''' cases, changes nothing.
    ''' </summary>
    Public Sub Luecke_rot(ByVal aktive_Luecke As Short)
        If Luecke_schreiben = True Then
            Select Case aktive_Luecke
                Case 1
                    tb_Lueckenwort_1.SelectAll()
                Case 2
                    tb_Lueckenwort_2.SelectAll()
                Case 3
                    tb_Lueckenwort_3.SelectAll()
                Case 4
                    tb_Lueckenwort_4.SelectAll()
            End Select
        Else
            Select Case aktive_Luecke
                Case 1
                    lb_Lueckenwort_1.BackColor = Color.OrangeRed
                    lb_Lueckenwort_1.Enabled = False
                Case 2
                    lb_Lueckenwort_2.BackColor = Color.OrangeRed
                    lb_Lueckenwort_2.Enabled = False
                Case 3
                    lb_Lueckenwort_3.BackColor = Color.OrangeRed
                    lb_Lueckenwort_3.Enabled = False
                Case 4
                    lb_Lueckenwort_4.BackColor = Color.OrangeRed
                    lb_Lueckenwort_4.Enabled = False
                Case 5
                    lb_Lueckenwort_5.BackColor = Color.OrangeRed
                    lb_Lueckenwort_5.Enabled = False
                Case 6
                    lb_Lueckenwort_6.BackColor = Color.OrangeRed
                    lb_Lueckenwort_6.Enabled = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clears the four typed gaps and the multiple-choice question label.
    ''' </summary>
    Public Sub Eingaben_loeschen()
        tb_Lueckenwort_1.Text = ""
        tb_Lueckenwort_2.Text = ""
        tb_Lueckenwort_3.Text = ""
        tb_Lueckenwort_4.Text = ""
        lb_MC_Frage.Text = ""
    End Sub
    ''' <summary>
    ''' Enables and focuses only the box matching Lueckenzaehler and disables the other three. Case
    ''' 1 and values above 4 change nothing.
    ''' </summary>
    Public Sub Naechste_Luecke_aktivieren()
        Select Case Lueckenzaehler
            Case 1

            Case 2
                tb_Lueckenwort_1.Enabled = False
                tb_Lueckenwort_3.Enabled = False
                tb_Lueckenwort_4.Enabled = False
                tb_Lueckenwort_2.Enabled = True
                tb_Lueckenwort_2.Select()
            Case 3
                tb_Lueckenwort_1.Enabled = False
                tb_Lueckenwort_2.Enabled = False
                tb_Lueckenwort_4.Enabled = False
                tb_Lueckenwort_3.Enabled = True
                tb_Lueckenwort_3.Select()
            Case 4
                tb_Lueckenwort_1.Enabled = False
                tb_Lueckenwort_2.Enabled = False
                tb_Lueckenwort_3.Enabled = False
                tb_Lueckenwort_4.Enabled = True
                tb_Lueckenwort_4.Select()
        End Select
    End Sub
    ''' <summary>
    ''' Disables the box of the gap before Lueckenzaehler: for example, a counter of 3 disables box
    ''' 2. Counters below 3 or above 5 change nothing.
    ''' </summary>
    Public Sub Letzte_Luecke_deaktivieren()
        Select Case Lueckenzaehler
            Case 3
                tb_Lueckenwort_2.Enabled = False

            Case 4
                tb_Lueckenwort_3.Enabled = False

            Case 5
                tb_Lueckenwort_4.Enabled = False

        End Select

    End Sub
    ''' <summary>
    ''' Sets richtig_beantwortet to True only when gaps 1 to Lueckenzahl are all correct, and stops
    ''' at the first False. If Lueckenzahl is 0 or less, the loop is skipped and the result stays
    ''' True.
    ''' </summary>
    Public Sub Frage_ob_richtig()
        Dim Durchgang As Short
        richtig_beantwortet = True
        For Durchgang = 1 To Lueckenzahl
            If Loesung_richtig(Durchgang) = False Then
                richtig_beantwortet = False
                Exit Sub
            End If

        Next
    End Sub
    ''' <summary>
    ''' Finds the first run of underscores in rt_Text and splits the text around it into L_Text1 and
    ''' L_Text2 for Timer4_Tick. It records the gap's start and word length in Markierungswerte,
    ''' then starts the animation. Example: "Der __ ist" gives a start of 4 and stops at index 6, so
    ''' L_Text1 is "Der " and L_Text2 is " ist".
    ''' </summary>
    Public Sub Luecke_in_Text()
        Dim Rechte_Grenze, punkt, Laenge As Short
        Dim Text_E_A, Text_E_L As Short
        Dim Textzeichen_1 As Char
        Text_E_A = 0
        punkt = 0
        Laenge = 0
        Anfang_Luecke = rt_Text.Text.IndexOf("_")
        ' When Anfangsbuchstabe flags the gap with "1", the gap also takes in the character just
        ' before the first underscore.
        If Anfangsbuchstabe(Fragenummern(Fragenzaehler, 2), Lueckenzaehler) = "1" Then Anfang_Luecke = Anfang_Luecke - 1
        Rechte_Grenze = Len(rt_Text.Text)
        ' A gap at the very end of the text runs up to Rechte_Grenze.
        Text_E_A = Rechte_Grenze
        ' Default length for a gap that reaches the end of the text. The loop below shortens it at
        ' the first non-underscore character.
        Laenge = Rechte_Grenze - Anfang_Luecke

        For punkt = Anfang_Luecke + 1 To Rechte_Grenze - 1

            Textzeichen_1 = rt_Text.Text.Substring(punkt, 1)
            If Textzeichen_1 <> "_" Then
                Text_E_A = punkt
                Laenge = punkt - Anfang_Luecke
                Exit For
            End If
        Next
        ' Number of characters after the gap. In the example: 10 - 2 - 4 = 4.
        Text_E_L = Rechte_Grenze - Laenge - Anfang_Luecke
        L_Text1 = rt_Text.Text.Substring(0, Anfang_Luecke)
        L_Text2 = rt_Text.Text.Substring(Text_E_A, Text_E_L)

        ' Lueckenwort_Laenge is the word length minus one and acts as the last letter count for
        ' the animation. Markierungswerte keeps the full length for recolouring.
        Lueckenwort_Laenge = Len(Lueckenwort_1) - 1
        Markierungswerte(Lueckenzaehler, 1) = Anfang_Luecke
        Markierungswerte(Lueckenzaehler, 2) = Lueckenwort_Laenge + 1
        ' Starting at 1 makes the first tick show two letters.
        Buchstabenzaehler = 1
        Timer4.Enabled = True
    End Sub
    ''' <summary>
    ''' Each tick rewrites rt_Text with more of the word and pads the rest from the start of Strich.
    ''' For "Haus" (Lueckenwort_Laenge 3): tick 1 shows "Ha" plus 2 padding characters, tick 2 "Hau"
    ''' plus 1, tick 3 "Haus". The counter then reaches 4 &gt; 3 and the word is finished. A
    ''' two-letter word takes the else branch and appears in one 200 ms tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Lueckenwort_Laenge > 1 Then
            Timer4.Interval = 100
            Teilwort = Lueckenwort_1.Substring(0, Buchstabenzaehler + 1) & Strich.Substring(0, Len(Lueckenwort_1) - Buchstabenzaehler - 1)
        Else
            Timer4.Interval = 200
            Teilwort = Lueckenwort_1
        End If
        rt_Text.Text = L_Text1 & Teilwort & L_Text2
        Buchstabenzaehler = Buchstabenzaehler + 1
        If Buchstabenzaehler > Lueckenwort_Laenge Then
            ' When the solution is being shown, each finished word moves straight on to the next
            ' gap, loads its answer from Frage_Antwort_LT and pauses 1000 ms. After the last gap,
            ' the timer stops and Anzeige_beenden runs.
            If Ergebnis_wird_angezeigt = True Then
                Lueckenzaehler = Lueckenzaehler + 1
                If Lueckenzaehler <= Lueckenzahl Then

                    Lueckenwort_1 = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Lueckenzaehler)
                    Luecken_suchen()
                    Markierungswerte(Lueckenzaehler, 1) = Anfang_Luecke
                    Markierungswerte(Lueckenzaehler, 2) = Lueckenwort_Laenge + 1
                    Timer4.Interval = 1000

                Else
                    Timer4.Enabled = False
                    Ergebnis_wird_angezeigt = False
                    Anzeige_beenden()
                End If

            Else
                ' Normal check: stop the animation, re-enable the labels if click mode still has
                ' gaps, recolour all filled gaps and restore the text colour for the background.
                Timer4.Enabled = False

                If Luecke_schreiben = False Then
                    If Lueckenzaehler <= Lueckenzahl Then
                        Eingabefelder_aktivieren_LT()
                    End If
                End If
                Ende_Pruefung()

                If Hintergrundfarbe_hell = True Then
                    rt_Text.ForeColor = Color.Black
                Else
                    rt_Text.ForeColor = Color.White
                End If

            End If

            ' Reset so that the next word's reveal again starts with two letters.
            Buchstabenzaehler = 1
        End If
    End Sub
    ''' <summary>
    ''' Splits the text exactly as Luecke_in_Text does, but writes the whole word at once and
    ''' colours it immediately instead of starting Timer4.
    ''' </summary>
    Public Sub Luecke_in_Text_E()
        Dim Rechte_Grenze, punkt, Laenge As Short
        Dim Text_E_A, Text_E_L As Short
        Dim Textzeichen_1 As Char
        Text_E_A = 0
        punkt = 0
        Laenge = 0
        Anfang_Luecke = rt_Text.Text.IndexOf("_")
        If Anfangsbuchstabe(Fragenummern(Fragenzaehler, 2), Lueckenzaehler) = "1" Then Anfang_Luecke = Anfang_Luecke - 1
        Rechte_Grenze = Len(rt_Text.Text)
        ' A gap at the very end of the text runs up to Rechte_Grenze.
        Text_E_A = Rechte_Grenze
        Laenge = Rechte_Grenze - Anfang_Luecke

        For punkt = Anfang_Luecke + 1 To Rechte_Grenze - 1

            Textzeichen_1 = rt_Text.Text.Substring(punkt, 1)
            If Textzeichen_1 <> "_" Then
                Text_E_A = punkt
                Laenge = punkt - Anfang_Luecke
                Exit For
            End If

        Next

        Text_E_L = Rechte_Grenze - Laenge - Anfang_Luecke
        L_Text1 = rt_Text.Text.Substring(0, Anfang_Luecke)
        L_Text2 = rt_Text.Text.Substring(Text_E_A, Text_E_L)
        rt_Text.Text = L_Text1 & Lueckenwort_1 & L_Text2
        Lueckenwort_Laenge = Len(Lueckenwort_1) - 1
        Markierungswerte(Lueckenzaehler, 1) = Anfang_Luecke
        Markierungswerte(Lueckenzaehler, 2) = Lueckenwort_Laenge + 1
        rt_Text.Select(Anfang_Luecke, Lueckenwort_Laenge + 1)
        If Hintergrundfarbe_hell = True Then
            rt_Text.SelectionColor = Color.Red
        Else
            rt_Text.SelectionColor = Color.Yellow
        End If
    End Sub
    ''' <summary>
    ''' With a time limit, it charges the stopwatch time since the last call to the player's
    ''' remaining budget, then resets and restarts the watch, so no interval is counted twice. Time
    ''' used is Zeit minutes times 60000 ms minus what remains. Without a limit it shows the solved
    ''' counts instead.
    ''' </summary>
    Public Sub Zeit_anzeigen()

        If Zeitgrenze = True Then
            StopUhr.Stop()
            Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
            Zeit_pro_Spieler(S_Zaehler) = Zeit_pro_Spieler(S_Zaehler) - Verstrichene_Zeit
            lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " + Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
            lb_Geloeste_Aufgaben.Text = "Beantwortete Fragen: " & geloest(S_Zaehler) & " in " + Zeit_umwandeln((Zeit * 60000) - Zeit_pro_Spieler(S_Zaehler))
            StopUhr.Reset()
            StopUhr.Start()
        Else
            If Brettspiel = False Then
                lb_Geloeste_Aufgaben.Text = "Beantwortete Fragen: " & geloest(S_Zaehler) & " von " & Anzahl_Aufgaben
            Else
                lb_Geloeste_Aufgaben.Text = "Beantwortete Fragen: " & geloest_Brettspiel & " von " & Anzahl_Aufgaben
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rounds milliseconds to the nearest second and formats them. Example: 125400 becomes
    ''' Int(125.9) = 125, which gives "2 min 5 s". 59600 rounds up to 60 and gives "1 min 0 s".
    ''' </summary>
    Public Function Zeit_umwandeln(ByVal Zeitwert As Double) As Object
        Dim Zeit_m As Short
        Dim Zeit_s As Short
        Dim Zeit As String
        Zeitwert = Int(Zeitwert / 1000 + 0.5)
        If Zeitwert >= 60 Then
            Zeit_m = Int(Zeitwert / 60)
            Zeit_s = Zeitwert Mod 60
            Zeit = Zeit_m & " min " & Zeit_s & " s"
        Else
            Zeit = Zeitwert & " s"
        End If
        Return Zeit
    End Function

    ''' <summary>
    ''' Wraps back to Fragenanfang only with several players, a time limit or the board game. A
    ''' single untimed player runs past Fragenende, which is what the print branch tests.
    ''' </summary>
    Public Sub Fragenzaehler_erhoehen()
        Fragenzaehler = Fragenzaehler + 1
        If AZ_Spieler > 1 Or Zeitgrenze = True Or Brettspiel = True Then
            If Fragenzaehler > Fragenende Then Fragenzaehler = Fragenanfang
        End If
    End Sub
    ''' <summary>
    ''' Resets the four cross labels to a single space, the unchecked state the click handlers test
    ''' for, and clears the four cross boxes.
    ''' </summary>
    Public Sub Ruecksetzen()
        lb_Kreuz1.Text = " "
        lb_Kreuz2.Text = " "
        lb_Kreuz3.Text = " "
        lb_Kreuz4.Text = " "
        tb_Kreuz1.Text = ""
        tb_Kreuz2.Text = ""
        tb_Kreuz3.Text = ""
        tb_Kreuz4.Text = ""
    End Sub
    ''' <summary>
    ''' Fills Zufallszahlen(1 to Max) with distinct random numbers from 1 to obere_Grenze, where Max
    ''' is the smaller of 6 and obere_Grenze. Repeated draws are rejected and drawn again. For
    ''' example, obere_Grenze 4 gives the four values 1 to 4 in random order, and slots 5 and 6 stay
    ''' 0.
    ''' </summary>
    Public Sub Zufallszahlen_bestimmen(ByVal obere_Grenze As Short)
        Dim Bereich As Boolean
        Dim Durchgang, Max, Zufallszahl, Position As Short
        Bereich = False
        Position = 1
        Max = 6
        If obere_Grenze < 6 Then Max = obere_Grenze
        For Durchgang = 1 To 6
            Zufallszahlen(Durchgang) = 0
        Next
Neu:
        ' The upper bound of Next is exclusive, hence the +1. Draws are at least 1, so the 0 in an
        ' unused slot never counts as a repeat.
        Zufallszahl = RND.Next(1, obere_Grenze + 1)

        For Durchgang = 1 To 6
            If Zufallszahl = Zufallszahlen(Durchgang) Then
                Bereich = True
                Exit For
            End If

        Next
        If Bereich = False Then
            Zufallszahlen(Position) = Zufallszahl
            Position = Position + 1
        End If
        If Position > Max Then Exit Sub
        Bereich = False
        GoTo Neu
    End Sub
    ''' <summary>
    ''' Colours the current player's label yellow and the others gray, and shows that player's
    ''' figure, Spielfiguren(S_Zaehler + 3).
    ''' </summary>
    Public Sub Spieler_deaktivieren()
        Select Case S_Zaehler
            Case 1
                lb_Prof1.ForeColor = Color.Yellow
                pb_Anzeige_Sp.Image = Spielfiguren(4)

                lb_Prof2.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray

            Case 2
                lb_Prof2.ForeColor = Color.Yellow
                pb_Anzeige_Sp.Image = Spielfiguren(5)

                lb_Prof1.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray

            Case 3
                lb_Prof2.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(6)

                lb_Prof1.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Yellow
        End Select
    End Sub
    ''' <summary>
    ''' Toggles the cross between "X" and a single space. Any other text is treated as unchecked and
    ''' becomes "X".
    ''' </summary>
    Private Sub lb_Kreuz1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_Kreuz1.Click
        If lb_Kreuz1.Text = "X" Then
            lb_Kreuz1.Text = " "
        Else
            lb_Kreuz1.Text = "X"
        End If
    End Sub
    Private Sub lb_Kreuz3_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_Kreuz3.Click
        If lb_Kreuz3.Text = "X" Then
            lb_Kreuz3.Text = " "
        Else
            lb_Kreuz3.Text = "X"
        End If
    End Sub
    Private Sub lb_Kreuz2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_Kreuz2.Click
        If lb_Kreuz2.Text = "X" Then
            lb_Kreuz2.Text = " "
        Else
            lb_Kreuz2.Text = "X"
        End If
    End Sub

    Private Sub lb_Kreuz4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_Kreuz4.Click
        If lb_Kreuz4.Text = "X" Then
            lb_Kreuz4.Text = " "
        Else
            lb_Kreuz4.Text = "X"
        End If
    End Sub


End Class
