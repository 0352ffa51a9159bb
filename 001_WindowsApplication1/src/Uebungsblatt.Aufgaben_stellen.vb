' Runs a question-and-answer exercise form that serves multiple-choice and gap-text questions to
' one or more players in turn, either interactively or while choosing questions for a printable
' worksheet. Aufgaben_Stellen takes the question type from column 1 of Fragenummern, skips players
' whose time has run out, updates the score and progress labels and hands off to Frage_stellen_MC
' or Frage_stellen_LT. The solution button routes through bn_Loesung_Click to Loesung_pruefen or
' Loesung_pruefen_LT. All methods share form-level counters (Fragenzaehler, A_Zaehler, S_Zaehler)
' and the mode flags Ausgabe_Drucker and Brettspiel, so a question must be set up by
' Aufgaben_Stellen before it is checked.
Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    'Spielerlisten:
    'Deklaration Lückentext:

#End Region
#Region "Bearbeitung Lückentext"

    ''' <summary>
    ''' Shows the gap-text question at row Fragenummern(Fragenzaehler, 2): column 0 of
    ''' Frage_Antwort_LT is the text and columns 1 to Lueckenzahl are the gap words, so Lueckenzahl
    ''' must already be set, as Aufgaben_Stellen does from column 7.
    ''' </summary>
    Public Sub Frage_stellen_LT()
        ' Clears the four per-gap result flags of the previous question; the loop starts at 1, so
        ' index 0 is not touched.
        For u As Short = 1 To 4 : Loesung_richtig(u) = False : Next
        ' The question's value is added to the points on offer before any answer, so it counts
        ' whether or not the question is solved.
        Punkte_gestellte_Fragen(S_Zaehler) = Punkte_gestellte_Fragen(S_Zaehler) + Bewertung_LT(Fragenummern(Fragenzaehler, 2))
        Ergebnis_wird_angezeigt = False

        ' The literal "kein Bild" marks a question without an extra picture; the picture box is
        ' then cleared so the previous image does not stay visible.
        If Zusatzbilder_Pfad_LT(Fragenummern(Fragenzaehler, 2)) <> "kein Bild" Then
            pb_Zusatz.Image = Zusatzbilder_LT(Fragenummern(Fragenzaehler, 2))
        Else : pb_Zusatz.Image = Nothing
        End If
        rt_Text.Text = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 0)
        rt_Text.Visible = True

        ' Two answer modes: with Luecke_schreiben the player types each gap word, otherwise the
        ' answers are shuffled and clicked.
        If Luecke_schreiben Then
            Luecke_schreiben_aktivieren()
            bn_Loesung.Visible = True
            ' In print mode nothing is typed, so the solution pattern and prompts are skipped.
            If Ausgabe_Drucker = False Then
                For s As Short = 1 To Lueckenzahl
                    ' Fills the pattern the later check compares against; with Lueckenzahl = 3,
                    ' entries 1 to 3 come from columns 1 to 3 and higher entries keep older
                    ' values.
                    Loesungsmuster_LT(s) = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), s)
                Next
                ' One gap uses instruction 1, several use instruction 4, each with its matching
                ' spoken prompt.
                If Lueckenzahl = 1 Then
                    lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(1)
                    Aufforderung_sprechen("Uebung_1", 1350)
                Else
                    lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(4)
                    Aufforderung_sprechen("Uebung_4", 1850)
                End If
                ' Only the first gap box is enabled and focused, so words are entered starting
                ' with gap 1.
                tb_Lueckenwort_2.Enabled = False : tb_Lueckenwort_3.Enabled = False : tb_Lueckenwort_4.Enabled = False
                tb_Lueckenwort_1.Enabled = True
                tb_Lueckenwort_1.Select()
                lb_Kommentar.Text = "Bitte Lückenwort eingeben"
            End If
        Else
            ' Click mode: interactive play enables the input fields, while print mode only reveals
            ' the gaps; the answers are shuffled in both cases.
            Lueckenfarben_rueckstellen()
            If Ausgabe_Drucker = False Then
                Eingabefelder_aktivieren_LT()
            Else : Luecken_sichtbar()
            End If
            Antworten_vertauschen_LT()
            If Ausgabe_Drucker = False Then
                bn_Loesung.Enabled = False
                If Lueckenzahl = 1 Then
                    lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(6)
                    Aufforderung_sprechen("Uebung_6", 1330)
                Else
                    lb_Aufforderung.Text = Zaehler & ". Frage: " & Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(5)
                    Aufforderung_sprechen("Uebung_5", 2080)
                End If
                lb_Kommentar.Text = "Bitte Lückenwort anklicken"
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sets up the next turn and calls itself to move on to the next player or round, returning
    ''' right after each self-call so no code below the call runs twice.
    ''' </summary>
    Public Sub Aufgaben_Stellen()
        Sprechen_abbrechen()
        ' Any value other than "MC" in column 1 is treated as gap text.
        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            Fragenart = "MC"
        Else : Fragenart = "LT" 'Lückentext
        End If
        ' In print mode answer input is disabled and 'OK' (bn_Loesung) or 'Weiter' decides whether
        ' the question goes onto the worksheet; in interactive mode the form is reset instead.
        If Ausgabe_Drucker = True Then
            If Fragenart = "LT" Then
                Eingabefelder_deaktivieren_LT()
            Else : Eingabefelder_deaktivieren()
            End If
            lb_Kommentar.Text = "'OK' oder 'weiter'"
            bn_Antwort.Enabled = False : bn_weiter.Visible = True : bn_Loesung.Visible = True
            bn_Loesung.Enabled = True
        Else
            Ruecksetzen()
            bn_weiter.Visible = False : bn_Loesung.Visible = True : bn_Antwort.Enabled = True
        End If
        ' A new question starts with one attempt; Loesung_pruefen shows the answer once this count
        ' is above 2.
        Zaehler_Falsch = 1
        ' Repeat mode counts by Fragenzaehler up to Fragenende, otherwise by A_Zaehler up to
        ' Anzahl_Aufgaben; Zaehler is also the number shown as "n. Frage".
        If Fragen_wiederholen = True Then
            Zaehler = Fragenzaehler : Ende_der_Fragen = Fragenende
        Else : Zaehler = A_Zaehler : Ende_der_Fragen = Anzahl_Aufgaben
        End If
        If Zaehler <= Ende_der_Fragen Then
            ' S_Zaehler above AZ_Spieler means every player has had this turn.
            If S_Zaehler <= AZ_Spieler Then 'nachsehen, ob noch Spieler dran ist.
                ' With a time limit, players whose Spieler flag is False are skipped; for example
                ' with AZ_Spieler = 3, S_Zaehler = 2 and players 2 and 3 done, the counter reaches
                ' 4 and Spielende_feststellen decides between ending the game and a fresh
                ' recursive call.
                If Zeitgrenze = True Then
                    'überspringe 'Spieler', die ihre Zeit abgelaufen haben:
                    Do : If Spieler(S_Zaehler) = False Then  'Spieler bereits fertig  
                            S_Zaehler += 1
                            If S_Zaehler > AZ_Spieler Then 'Spielerende / Spiel wiederholen
                                Dim test As Boolean = False
                                test = Spielende_feststellen()
                                If test Then Spiel_vorbei() : Exit Sub
                                Aufgaben_Stellen() : Exit Sub
                            End If
                        Else : Exit Do
                        End If
                    Loop
                End If
                ' "m" picks the masculine salutation; any other value gives the feminine one.
                If Spielerliste(S_Zaehler, 1) = "m" Then
                    Anrede = "Lieber " : Anrede1 = " lieber "
                Else
                    Anrede = "Liebe " : Anrede1 = " liebe "
                End If
                lb_Punkte.Text = Punkte(S_Zaehler) & " Punkt"
                ' 0 and values above 1 read "Punkte", exactly 1 reads "Punkt".
                If Punkte(S_Zaehler) > 1 Or Punkte(S_Zaehler) = 0 Then lb_Punkte.Text += "e"
                pb_Anzeige_Sp.Visible = True
                ' With several players Spieler_deaktivieren handles the figure display; a single
                ' player is shown Spielfiguren(4).
                If AZ_Spieler > 1 Then 'Spielfigur des jeweiligen Spielers werden angezeigt.
                    Spieler_deaktivieren()
                Else : pb_Anzeige_Sp.Image = Spielfiguren(4)
                End If
                ' Every eighth question in a player's list is followed by a line break, after the
                ' 8th, 16th and so on.
                bearbeitet(S_Zaehler) += 1 'Aufgaben zählen
                Gestellte_Fragen(S_Zaehler) += "Frage " & Frag_Nr(Fragenzaehler) & ", "
                If bearbeitet(S_Zaehler) Mod 8 = 0 Then Gestellte_Fragen(S_Zaehler) += vbCr
                If Zeitgrenze = True Then
                    lb_Zeitanzeige.Text = (Anrede & Spielerliste(S_Zaehler, 0) & ": noch ") + Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
                    ' Time used is the full allowance Zeit * 60000 minus what the player has left;
                    ' Zeit = 5 with 180000 left passes 120000 to Zeit_umwandeln.
                    lb_Geloeste_Aufgaben.Text = ("Beantwortete Fragen: " & geloest(S_Zaehler) & " in ") + Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
                    StopUhr.Reset() : StopUhr.Start()
                Else
                    If Ausgabe_Drucker = True Then
                        lb_Geloeste_Aufgaben.Text = "Aufgabenblatt erstellen: Frage  " & Fragenzaehler
                    Else : lb_Geloeste_Aufgaben.Text = "Beantwortete Fragen: " & geloest(S_Zaehler) & " von " & Anzahl_Aufgaben
                    End If
                End If
                If Brettspiel = False Then lb_Aufforderung.Text = Anrede & Spielerliste(S_Zaehler, 0) & ". "
                'nach der nächsten Frage (MC oder LT) suchen und anzeigen.
                If Fragenart = "MC" Then
                    Frage_stellen_MC()
                Else
                    ' Column 7 of the question row holds the gap count, and the gap counter
                    ' restarts at 1; both must be set before Frage_stellen_LT runs.
                    Lueckenzahl = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 7)
                    Lueckenzaehler = 1
                    Frage_stellen_LT()
                End If
                ' In print mode the question is shown at once with its solution so the operator
                ' can choose whether to include it.
                If Ausgabe_Drucker Then
                    lb_Aufforderung.Text = "Frage " & A_Zaehler & " in die Druckvorlage oder nicht?" & vbCr & "('OK' oder 'Weiter')"
                    If Fragenart = "MC" Then
                        Ergebnis_anzeigen()
                    Else : Ergebnis_anzeigen_LT()
                    End If
                End If
            Else 'Spielerende / Spiel wiederholen
                ' End of a round: outside the board game play restarts at the first player;
                ' A_Zaehler only advances here interactively, because print mode advances it in
                ' Loesung_pruefen.
                If Brettspiel = False Then S_Zaehler = 1
                If Ausgabe_Drucker = False Then A_Zaehler += 1
                Aufgaben_Stellen()
            End If
        Else  'Frage beendet. Spiel wiederholen?
            ' All questions done: the board game resumes, otherwise the game ends.
            If Brettspiel = True Then Brettspiel_starten() Else Spiel_vorbei()
        End If
    End Sub

    'Es folgt das Kapitel Bearbeitung: Lückentext--------------------------------------------------------------------------------

    Private Sub bn_Loesung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Loesung.Click
        Sprechen_abbrechen()
        If Fragenart = "MC" Then Loesung_pruefen() Else Loesung_pruefen_LT()
    End Sub

    ''' <summary>
    ''' In print mode this accepts the current question for the worksheet; interactively it checks a
    ''' multiple-choice answer.
    ''' </summary>
    Public Sub Loesung_pruefen()
        If Ausgabe_Drucker = True Then
            bn_weiter.Visible = True : bn_weiter.Select()
            ' Rows 1 to Druckfragenzaehler of Fragenummern collect the accepted questions in
            ' order.
            Fragenummern(Druckfragenzaehler, 1) = Fragenummern(Fragenzaehler, 1)
            Fragenummern(Druckfragenzaehler, 2) = Fragenummern(Fragenzaehler, 2)
            Fragenzaehler += 1
            ' After the last question a title is requested, and bn_Titel_Arbeitsblatt becomes the
            ' default button so Enter confirms it.
            If Fragenzaehler > Fragenende Then
                lb_Aufforderung.Text = "Bitte Titel für das Arbeitsblatt eigeben!"
                gb_Titel_Arbeitsblatt.Visible = True : tb_Titel_Arbeitsblatt.Text = "" : tb_Titel_Arbeitsblatt.Select()
                Me.AcceptButton = bn_Titel_Arbeitsblatt
                Knoepfe_aktivieren()
            Else
                Druckfragenzaehler += 1 : A_Zaehler += 1
                Aufgaben_Stellen()
            End If
        Else
            Dim j As String = ""
            ' A pattern without "X" is compared with the typed tb_Kreuz boxes; one with "X" is
            ' compared with the lb_Kreuz label marks.
            j = Loesungsmuster(Fragenummern(Fragenzaehler, 2))
            If j.Contains("X") = False Then
                ' Empty boxes become one space so each box keeps its position in the
                ' four-character string; boxes "A", "", "", "C" give "A  C".
                If tb_Kreuz1.Text = "" Then tb_Kreuz1.Text = " "
                If tb_Kreuz2.Text = "" Then tb_Kreuz2.Text = " "
                If tb_Kreuz3.Text = "" Then tb_Kreuz3.Text = " "
                If tb_Kreuz4.Text = "" Then tb_Kreuz4.Text = " "
                j = tb_Kreuz1.Text + tb_Kreuz2.Text + tb_Kreuz3.Text + tb_Kreuz4.Text
            Else : j = lb_Kreuz1.Text + lb_Kreuz2.Text + lb_Kreuz3.Text + lb_Kreuz4.Text
            End If
            ' Four spaces or an empty string means nothing was chosen; the player is prompted and
            ' the question stays open.
            If j = "    " Or j = "" Then
                lb_Aufforderung.Text = Anweisungen_Uebungsblatt(7) : Aufforderung_sprechen("Uebung_7", 1440)
            Else
                bn_Loesung.Visible = False : bn_weiter.Visible = True : bn_weiter.Select()
                'wenn Lösung richtig, dann:-----------------------------------------------------------------
                If j = Loesungsmuster(Fragenummern(Fragenzaehler, 2)) Then
                    If Brettspiel Then 'Wenn vom Würfelspiel abgefragt: ...
                        geloest_Brettspiel += 1
                        ' In the board game the last task switches the button to "Würfelspiel".
                        If A_Zaehler = Anzahl_Aufgaben Then
                            bn_weiter.Text = "Würfelspiel"
                            lb_Kommentar.Text = "Bitte auf 'Würfelspiel' klicken"
                        Else
                            bn_weiter.Text = "Weiter"
                            lb_Kommentar.Text = "Bitte auf Weiter klicken"
                        End If
                    Else
                        bn_weiter.Text = "Weiter"
                        lb_Kommentar.Text = "Bitte auf Weiter klicken"
                    End If
                    geloest(S_Zaehler) += 1 : Beantw_Fragen(S_Zaehler) += "Frage " & Frag_Nr(Fragenzaehler) & ", "
                    ' Same line break rule as for asked questions: after every eighth solved one.
                    If geloest(S_Zaehler) Mod 8 = 0 Then Beantw_Fragen(S_Zaehler) += vbCr
                    Punkte(S_Zaehler) = Punkte(S_Zaehler) + Bewertung_MC(Fragenummern(Fragenzaehler, 2))
                    lb_Punkte.Text = Punkte(S_Zaehler) & " Punkt"
                    If Punkte(S_Zaehler) > 1 Or Punkte(S_Zaehler) = 0 Then lb_Punkte.Text += "e"
                    Nr = RND.Next(0, 10)
                    bn_Antwort.Enabled = False : bn_Loesung.Visible = False
                    richtig()
                    lb_Aufforderung.Text = "Richtig, " & Spielerliste(S_Zaehler, 0) & Komm_Richtig(Nr)
                Else 'wenn Lösung falsch, dann:-------------------------------------------------------------------------
                    Zeit_anzeigen()
                    ' With repetition the first and second wrong answers allow a retry (count 1 to
                    ' 2 to 3) and the third shows the solution; without it the first wrong answer
                    ' does. Every wrong branch exits, so only a correct answer reaches
                    ' Fragenzaehler_erhoehen below.
                    If Aufgaben_wiederholen = True Then 'falls Aufgabe wiederholt werden soll.
                        If Zaehler_Falsch > 2 Then 'Aufgabe bereits zweimal falsch beantwortet
                            Ergebnis_anzeigen() : Zaehler_Falsch = 1
                            bn_Antwort.Enabled = False : bn_Loesung.Visible = False
                            bn_weiter.Visible = True : Exit Sub
                        Else
                            falsch()
                            Zaehler_Falsch += 1
                            lb_Aufforderung.Text = Anweisungen_Uebungsblatt(8) & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
                            bn_Loesung.Visible = True : bn_weiter.Visible = False
                            bn_Antwort.Enabled = True : Exit Sub
                        End If
                    Else
                        bn_Antwort.Enabled = False : Ergebnis_anzeigen() : Exit Sub
                    End If
                    'ENDE wenn Lösung falsch, dann:-------------------------------------------------------------------
                End If
                'ENDE wenn Lösung richtig, dann:------------------------------------------------------------------
                Zeit_anzeigen()
                Fragenzaehler_erhoehen() : bn_weiter.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Normalises answer text: strips spaces and , ; . : ? !, upper-cases a to z by subtracting 32
    ''' from the code, maps ä, ö, ü to capitals and ß to "SS"; "Straße, bitte!" becomes
    ''' "STRASSEBITTE". Other characters pass unchanged.
    ''' </summary>
    Public Function Angleichen(ByVal Text_L As String)
        Dim Text_gross As String = ""
        Text_L = Zeichen_entfernen(Text_L, " ")
        Text_L = Zeichen_entfernen(Text_L, ",")
        Text_L = Zeichen_entfernen(Text_L, ";")
        Text_L = Zeichen_entfernen(Text_L, ".")
        Text_L = Zeichen_entfernen(Text_L, ":")
        Text_L = Zeichen_entfernen(Text_L, "?")
        Text_L = Zeichen_entfernen(Text_L, "!")
        Dim z_aktuell As Char
        ' An empty string skips the loop and returns "".
        For z As Short = 0 To Len(Text_L) - 1
            z_aktuell = Text_L.Substring(z, 1)
            Select Case z_aktuell
                Case "a"c To "z"c
                    Text_gross += Chr(Asc(z_aktuell) - 32)
                Case "ä"c : Text_gross += "Ä"
                Case "ü"c : Text_gross += "Ü"
                Case "ö"c : Text_gross += "Ö"
                Case "ß"c : Text_gross += "SS"
                Case Else
                    Text_gross += z_aktuell
            End Select
        Next
        Angleichen = Text_gross
    End Function

    ''' <summary>
    ''' Equal strings match; otherwise it counts how many characters of Text_1 occur anywhere in
    ''' Text_2, ignoring order and repeats, and a share above 0.8 matches. "HAUS" against "MAUS"
    ''' gives 3/4 = 0.75, no match; "ABCDE" against "EDCBA" gives 1.0, a match.
    ''' </summary>
    Public Function texte_vergleichen(ByVal Text_1 As String, ByVal Text_2 As String)
        Dim richtig As Boolean = False ' Wenn mehr als 80% Textübereinstimmung erreicht ist, ist 'richtig = True
        Dim Sichtung As Single = 0
        Dim z_Treffer As Short = 0
        Dim z_Text_1 As Short = Len(Text_1)
        If Text_1 = Text_2 Then
            richtig = True
        Else
            For z As Short = 0 To z_Text_1 - 1
                Dim z_aktuell As Char = Text_1.Substring(z, 1)
                If Text_2.Contains(z_aktuell) Then z_Treffer += 1
            Next
            ' An empty Text_1 that differs from Text_2 gives 0/0, which is NaN and fails the
            ' comparison, so the result is False.
            Sichtung = z_Treffer / z_Text_1 : If Sichtung > 0.8 Then richtig = True
        End If
        texte_vergleichen = richtig
    End Function

End Class
