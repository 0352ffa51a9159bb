' Reveals solutions, moves between questions and players, ends the game and prints, for both
' multiple-choice ("MC") and gap-text questions on this exercise-sheet form. Every path reads the
' current question as Fragenummern(Fragenzaehler, 2), and Ausgabe_Drucker switches between
' interactive play and choosing questions for a printed sheet. bn_Antwort_Click sends "MC" to
' Ergebnis_anzeigen and everything else to Ergebnis_anzeigen_LT, which records the first gap's
' range with Luecken_suchen and enables Timer4; Anzeige_beenden later colours all recorded gap
' ranges and re-enables Weiter. Spoken hints work as a pair: Sprechen starts the sound, StopUhr
' and Timer1, and Timer1_Tick animates pb_Hinweis until Soundzeit milliseconds have passed or
' Sprechen_abbrechen stops it.
Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the solution pattern of the current question and puts its first four characters, one
    ''' each, into the four answer fields; a pattern with fewer than four characters makes Substring
    ''' throw.
    ''' </summary>
    Public Sub Ergebnis_anzeigen()
        Dim Loes As String = ""
        Loes = Loesungsmuster(Fragenummern(Fragenzaehler, 2))
        ' A pattern containing "X" is shown in the lb_Kreuz labels and any other pattern in the
        ' tb_Kreuz text boxes, so for "X  X" lb_Kreuz1 and lb_Kreuz4 get "X";
        ' Eingabefelder_deaktivieren uses the same test.
        If Not Loes.Contains("X") Then
            tb_Kreuz1.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(0, 1)
            tb_Kreuz2.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(1, 1)
            tb_Kreuz3.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(2, 1)
            tb_Kreuz4.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(3, 1)
        Else
            lb_Kreuz1.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(0, 1)
            lb_Kreuz2.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(1, 1)
            lb_Kreuz3.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(2, 1)
            lb_Kreuz4.Text = Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(3, 1)
        End If
        ' Revealing the solution counts as unsolved in both modes, including print mode.
        Zaehler_ungeloest = Zaehler_ungeloest + 1
        If Ausgabe_Drucker = False Then
            lb_Aufforderung.Text = Anweisungen_Uebungsblatt(13) & Chr(13) & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
            Hinweis()
            ' This runs before Fragenzaehler_erhoehen because it may swap the current question
            ' with a later one and lower Fragenzaehler by one, so the counter change that follows
            ' starts from the lowered value.
            Evtl_Fragen_wiederholen()
            bn_Loesung.Visible = False
            bn_weiter.Visible = True
            Fragenzaehler_erhoehen()
            lb_Kommentar.Text = "Bitte auf Weiter klicken"
            bn_weiter.Select()
            Zeit_anzeigen()
        End If
    End Sub
    ''' <summary>
    ''' Writes the solution word into typed gap nr and locks the box; nr outside 1 to 4 changes
    ''' nothing.
    ''' </summary>
    Public Sub Luecken_anzeigen(ByVal nr As Int16, ByVal Lck As String)
        Select Case nr
            Case 1
                tb_Lueckenwort_1.Text = Lck
                tb_Lueckenwort_1.Enabled = False
            Case 2
                tb_Lueckenwort_2.Text = Lck
                tb_Lueckenwort_2.Enabled = False
            Case 3
                tb_Lueckenwort_3.Text = Lck
                tb_Lueckenwort_3.Enabled = False
            Case 4
                tb_Lueckenwort_4.Text = Lck
                tb_Lueckenwort_4.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Puts the full text (column 0 of the question's Frage_Antwort_LT row) back into rt_Text, then
    ''' shows each solution word, columns 1 to Lueckenzahl, in the text boxes when Luecke_schreiben
    ''' is set and otherwise in highlighted labels.
    ''' </summary>
    Public Sub Ergebnis_anzeigen_LT()
        rt_Text.Text = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 0)
        Lueckenfarben_rueckstellen() 'Falls ein Spiel 2 mal hintereinander bearbeitet wird!
        lb_Kommentar.Text = "Bitte auf Weiter klicken"

        lb_Aufforderung.Text = Anweisungen_Uebungsblatt(13) & Chr(13) & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
        Hinweis()
        ' Only cases 1 to 4 exist in both display paths, so a fifth or sixth solution word is not
        ' written into any field here.
        For Lz As Int16 = 1 To Lueckenzahl
            Lueckenwort_1 = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Lz)
            If Luecke_schreiben = True Then
                Luecken_anzeigen(Lz, Lueckenwort_1)
            Else
                Eingabefelder_deaktivieren_LT()

                Select Case Lz
                    Case 1
                        lb_Lueckenwort_1.Text = Lueckenwort_1
                        lb_Lueckenwort_1.BackColor = Color.PaleTurquoise
                    Case 2
                        lb_Lueckenwort_2.Text = Lueckenwort_1
                        lb_Lueckenwort_2.BackColor = Color.PaleTurquoise
                    Case 3
                        lb_Lueckenwort_3.Text = Lueckenwort_1
                        lb_Lueckenwort_3.BackColor = Color.PaleTurquoise
                    Case 4
                        lb_Lueckenwort_4.Text = Lueckenwort_1
                        lb_Lueckenwort_4.BackColor = Color.PaleTurquoise
                End Select
            End If
        Next
        ' Blanks the labels after the last gap up to six; with Lueckenzahl 3 labels 4, 5 and 6 are
        ' cleared, and label 1 has no case.
        For Lz As Int16 = Lueckenzahl + 1 To 6
            Select Case Lz
                Case 2
                    lb_Lueckenwort_2.Text = ""
                Case 3
                    lb_Lueckenwort_3.Text = ""
                Case 4
                    lb_Lueckenwort_4.Text = ""
                Case 5
                    lb_Lueckenwort_5.Text = ""
                Case 6
                    lb_Lueckenwort_6.Text = ""
            End Select
        Next
        ' In play mode the first gap is located and its start and length are stored in row 1 of
        ' Markierungswerte, with Buchstabenzaehler at 1, before Timer4 is enabled.
        If Ausgabe_Drucker = False Then
            Ergebnis_wird_angezeigt = True
            Lueckenzaehler = 1
            Lueckenwort_1 = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Lueckenzaehler)
            Luecken_suchen()
            Markierungswerte(Lueckenzaehler, 1) = Anfang_Luecke
            ' Luecken_suchen sets Lueckenwort_Laenge to the word length minus one, so adding one
            ' stores the full length: "Haus" gives 3 + 1 = 4.
            Markierungswerte(Lueckenzaehler, 2) = Lueckenwort_Laenge + 1
            Buchstabenzaehler = 1
            Timer4.Enabled = True
        Else
            ' In print mode the user decides whether question A_Zaehler goes into the print
            ' template.
            lb_Aufforderung.Text = "Frage " & A_Zaehler & " in die Druckvorlage oder nicht?" & Chr(13) & "('OK' oder 'Weiter')"
        End If
    End Sub
    ''' <summary>
    ''' Colours each stored gap range red on a light background and yellow on a dark one;
    ''' Markierungswerte rows 1 to Lueckenzahl must hold start and length for rt_Text.Select.
    ''' </summary>
    Public Sub Anzeige_beenden()
        aktive_Luecke = 0
        If Ausgabe_Drucker = False Then
            For Lz As Int16 = 1 To Lueckenzahl
                rt_Text.Select(Markierungswerte(Lz, 1), Markierungswerte(Lz, 2))
                If Hintergrundfarbe_hell = True Then
                    rt_Text.SelectionColor = Color.Red
                Else
                    rt_Text.SelectionColor = Color.Yellow
                End If
            Next
            Evtl_Fragen_wiederholen()
            bn_Loesung.Visible = False
            ' Weiter is enabled again here, after bn_Antwort_Click disabled it for gap-text
            ' questions.
            bn_Loesung.Enabled = True
            bn_weiter.Visible = True
            Fragenzaehler_erhoehen()
            bn_weiter.Enabled = True
            bn_weiter.Select()
            Zeit_anzeigen()
        End If
    End Sub
    ''' <summary>
    ''' Finds the first underscore run in rt_Text and splits the text around it into L_Text1 and
    ''' L_Text2; the text must contain an underscore followed by more text.
    ''' </summary>
    Public Sub Luecken_suchen()
        Dim aufnahme_Text_fang As Int16 = 0
        Dim Buchst As Char = vbNullChar
        Dim Text_L_mit_return As Int16 = 0
        Dim Text_Laenge As Int16 = 0
        Dim Text_laenge_ohne_return As Int16 = 0
        Anfang_Luecke = rt_Text.Text.IndexOf("_")
        ' When Anfangsbuchstabe for this question and gap is "1", the gap starts one character
        ' earlier, so that character becomes part of the gap.
        If Anfangsbuchstabe(Fragenummern(Fragenzaehler, 2), Lueckenzaehler) = "1" Then Anfang_Luecke = Anfang_Luecke - 1 'Bei Frage 1 Absatz!
        Text_L_mit_return = Len(rt_Text.Text)
        ' The scan stops at the first character that is not an underscore: for "Der ___ ist"
        ' (length 11) the start is 4, ti reaches 7, and Text_Laenge is 3.
        For ti As Int16 = Anfang_Luecke + 1 To Text_L_mit_return
            'Extrahieren des aktuellen Textes (Buchstaben in fortlaufender Richtung)
            Buchst = rt_Text.Text.Substring(ti, 1)
            If Buchst <> "_" Then
                aufnahme_Text_fang = ti 'Bestimmung des Anfangs des nachfolgenden Textes!
                Text_Laenge = ti - Anfang_Luecke
                Exit For
            End If
        Next
        ' The remaining text length after the gap; in the example 11 - 3 - 4 = 4, so L_Text2 is "
        ' ist" and L_Text1 is "Der ".
        Text_laenge_ohne_return = Text_L_mit_return - Text_Laenge - Anfang_Luecke
        L_Text1 = rt_Text.Text.Substring(0, Anfang_Luecke)
        L_Text2 = rt_Text.Text.Substring(aufnahme_Text_fang, Text_laenge_ohne_return)
        Lueckenwort_Laenge = Len(Lueckenwort_1) - 1
    End Sub
    ''' <summary>
    ''' Only when Fragen_wiederholen is set, swaps both columns of the current Fragenummern entry
    ''' with the entry up to three places ahead, but never beyond Ende_der_Fragen, then lowers
    ''' Fragenzaehler by one.
    ''' </summary>
    Public Sub Evtl_Fragen_wiederholen()
        Dim hilf_art As String
        Dim Spielernr As Int16
        Dim hilf_frage As Int16
        Dim hilfsnr As Int16 = 0
        If Fragen_wiederholen = True Then
            Spielernr = Ende_der_Fragen - Fragenzaehler
            ' With Fragenzaehler 5, Ende_der_Fragen 6 swaps with entry 6, and Ende_der_Fragen 10
            ' swaps with entry 8; at the last question nothing is swapped, but the counter is
            ' still lowered.
            If Spielernr > 0 Then
                If Spielernr < 3 Then
                    hilfsnr = Fragenzaehler + Spielernr
                Else
                    hilfsnr = Fragenzaehler + 3
                End If
                hilf_frage = Fragenummern(Fragenzaehler, 2)
                hilf_art = Fragenummern(Fragenzaehler, 1)
                Fragenummern(Fragenzaehler, 2) = Fragenummern(hilfsnr, 2)
                Fragenummern(Fragenzaehler, 1) = Fragenummern(hilfsnr, 1)
                Fragenummern(hilfsnr, 2) = hilf_frage
                Fragenummern(hilfsnr, 1) = hilf_art
            End If
            Fragenzaehler = Fragenzaehler - 1
        End If
    End Sub
    Public Sub Eingabefelder_deaktivieren()
        Dim Loes As String = ""
        Loes = Loesungsmuster(Fragenummern(Fragenzaehler, 2))
        If Not Loes.Contains("X") Then
            tb_Kreuz1.Enabled = False
            tb_Kreuz2.Enabled = False
            tb_Kreuz3.Enabled = False
            tb_Kreuz4.Enabled = False
        Else
            lb_Kreuz1.Enabled = False
            lb_Kreuz2.Enabled = False
            lb_Kreuz3.Enabled = False
            lb_Kreuz4.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enables all six gap labels after Luecke_klicken_aktivieren; the matching disabling depends
    ''' on Luecke_schreiben and covers four text boxes or six labels.
    ''' </summary>
    Public Sub Eingabefelder_aktivieren_LT()
        Luecke_klicken_aktivieren()
        lb_Lueckenwort_1.Enabled = True
        lb_Lueckenwort_2.Enabled = True
        lb_Lueckenwort_3.Enabled = True
        lb_Lueckenwort_4.Enabled = True
        lb_Lueckenwort_5.Enabled = True
        lb_Lueckenwort_6.Enabled = True
    End Sub
    Public Sub Eingabefelder_deaktivieren_LT()
        If Luecke_schreiben = True Then
            tb_Lueckenwort_1.Enabled = False
            tb_Lueckenwort_2.Enabled = False
            tb_Lueckenwort_3.Enabled = False
            tb_Lueckenwort_4.Enabled = False
        Else
            lb_Lueckenwort_1.Enabled = False
            lb_Lueckenwort_2.Enabled = False
            lb_Lueckenwort_3.Enabled = False
            lb_Lueckenwort_4.Enabled = False
            lb_Lueckenwort_5.Enabled = False
            lb_Lueckenwort_6.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Speech stops first so a running hint does not overlap the solution sound, and gap-text
    ''' questions keep Weiter disabled until Anzeige_beenden enables it.
    ''' </summary>
    Private Sub bn_Antwort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Antwort.Click
        Sprechen_abbrechen()
        bn_Antwort.Enabled = False
        bn_weiter.Visible = True
        If Fragenart = "MC" Then
            Ergebnis_anzeigen()
        Else
            bn_weiter.Enabled = False
            Ergebnis_anzeigen_LT()
        End If
    End Sub
    Private Sub bn_weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_weiter.Click
        Sprechen_abbrechen()
        ' In print mode Weiter skips the current question; past Fragenende, Druckfragenzaehler is
        ' lowered by one and selection ends through Knoepfe_aktivieren.
        If Ausgabe_Drucker = True Then
            Fragenzaehler = Fragenzaehler + 1
            If Fragenzaehler > Fragenende Then
                Druckfragenzaehler = Druckfragenzaehler - 1
                Knoepfe_aktivieren()
            Else
                Aufgaben_Stellen()
            End If
        Else
            lb_Kommentar.Text = ""
            ' Outside board mode the game ends once Zaehler passes Ende_der_Fragen, and only the
            ' evaluation button stays.
            If Not Brettspiel Then
                If Zaehler > Ende_der_Fragen Then
                    bn_Auswertung.Visible = True
                    bn_Auswertung.Select()
                    bn_Ende.Visible = False
                    bn_Loesung.Visible = False
                    bn_weiter.Visible = False
                    bn_Antwort.Enabled = False
                    Exit Sub
                End If
            End If
            If Zeitgrenze = True Then
                ' A player with no time left loses the turn, and the next question is only asked
                ' after bn_Naechster_Spieler_Click moves to the next player.
                If Zeit_pro_Spieler(S_Zaehler) <= 0 Then
                    Zeit_vorbei()
                    Spielermarke_weg()
                    bn_Naechster_Spieler.Visible = True
                    bn_Naechster_Spieler.Select()
                    Exit Sub
                End If
            End If
            bn_Antwort.Enabled = True
            bn_Loesung.Visible = True
            If Hintergrundfarbe_hell = True Then
                rt_Text.ForeColor = Color.Black
            Else
                rt_Text.ForeColor = Color.White
            End If
            ' On the sheet the turn passes to the next player, while in board mode only the
            ' question counter A_Zaehler moves on.
            If Brettspiel = False Then
                S_Zaehler = S_Zaehler + 1
            Else
                A_Zaehler = A_Zaehler + 1
            End If
            Aufgaben_Stellen()
        End If
    End Sub
    Private Sub bn_Naechster_Spieler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Naechster_Spieler.Click
        Sprechen_abbrechen()
        bn_Naechster_Spieler.Visible = False
        S_Zaehler = S_Zaehler + 1
        Aufgaben_Stellen()
    End Sub
    ''' <summary>
    ''' Ends question selection for printing: with Druckfragenzaehler below Fragenanfang nothing was
    ''' chosen, otherwise the title box appears and AcceptButton lets Enter confirm it.
    ''' </summary>
    Public Sub Knoepfe_aktivieren()
        bn_Ende.Location = New Point(588, 492)
        bn_Ende.Visible = True
        bn_Antwort.Visible = False
        bn_Loesung.Visible = False
        bn_weiter.Visible = False
        lb_Kommentar.Visible = False
        lb_Punkte.Visible = False
        If Druckfragenzaehler < Fragenanfang Then
            lb_Aufforderung.Text = "Keine Fragen ausgewählt! Bitte auf 'Beenden' klicken"
            AcceptButton = bn_Ende
        Else
            lb_Zeitanzeige.Visible = False
            lb_Geloeste_Aufgaben.Visible = False
            gb_Titel_Arbeitsblatt.Visible = True
            lb_Aufforderung.Text = "Bitte Titel für das Arbeitsblatt eigeben!"
            tb_Titel_Arbeitsblatt.Text = ""
            tb_Titel_Arbeitsblatt.Select()
            AcceptButton = bn_Titel_Arbeitsblatt 'Eingabe mit <cr>!
        End If
    End Sub
    Public Sub Spiel_vorbei()
        If Ausgabe_Drucker = True Then
            Zur_Auswertung()
        Else
            lb_Aufforderung.Text = Anweisungen_Uebungsblatt(14)
            Auffordern_Auswertung()
            lb_Geloeste_Aufgaben.Visible = False
            bn_weiter.Visible = False
            bn_Antwort.Visible = False
            bn_Loesung.Visible = False
            bn_Ende.Visible = False
            bn_Auswertung.Visible = True
            bn_Auswertung.Select()
        End If
    End Sub
    ''' <summary>
    ''' In play mode the state of Loesung, Weiter and Antwort is saved in the *_aktiv flags and the
    ''' buttons are hidden, so bn_Schluss_Click_1 can restore exactly that state if quitting is
    ''' cancelled.
    ''' </summary>
    Private Sub bn_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ende.Click
        If Not Ausgabe_Drucker Then
            bn_Ende.Location = New Point(140 + 75 + 2, 492)
            If bn_Loesung.Visible Then
                bn_Loesung_aktiv = True
                bn_Loesung.Visible = False
            Else
                bn_Loesung_aktiv = False
            End If
            If bn_weiter.Visible Then
                bn_weiter_aktiv = True
                bn_weiter.Visible = False
            Else
                bn_weiter_aktiv = False
            End If
            If bn_Antwort.Enabled Then
                bn_Antwort_aktiv = True
                bn_Antwort.Enabled = False
            Else
                bn_Antwort_aktiv = False
            End If
        End If
        gb_Ende.Visible = True
        bn_Schluss.Select()
    End Sub
    ''' <summary>
    ''' Only players 1 to 3 have a label to hide; other S_Zaehler values hide just pb_Anzeige_Sp.
    ''' </summary>
    Public Sub Spielermarke_weg()
        pb_Anzeige_Sp.Visible = False
        Select Case S_Zaehler
            Case 1
                lb_Prof1.Visible = False
            Case 2
                lb_Prof2.Visible = False
            Case 3
                lb_Prof3.Visible = False
        End Select
    End Sub
    Private Sub Zeit_vorbei()
        StopUhr.Reset()
        lb_Aufforderung.Text = Anrede & Spielerliste(S_Zaehler, 0) & Anweisungen_Uebungsblatt(15)
        Zeit_pro_Spieler(S_Zaehler) = 0 'Um die Schleife beim nächsten Header.click zu verlassen
        Spieler(S_Zaehler) = 0
        bn_weiter.Visible = False
    End Sub
    ''' <summary>
    ''' Copies the six result arrays, indices 1 to 3 only, into Form_Start, then hides this form and
    ''' opens a new Auswertung window.
    ''' </summary>
    Public Sub Zur_Auswertung()
        For ix As Int16 = 1 To 3 'Aktuelle Ergebnisse mitübergeben
            Form_Start.Beantw_Fragen(ix) = Beantw_Fragen(ix)
            Form_Start.Gestellte_Fragen(ix) = Gestellte_Fragen(ix)
            Form_Start.Punkte(ix) = Punkte(ix)
            Form_Start.geloest(ix) = geloest(ix)
            Form_Start.bearbeitet(ix) = bearbeitet(ix)
            Form_Start.Punkte_gestellte_Fragen(ix) = Punkte_gestellte_Fragen(ix)
        Next
        Dim Aus_wertung As New Auswertung
        Me.Hide()
        Aus_wertung.Show()
    End Sub
    ''' <summary>
    ''' Without rb_ja the dialog is a cancel and the saved button states return; with rb_ja the
    ''' radio buttons and labels are reset for the next opening before the form closes and
    ''' Form_Start shows with help id 11.
    ''' </summary>
    Private Sub bn_Schluss_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Schluss.Click
        gb_Ende.Visible = False
        If Not rb_ja.Checked Then
            If Not Ausgabe_Drucker Then
                If bn_Antwort_aktiv = True Then
                    bn_Antwort.Enabled = True
                End If
                If bn_Loesung_aktiv = True Then
                    bn_Loesung.Visible = True
                End If
                If bn_weiter_aktiv = True Then
                    bn_weiter.Visible = True
                End If
            End If
        Else
            rb_ja.Checked = False
            rb_nein.Checked = True
            MenuStrip1.Visible = False
            lb_Zeitanzeige.Visible = True
            lb_Geloeste_Aufgaben.Visible = True
            lb_Kommentar.Visible = True
            lb_Punkte.Visible = True
            If Brettspiel = True Then
                Spielbrett.Close()
            End If
            Me.Close()
            Lernspielhilfe.Hilfekennung = 11
            Form_Start.Show()
        End If
    End Sub
    Private Sub bn_Auswertung_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Auswertung.Click
        bn_Auswertung.Visible = False
        Sprechen_abbrechen()
        Zur_Auswertung()
    End Sub
