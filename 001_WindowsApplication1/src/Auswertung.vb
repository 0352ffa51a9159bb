' Shows each player's result after a quiz round, one player at a time, and lets the result be
' printed, previewed or saved. Load copies the round's state from Form_Start into this form's
' fields and calls Auswertung_anzeigen for the first player; bn_Weiter advances S_Zaehler and
' shows the next one. Auswertung_anzeigen writes the on-screen text and also builds the report
' string, which Text_in_Array splits into Druck lines. PD_Drucken_PrintPage and Datei_sichern both
' read those lines. If PS is above 93, leaving is held back by a praise screen, and Wohin
' remembers which action to run once it is dismissed.
Imports System.IO
Imports System.Drawing.Printing

Public Class Auswertung


    Dim Ende As Short
    Dim S_Zaehler As Short
    Dim AZ_Spieler As Integer
    ''' <summary>
    ''' Rows 1 to 3 are players. Column 0 holds the name, and column 1 holds the gender flag; "m"
    ''' selects the male salutation.
    ''' </summary>
    Dim Spielerliste(3, 1) As String
    ' Anzahl_Aufgaben entspricht der Anzahl der Übungsaufgaben
    Dim Anzahl_Aufgaben As Short
    Dim Zeitgrenze As Boolean
    ''' <summary>
    ''' Tasks per minute counted as a very good pace. It is the 100 percent mark when there is a
    ''' time limit, and it sets how many questions count toward the reachable points.
    ''' </summary>
    Dim Grenze As Double
    Dim Anrede As String
    Dim Fachgebiet As String
    Dim Katalogname As String
    Dim geloest(3) As Short
    Dim Ausdruck As String
    Dim Druck(50) As String
    Dim Verstrichene_Zeit As Integer
    Dim StopUhr As New Stopwatch
    Dim Bildzaehler As Short
    Dim Nr As Short
    Dim Nummer_letzte_Frage As Short
    Dim Pfadname As String
    Dim Bildname As String
    ''' <summary>
    ''' Next Druck line to print. It carries across PrintPage calls so that a following page
    ''' continues where the last one stopped.
    ''' </summary>
    Dim Druckzeile As Short
    ''' <summary>
    ''' Milliseconds the speaking animation runs. Each grade's value is set next to its sound file.
    ''' </summary>
    Dim Soundzeit As Integer
    Dim Anz_Zeilen As Short

    Dim bearbeitet(3) As Short

    Dim Musik As Boolean
    Dim Pfad As String
    Dim bild As Image
    Dim Ausgabe_Datei As Boolean
    Dim Ausgabe_Drucker As Boolean
    Dim Dateiname As String
    Dim Speicherort As String
    ''' <summary>
    ''' Per question slot, column 1 holds the type ("MC" or other) and column 2 the index into
    ''' Bewertung_MC or Bewertung_LT.
    ''' </summary>
    Dim Fragenummern(50, 2) As String
    Dim Loesung_drucken As Boolean
    Dim Ausdruck_Lsg As String
    Dim Gesamtpunktzahl As Integer
    Dim Punkte(3) As Short
    Dim Punkte_gestellte_Fragen(3) As Short
    Dim Beantw_Fragen(3) As String
    ''' <summary>
    ''' Action postponed by the praise screen: "weiter", "beenden" or "spielen", run by
    ''' pb_Lob_bn_Click.
    ''' </summary>
    Dim Wohin As String
    ''' <summary>
    ''' Success percentage of the current player. It picks the grade and, above 93, triggers the
    ''' praise screen on every exit button.
    ''' </summary>
    Dim PS As Double
    Dim Gestellte_Fragen(3) As String
    Dim Monatsnamen(12) As String
    Dim Anweisungen_Auswertung(5) As String
    Dim PS_Punkte As Double
    Dim Fragenanfang As Short
    Dim Zeit As Short
    Dim Zeitpunkt As String
    Dim Bewertung_MC(50) As Short
    Dim Bewertung_LT(50) As Short
    Dim Erreichbare_Punkte As Short

    ''' <summary>
    ''' Month names and instruction texts must be in place before Auswertung_anzeigen runs. The
    ''' instruction files are read with File.ReadAllText, so a missing one throws here and the form
    ''' does not show.
    ''' </summary>
    Private Sub Auswertung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Pfad = Form_Start.Pfad
        Fragenanfang = Form_Start.Fragenanfang
        Monatsnamen_festlegen()
        Anweisungen_laden()
        Fachgebiet = Form_Start.Fachgebiet
        Katalogname = Form_Start.Katalogname
        Gesamtpunktzahl = Form_Start.Gesamtpunktzahl
        Ausgabe_Drucker = Form_Start.Ausgabe_Drucker
        Musik = Form_Start.Musik
        Nummer_letzte_Frage = Form_Start.Nummer_letzte_Frage
        Bildzaehler = 1
        AZ_Spieler = Form_Start.AZ_Spieler
        Anzahl_Aufgaben = Form_Start.Anzahl_Aufgaben
        Dim I As Short
        ' Slots 1 to 50 are copied; index 0 of each array stays unused.
        For I = 1 To 50
            Fragenummern(I, 1) = Form_Start.Fragenummern(I, 1)
            Fragenummern(I, 2) = Form_Start.Fragenummern(I, 2)
            Bewertung_MC(I) = Form_Start.Bewertung_MC(I)
            Bewertung_LT(I) = Form_Start.Bewertung_LT(I)
        Next
        Zeitgrenze = Form_Start.Zeitgrenze
        Zeit = Form_Start.Zeit

        'Bearbeitete Fragen()
        For I = 1 To 3
            bearbeitet(I) = Form_Start.bearbeitet(I)
            geloest(I) = Form_Start.geloest(I)
            Punkte(I) = Form_Start.Punkte(I)
            Punkte_gestellte_Fragen(I) = Form_Start.Punkte_gestellte_Fragen(I)
            Beantw_Fragen(I) = Form_Start.Beantw_Fragen(I)
            Gestellte_Fragen(I) = Form_Start.Gestellte_Fragen(I)
        Next
        ' Only the players actually in the round are copied, so rows past AZ_Spieler keep Nothing.
        For I = 1 To AZ_Spieler
            Spielerliste(I, 0) = Form_Start.Spielerliste(I, 0)
            Spielerliste(I, 1) = Form_Start.Spielerliste(I, 1)
        Next
        S_Zaehler = 1

        'Für Spieler S_Zaehler wird Auswertung angezeigt
        Auswertung_anzeigen()
    End Sub
    ''' <summary>
    ''' DateString is month-day-year and TimeString is hours:minutes:seconds, so fixed substrings
    ''' pick out day, month, hours and minutes. "Datum" gives the display form; any other key swaps
    ''' "." and ":" for "_" so the text can go into a file name.
    ''' </summary>
    Function Zeitpunkt_feststellen(ByVal Kennung As String) As Object
        Dim Z_Datum As String = DateString()     'Zeitpunkt des Datums speichern
        Dim Z_Uhrzeit As String = TimeString()   'Zeitpunkt der Uhrzeit speichern
        Dim Z_Monat As String
        ' The two-digit month becomes the index into Monatsnamen, which runs from 1 to 12.
        Z_Monat = Monatsnamen(CShort(Z_Datum.Substring(0, 2)))
        Dim Z_Datum_Uhrzeit As String
        If Kennung = "Datum" Then
            Z_Datum_Uhrzeit = Z_Datum.Substring(3, 2) + "." + Z_Monat + " um " + Z_Uhrzeit.Substring(0, 2) + ":" + Z_Uhrzeit.Substring(3, 2) _
            + " Uhr"
        Else
            Z_Datum_Uhrzeit = Z_Datum.Substring(3, 2) + "_" + Z_Monat + " um " + Z_Uhrzeit.Substring(0, 2) + "_" + Z_Uhrzeit.Substring(3, 2) _
            + " Uhr"
        End If
        Return Z_Datum_Uhrzeit
    End Function
    Sub Auswertung_anzeigen()
        Loesung_drucken = Form_Start.Loesung_drucken
        Grenze = Form_Start.moegl_Aufgaben_Minute
        Druckzeile = 1
        If Spielerliste(S_Zaehler, 1) = "m" Then
            Anrede = "Lieber "
        Else
            Anrede = "Liebe "
        End If
        Zeitpunkt = "Am " + Zeitpunkt_feststellen("Datum")
        Dim Z1_Gratulation As String
        Z1_Gratulation = Anrede + Spielerliste(S_Zaehler, 0) + "," + vbCr
        Dim Z2_Katalog As String
        Dim Z3_Fragen_richtig As String
        Z2_Katalog = Zeitpunkt + " hast du im Fachgebiet " + Fachgebiet +
            ", Fragenkatalog " + Katalogname + " "
        Dim Z_Frage As String = " Frage"
        Dim Z_Frage_richtig As String
        ' Exactly one solved question takes the singular; zero and several take the plural
        ' "Fragen".
        If geloest(S_Zaehler) = 1 Then
            Z_Frage_richtig = Z_Frage + " "
        Else
            Z_Frage_richtig = Z_Frage + "n "
        End If
        Dateiname = Spielerliste(S_Zaehler, 0) + ", " + Zeitpunkt_feststellen("Dateiname")
        Dim Z_Prozent As String
        If Zeitgrenze = True Then
            Dim Loesung_pro_Minute As Double
            ' With a time limit the score is a rate, not a share. Example: 12 solved in 5 minutes
            ' is 2.4 per minute; with Grenze 3 that gives 100 * 2.4 / 3 = 80.0. Fast players can
            ' exceed 100.
            Loesung_pro_Minute = geloest(S_Zaehler) / Zeit
            PS = 100 * Loesung_pro_Minute / Grenze
            PS = Math.Round(PS, 1)
            Dim Pluralform_Minute As String
            If Zeit = 1 Then
                Pluralform_Minute = " Minute "
            Else
                Pluralform_Minute = " Minuten "
            End If
            Z3_Fragen_richtig = "in " + CStr(Zeit) + Pluralform_Minute +
            CStr(geloest(S_Zaehler)) + Z_Frage_richtig + "richtig beantwortet, "
            Z_Prozent = "das sind " + CStr(PS) + " Prozent einer sehr guten Leistung."
        Else
            Dim Pluralform_Frage As String
            Pluralform_Frage = " Frage"
            If Anzahl_Aufgaben = 1 Then
                Pluralform_Frage = Pluralform_Frage + " "
            Else
                Pluralform_Frage = Pluralform_Frage + "n "
            End If
            ' Percentage with one decimal. Example: 7 of 9 gives Round(7000 / 9) = 778, divided by
            ' 10 is 77.8.
            PS = Math.Round(geloest(S_Zaehler) * 1000 / Anzahl_Aufgaben) / 10
            Z3_Fragen_richtig = "von " + CStr(Anzahl_Aufgaben) + Pluralform_Frage +
            CStr(geloest(S_Zaehler)) + Z_Frage_richtig + " richtig beantwortet, "
            Z_Prozent = "das sind " + CStr(PS) + " Prozent."
        End If
        lb_Auswertung.Text = Z1_Gratulation + vbCr + Z2_Katalog + Z3_Fragen_richtig + Z_Prozent
        Dim Erg_Katalog_FR As String
        Erg_Katalog_FR = Z2_Katalog + Z3_Fragen_richtig + Z_Prozent
        Dim Druck As String
        ' The result sentence is wrapped at 75 characters for the page. The label gets the
        ' unwrapped text.
        Druck = Text_in_Druckvorlage(Erg_Katalog_FR, 75)
        Ausdruck = Z1_Gratulation + "  " + vbCr + Druck + "  " + vbCr + "Bearbeitete Fragen:   " +
        vbCr + Gestellte_Fragen(S_Zaehler) + "   " + vbCr + "   " + vbCr +
        "  " + vbCr + "Richtig beantwortete Fragen:   " + vbCr + Beantw_Fragen(S_Zaehler) +
        "   " + vbCr + "   " + vbCr
        Dim TA_Frage_nicht_okay As String
        TA_Frage_nicht_okay = ""
        Dim Nr_Frage As Short
        Dim Position As Short
        ' Each task number missing from the answered list is reported as not correct. The search
        ' includes the trailing comma, which keeps "Frage 1," from matching inside "Frage 12,", so
        ' each listed entry must end with a comma.
        For Nr_Frage = 1 To Anzahl_Aufgaben
            Position = Beantw_Fragen(S_Zaehler).IndexOf("Frage " + CStr(Nr_Frage) + ",")
            If Position < 0 Then
                TA_Frage_nicht_okay = TA_Frage_nicht_okay + "Frage " + CStr(Nr_Frage)
                TA_Frage_nicht_okay = TA_Frage_nicht_okay + ", "
            End If
        Next
        If TA_Frage_nicht_okay <> "" Then
            Ausdruck = Ausdruck + "Nicht korrekt beantwortete Fragen:   " + vbCr + TA_Frage_nicht_okay + "   " + vbCr + "   " + vbCr
        End If
        Punkte_Prozent()
        Ausdruck = Ausdruck + "Von " + CStr(Erreichbare_Punkte) + " erforderlichen Punkten hast du " + CStr(Punkte(S_Zaehler)) +
        " Punkte erreicht, das sind " + CStr(PS_Punkte) + " Prozent."
        Ausdruck = Ausdruck + "   " + vbCr + "   " + vbCr
        Ausdruck = Ausdruck + "Der Fragenkatalog " + Katalogname +
        " enthält insgesamt " + CStr(Nummer_letzte_Frage) + " Fragen. " + vbCr
        'Für die Datei bzw. den Drucker zusammenstellen
        Text_in_Array(Ausdruck)
        ' After this the report is complete and already split into Druck lines. Later steps only
        ' change labels and sound.
        Dim Bezeichnung_Note, Letztes_Byte As String
        Bezeichnung_Note = Bewerten(PS)
        ' Bewerten appends the grade digit to the adjective: the last character is split off as
        ' the grade, and the rest is the word.
        Letztes_Byte = Bezeichnung_Note.Substring(Bezeichnung_Note.Length - 1, 1)
        Bezeichnung_Note = Bezeichnung_Note.Substring(0, Bezeichnung_Note.Length - 1)
        If Zeitgrenze = False Then
            ' The string digit is compared with numeric cases; grades 4 and 5 share instruction
            ' text 4 and sound 4.
            Select Case Letztes_Byte
                Case 1
                    lb_Note.Text = Anweisungen_Auswertung(1)
                    Pfadname = "\Sound\Wertung_1.wav"
                    Soundzeit = 2060
                Case 2
                    lb_Note.Text = Anweisungen_Auswertung(2)
                    Pfadname = "\Sound\Wertung_2.wav"
                    Soundzeit = 2500
                Case 3
                    lb_Note.Text = Anweisungen_Auswertung(3)
                    Pfadname = "\Sound\Wertung_3.wav"
                    Soundzeit = 2200
                Case 4, 5
                    lb_Note.Text = Anweisungen_Auswertung(4)
                    Pfadname = "\Sound\Wertung_4.wav"
                    Soundzeit = 2600
                ' Grade 0 sets nothing here, so Sprechen uses whatever Pfadname and Soundzeit
                ' already hold.
                Case Else
                End Select
            Sprechen()
        Else
            lb_Note.Text = "Eine " + Bezeichnung_Note + " Leistung"
        End If
        ' Once the last player is shown, only a new game or quitting remains, and focus moves to
        ' bn_Neues_Spiel.
        If S_Zaehler < AZ_Spieler Then
            bn_Weiter.Enabled = True
        Else
            bn_Weiter.Enabled = False
            bn_Neues_Spiel.Visible = True
            bn_Neues_Spiel.Select()
        End If
    End Sub
    ''' <summary>
    ''' Dismisses the praise screen, restores the normal buttons, and runs the action the clicked
    ''' button had postponed. It calls that action directly, so the praise check is not repeated.
    ''' </summary>
    Private Sub pb_Lob_bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_Lob_bn.Click
        pb_Lob_bn.Visible = False
        pb_Lob.Visible = False
        lb_OK.Visible = False
        bn_Abbrechen.Visible = True
        bn_Weiter.Visible = True
        Select Case Wohin
            Case "weiter"
                Weiter()
            Case "beenden"
                Beenden()
            Case "spielen"
                Spielen()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Hides the navigation buttons so the only way on is pb_Lob_bn, which carries out Wohin.
    ''' </summary>
    Sub loben()
        If Spielerliste(S_Zaehler, 1) = "m" Then
            Anrede = "lieber "
        Else
            Anrede = "liebe "
        End If
        If Musik = True Then
            Pfadname = "\Sound\Tusch.wav"
            My.Computer.Audio.Play(Pfad + Pfadname, AudioPlayMode.Background)
        End If
        lb_Note.Text = "Gratuliere, " + Anrede + Spielerliste(S_Zaehler, 0) + "," + vbCr + "eine Spitzenleistung!!!"
        pb_Lob.Visible = True
        bn_Weiter.Visible = False
        bn_Abbrechen.Visible = False
        bn_Neues_Spiel.Visible = False
        lb_OK.Visible = True
        pb_Lob_bn.Visible = True
    End Sub
    Private Sub bn_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Weiter.Click
        ' Praise is shown only before leaving this player's result, not when the result first
        ' appears.
        If PS > 93 Then
            Wohin = "weiter"
            loben()
            Exit Sub
        End If
        Weiter()
    End Sub
    Sub Weiter()

        ' Advancing is safe only while S_Zaehler < AZ_Spieler, which the Enabled state of
        ' bn_Weiter enforces.
        S_Zaehler = S_Zaehler + 1
        Auswertung_anzeigen()
    End Sub
    Private Sub bn_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbrechen.Click
        If PS > 93 Then
            Wohin = "beenden"
            loben()
            Exit Sub
        End If
        Beenden()
    End Sub
    ''' <summary>
    ''' End stops the whole application at once without closing the other forms first.
    ''' </summary>
    Sub Beenden()
        End
    End Sub
    Private Sub bn_Neues_Spiel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Neues_Spiel.Click
        If PS > 93 Then
            Wohin = "spielen"
            loben()
            Exit Sub
        End If
        Spielen()
    End Sub
    ''' <summary>
    ''' Solved counts are cleared on Form_Start for the next round before the evaluation, worksheet
    ''' and help windows close and the start form returns.
    ''' </summary>
    Sub Spielen()
        Dim I As Short
        For I = 1 To 3
            Form_Start.geloest(I) = 0
        Next
        Me.Close()
        Uebungsblatt.Close()
        Lernspielhilfe.Close()
        Form_Start.Show()
    End Sub
    ''' <summary>
    ''' Ranges are tested in order, so a boundary value goes to the first match: 91 gives "sehr
    ''' gute1" and 73 gives "gute2". Example: 72.9 falls in 60 To 73 and returns "annehmbare3".
    ''' Anything above 100 or below 0 gets grade 0.
    ''' </summary>
    Function Bewerten(ByVal PS) As String
        Select Case PS
            Case 91 To 100
                Return "sehr gute1"
            Case 73 To 91
                Return "gute2"
            Case 60 To 73
                Return "annehmbare3"
            Case 45 To 60
                Return "mäßige4"
            Case 0 To 45
                Return "schwache5"
            Case Else
                Return "ausgezeichnete0"
        End Select
    End Function
    ''' <summary>
    ''' Sets the reachable points and the percentage of them the current player earned.
    ''' </summary>
    Sub Punkte_Prozent()
        If Zeitgrenze = True Then
            Dim Punkteanzahl, Fragenzahl, Fragenende As Short
            Dim I As Short
            Punkteanzahl = 0
            ' With a time limit, the reachable points cover as many questions as fit at the Grenze
            ' pace, rounded and capped by the catalogue size. Example: Grenze 3 for 5 minutes
            ' gives 15 questions; starting at Fragenanfang 4, slots 4 to 18 are summed.
            Fragenzahl = Int(Grenze * Zeit + 0.5)
            Fragenzahl = Math.Min(Nummer_letzte_Frage, Fragenzahl)
            Fragenende = Fragenanfang + Fragenzahl - 1
            For I = Fragenanfang To Fragenende
                If Fragenummern(I, 1) = "MC" Then
                    Punkteanzahl = Punkteanzahl + Bewertung_MC(CInt(Fragenummern(I, 2)))
                Else
                    Punkteanzahl = Punkteanzahl + Bewertung_LT(CInt(Fragenummern(I, 2)))
                End If
            Next
            ' This branch rounds to a whole percent; the other keeps one decimal.
            PS_Punkte = Math.Round(100 * Punkte(S_Zaehler) / Punkteanzahl)
            Erreichbare_Punkte = Punkteanzahl
        Else
            ' Without a time limit, only the points of the questions actually asked count as
            ' reachable.
            PS_Punkte = 100 * Punkte(S_Zaehler) / Punkte_gestellte_Fragen(S_Zaehler)
            PS_Punkte = Math.Round(PS_Punkte, 1)
            Erreichbare_Punkte = Punkte_gestellte_Fragen(S_Zaehler)
        End If
    End Sub
    ''' <summary>
    ''' Breaks TA into lines of at most Laenge characters at the last space at or before position
    ''' Laenge. The space itself is dropped, and each line ends in vbCr. Ende, Anz_Zeilen and Druck
    ''' here are locals that shadow the form's fields.
    ''' </summary>
    Function Text_in_Druckvorlage(ByVal TA As String, ByVal Laenge As Short) As String
        Dim Ende As Short
        Dim Ergebnistext As String
        Dim Anz_Zeilen As Short
        Dim Druck(50) As String
        Ergebnistext = ""
        Anz_Zeilen = 1
        Do
            If Len(TA) > Laenge Then
                ' Example with Laenge 75: if the last space at or before index 75 is at 70, the
                ' line is characters 0 to 69 and the rest starts at 71.
                For Stelle As Short = Laenge To 0 Step -1
                    If TA.Substring(Stelle, 1) = " " Then
                        Ende = Stelle
                        Exit For
                    End If
                Next

                Druck(Anz_Zeilen) = TA.Substring(0, Ende) + vbCr
                TA = TA.Substring(Ende + 1, Len(TA) - Ende - 1)
                Anz_Zeilen = Anz_Zeilen + 1
            Else
                Druck(Anz_Zeilen) = TA
                Exit Do
            End If
        Loop
        For I As Short = 1 To Anz_Zeilen
            Ergebnistext = Ergebnistext + Druck(I)
        Next
        ' The trailing vbCr lets the caller append more text on a new line.
        Ergebnistext = Ergebnistext + vbCr
        Return Ergebnistext
    End Function
    ''' <summary>
    ''' Splits the report at each vbCr into Druck(1), Druck(2) and so on, and sets Anz_Zeilen to the
    ''' number of complete lines. Text after the last vbCr is not kept, which is why the report ends
    ''' with vbCr.
    ''' </summary>
    Sub Text_in_Array(ByVal D_Text As String)
        Dim Cr_Position As Short    'Position des Zeilenumbruchzeichens

        For I As Short = 1 To 50
            Cr_Position = D_Text.IndexOf(ChrW(13)) 'Zeilenendezeichen, zu finden
            ' Anz_Zeilen is only updated when the text runs out within 50 lines.
            If Cr_Position = -1 Then
                Anz_Zeilen = I - 1
                Exit For
            End If
            Druck(I) = D_Text.Substring(0, Cr_Position)    'ohne Zeilenendezeichen zu Druck übertragen
            D_Text = D_Text.Substring(Cr_Position + 1, Len(D_Text) - Cr_Position - 1)   'Umbruchzeichen muss aus Text entfernt werden
        Next
    End Sub
    ''' <summary>
    ''' Called once per page. Each call draws Druck lines downward from the top margin until the
    ''' next line would cross the bottom margin or all lines are drawn.
    ''' </summary>
    Private Sub PD_Drucken_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD_Drucken.PrintPage
        ' Sizes and places the preview window each time a page is rendered.
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim Printfont As New Font("Comic Sans MS", 12)
        Dim zeilenhöhe As Single
        Dim linkerRand As Single
        Dim obererRand As Single
        zeilenhöhe = Printfont.GetHeight(e.Graphics)
        linkerRand = e.MarginBounds.Left
        obererRand = e.MarginBounds.Top

        ' At least one line is drawn per page before the checks run.
        Do
            ' Print each line of the file.
            e.Graphics.DrawString(Druck(Druckzeile), Printfont,
                Brushes.Black, linkerRand, obererRand)
            Druckzeile = Druckzeile + 1
            obererRand = obererRand + zeilenhöhe
        Loop While ((obererRand + zeilenhöhe) <= e.MarginBounds.Bottom And Druckzeile <= Anz_Zeilen)

        If Druckzeile <= Anz_Zeilen Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Rewinds for the next print or preview of the same report.
            Druckzeile = 1
        End If
        Printfont.Dispose()
    End Sub
    Sub Datei_drucken()
        Dim Button As DialogResult = PD_Dialog.ShowDialog()
        If Button = Windows.Forms.DialogResult.OK Then
            ' Mono's preview leaves its own print controller on the document; without this the
            ' print after a preview would go into a preview again.
            PD_Drucken.PrintController = New System.Drawing.Printing.StandardPrintController
            PD_Drucken.Print()
        End If
    End Sub
    ''' <summary>
    ''' The buttons stay disabled while saving. They come back on cancel, or after bn_fertig is
    ''' clicked; Weiter only while a player is left.
    ''' </summary>
    Sub Datei_speichern()
        Knoepfe_weg()
        Using Datei_dialog As New SaveFileDialog
            Datei_dialog.RestoreDirectory = False
            ' The suggested name comes from the player's name and the file-safe timestamp.
            Datei_dialog.FileName = Dateiname + ".txt"
            Datei_dialog.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
            ' Cancelling restores the buttons and skips the write; only OK reaches Datei_sichern.
            If Datei_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Speicherort = Datei_dialog.FileName
            Else
                Knoepfe_sichtbar()
                Exit Sub
            End If
        End Using
        Datei_sichern(Speicherort)
    End Sub
    Sub Datei_sichern(ByVal P As String)
        ' WriteAllText replaces any existing file. Each line is then appended with a CRLF, so the
        ' file uses Windows line ends where the report used bare vbCr.
        File.WriteAllText(P, Druck(1) + vbCrLf)
        For I As Short = 2 To Anz_Zeilen
            File.AppendAllText(P, Druck(I))
            File.AppendAllText(P, vbCrLf)
        Next
        ' The completion box stays up until bn_fertig is clicked, which re-enables the buttons.
        gb_fertig.Visible = True
    End Sub
    Private Sub bn_fertig_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_fertig.Click
        gb_fertig.Visible = False
        Knoepfe_sichtbar()
    End Sub
    Sub Knoepfe_sichtbar()
        ' Weiter is re-enabled only if another player remains, matching the rule in
        ' Auswertung_anzeigen.
        bn_Weiter.Enabled = S_Zaehler < AZ_Spieler
        bn_Abbrechen.Enabled = True
        bn_Neues_Spiel.Enabled = True
        If Zeitgrenze = True Then
            ' Help text 62 belongs to the timed mode and 61 to the untimed one.
            Lernspielhilfe.Hilfekennung = 62
        Else
            Lernspielhilfe.Hilfekennung = 61
        End If
        MenuStrip1.Enabled = True
    End Sub
    ''' <summary>
    ''' Disables navigation while the save dialog is open so the report cannot change underneath it.
    ''' </summary>
    Sub Knoepfe_weg()
        bn_Abbrechen.Enabled = False
        bn_Neues_Spiel.Enabled = False
        bn_Weiter.Enabled = False
    End Sub
    ''' <summary>
    ''' Index 0 stays empty because months from DateString start at 1.
    ''' </summary>
    Sub Monatsnamen_festlegen()
        Monatsnamen(1) = "Jan"
        Monatsnamen(2) = "Feb"
        Monatsnamen(3) = "März"
        Monatsnamen(4) = "Apr"
        Monatsnamen(5) = "Mai"
        Monatsnamen(6) = "Juni"
        Monatsnamen(7) = "Juli"
        Monatsnamen(8) = "Aug"
        Monatsnamen(9) = "Sep"
        Monatsnamen(10) = "Okt"
        Monatsnamen(11) = "Nov"
        Monatsnamen(12) = "Dez"

    End Sub
    Private Sub tbKeyEvents_KeyPress(ByVal sender As Object, _
                         ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles bn_Neues_Spiel.KeyPress

        ' Testen, Enter-Taste gedrückt
        If e.KeyChar = ChrW(Keys.Return) Then
        End If
    End Sub
    ''' <summary>
    ''' The stopwatch measures how long the sound has played; Timer1_Tick stops the animation once
    ''' Soundzeit is passed. Without Musik, neither sound nor animation runs.
    ''' </summary>
    Sub Sprechen()
        If Musik = True Then
            My.Computer.Audio.Play(Pfad + Pfadname, AudioPlayMode.Background)
            StopUhr.Start()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Texts 1 to 4 match grades 1 to 3 and the shared text for grades 4 and 5.
    ''' </summary>
    Sub Anweisungen_laden()
        Dim I As Short
        For I = 1 To 4
            Anweisungen_Auswertung(I) = File.ReadAllText(Pfad + "\Anweisungen\Auswertung_" + CStr(I) + ".txt")
        Next
    End Sub
    ''' <summary>
    ''' Each tick shows the next picture in the speaking sequence, and the stopwatch decides when to
    ''' stop.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        bild = Bild_laden(Pfad + "\Bilder\sprechen_" + CStr(Bildzaehler) + ".jpg")
        pb_Hinweis.Image = bild
        Bildzaehler = Bildzaehler + 1
        ' Pictures cycle 1 to 8, then start again at 1.
        If Bildzaehler = 9 Then Bildzaehler = 1

        Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
        ' After stopping, the stopwatch is reset so the next Sprechen call measures from zero.
        If Verstrichene_Zeit > Soundzeit Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
            StopUhr.Reset()
        End If
    End Sub
    Private Sub VorschauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschauToolStripMenuItem.Click
        Vorschau()
    End Sub
    Private Sub DateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem.Click
        ' The menu stays disabled until Knoepfe_sichtbar runs after a cancel or after bn_fertig.
        MenuStrip1.Enabled = False
        Datei_speichern()
    End Sub
    Private Sub DruckerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckerToolStripMenuItem.Click
        Datei_drucken()
    End Sub
    Private Sub Vorschau()
        PD_Vorschau.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens help for the current mode, using the same numbering as Knoepfe_sichtbar.
    ''' </summary>
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        If Zeitgrenze = True Then
            Lernspielhilfe.Hilfekennung = 62
        Else
            Lernspielhilfe.Hilfekennung = 61
        End If
        Lernspielhilfe.Show()
    End Sub

End Class