#Region "Timer"
    ''' <summary>
    ''' Moves focus to the next box once the earlier one has text, checking all three in one tick;
    ''' it stops when the four boxes hold four characters in total, however they are spread.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Not tb_Kreuz1.Text = "" Then
            tb_Kreuz2.Select()
        End If
        If Not tb_Kreuz2.Text = "" Then
            tb_Kreuz3.Select()
        End If
        If Not tb_Kreuz3.Text = "" Then
            tb_Kreuz4.Select()
        End If
        If Len(tb_Kreuz1.Text + tb_Kreuz2.Text + tb_Kreuz3.Text + tb_Kreuz4.Text) = 4 Then
            bn_Loesung.Select()
            Timer2.Enabled = False
        End If
    End Sub
#End Region
#Region "Events:KeyPress"
    Private Sub tbKeyEvents_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
        End If
    End Sub
#End Region
#Region "Events:KeyPress"
    Private Sub tbKeyEvents_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
#End Region
#Region "DateiEvents:KeyPress"
    Private Sub tbKeyEvents_KeyPress2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
#End Region
    ''' <summary>
    ''' File kommrichtig_1 goes to Komm_Richtig(0), up to kommrichtig_10 in Komm_Richtig(9); a
    ''' missing file makes ReadAllText throw.
    ''' </summary>
    Public Sub Kommentare_laden()
        For kr As Int16 = 0 To 9
            Komm_Richtig(kr) = System.IO.File.ReadAllText(Pfad + "\Kommentar-Richtig\" & "kommrichtig_" & kr + 1 & ".txt")
        Next
    End Sub
    ''' <summary>
    ''' Instructions 1 to 15 are read into the same indices; this file uses 13, 14 and 15.
    ''' </summary>
    Public Sub Anweisungen_laden()
        For kr As Int16 = 1 To 15
            Anweisungen_Uebungsblatt(kr) = System.IO.File.ReadAllText(Pfad + "\Anweisungen\" & "Uebung_" & kr & ".txt")
        Next
    End Sub
#Region "HINWEISE"
    ''' <summary>
    ''' Each hint sets a sound path relative to Pfad and Soundzeit, the milliseconds Timer1
    ''' animates; only this hint and Auffordern_Auswertung also make pb_Hinweis visible.
    ''' </summary>
    Public Sub Auffordern_Zahl()
        Pfadname = "\Sound\Zahl.wav"
        Soundzeit = 2050
        pb_Hinweis.BackgroundImage = Bild_laden(Pfad + "\Bilder\Hinweis.jpg")
        pb_Hinweis.Visible = True
        Sprechen()
    End Sub
    Public Sub Auffordern_Auswertung()
        Pfadname = "\Sound\Uebung_14.wav"
        Soundzeit = 1930
        pb_Hinweis.BackgroundImage = Bild_laden(Pfad + "\Bilder\Hinweis.jpg")
        pb_Hinweis.Visible = True
        Sprechen()
    End Sub
    ''' <summary>
    ''' Sound and duration come from row Nr + 1 of Sound_und_Laenge, column 0 and column 1.
    ''' </summary>
    Public Sub richtig()
        Pfadname = Sound_und_Laenge(Nr + 1, 0)
        Soundzeit = Sound_und_Laenge(Nr + 1, 1)
        pb_Hinweis.BackgroundImage = Bild_laden(Pfad + "\Bilder\Richtig.jpg")
        Sprechen()
    End Sub
    Public Sub falsch()
        Pfadname = "\Sound\Uebung_8.wav"
        Soundzeit = 2600 'Ab 5.16.5.8!
        pb_Hinweis.BackgroundImage = Bild_laden(Pfad + "\Bilder\Falsch.jpg")
        Sprechen()
    End Sub
    Public Sub Hinweis()
        Pfadname = "\Sound\Uebung_13.wav"
        Soundzeit = 1850
        pb_Hinweis.BackgroundImage = Bild_laden(Pfad + "\Bilder\Hinweis.jpg")
        Sprechen()
    End Sub
#End Region
    ''' <summary>
    ''' With Musik off nothing plays and no animation starts; the sound plays in the background
    ''' while Timer1 drives the picture.
    ''' </summary>
    Public Sub Sprechen()
        If Musik = True Then
            My.Computer.Audio.Play(Pfad & Pfadname, AudioPlayMode.Background)
            StopUhr.Start()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Playing Leer.wav replaces any sound still playing, because My.Computer.Audio.Play plays one
    ''' sound at a time.
    ''' </summary>
    Public Sub Sprechen_abbrechen()
        If Musik = True Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
            StopUhr.Reset()
            My.Computer.Audio.Play(Pfad & "\Sound\Leer.wav", AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Cycles Bildzaehler through 1 to 8 and stops on the first tick after Soundzeit; with
    ''' Soundzeit 1850 the animation ends on the tick after 1850 ms.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Bildzaehler = Bildzaehler + 1
        If Bildzaehler >= 9 Then Bildzaehler = 1
        pb_Hinweis.Image = Sprechbilder(Bildzaehler)
        Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
        If Verstrichene_Zeit > Soundzeit Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
            Bildzaehler = 1
            StopUhr.Reset()
        End If
    End Sub
    ''' <summary>
    ''' The parameter Pfad hides the field only inside this method, so Pfadname becomes
    ''' "\Sound\&lt;name&gt;.wav" while Sprechen still prefixes the field Pfad.
    ''' </summary>
    Public Sub Aufforderung_sprechen(ByVal Pfad As String, ByVal Zeit As Integer)
        Soundzeit = Zeit
        Pfadname = "\Sound\" & Pfad & ".wav"
        Sprechen()
    End Sub
#Region "Druck"
    ''' <summary>
    ''' Korrektur False prints questions only and True includes solutions; each menu entry restarts
    ''' at Fragenanfang.
    ''' </summary>
    Private Sub VorschauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschauToolStripMenuItem.Click
        Fragenzaehler = Fragenanfang
        Korrektur = False
        Vorschau()
    End Sub
    Private Sub VorschauLoesungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschauLoesungenToolStripMenuItem.Click
        Fragenzaehler = Fragenanfang
        Korrektur = True
        Vorschau()
    End Sub
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        Fragenzaehler = Fragenanfang
        Korrektur = False
        Datei_drucken()
    End Sub
    Private Sub DruckenLoesungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenLoesungenToolStripMenuItem.Click
        Fragenzaehler = Fragenanfang
        Korrektur = True
        Datei_drucken()
    End Sub
    ''' <summary>
    ''' Page and question counters are reset before each preview, because printing moves them
    ''' forward.
    ''' </summary>
    Sub Vorschau()
        Druckseite = 1
        Fragenzaehler = Fragenanfang
        PD_Vorschau.ShowDialog()
    End Sub
    Sub Datei_drucken()
        ' Set the document to be used for printing
        Dim ergebnis As DialogResult
        PD_Dialog.Document = PD_Drucken 'Details
        PD_Dialog.AllowPrintToFile = False
        ergebnis = PD_Dialog.ShowDialog()
        ' The counters are reset whatever the dialog returns, so a cancelled dialog leaves them at
        ' their start values.
        Fragenzaehler = Fragenanfang
        Druckseite = 1
        If ergebnis = System.Windows.Forms.DialogResult.OK Then
            ' Mono's preview leaves its own print controller on the document; without this the
            ' print after a preview would go into a preview again.
            PD_Drucken.PrintController = New System.Drawing.Printing.StandardPrintController
            PD_Drucken.Print()
        End If
    End Sub
#End Region
End Class
