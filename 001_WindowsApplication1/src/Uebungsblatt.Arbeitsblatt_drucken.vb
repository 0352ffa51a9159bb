Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fragenzaehler, Druckseite and Druckzeile are fields that carry over from page to page.
    ''' Fragenzaehler must hold the first question and Druckseite 1 before the print job starts.
    ''' Each call draws questions until the next one would not fit.
    ''' </summary>
    Private Sub PD_Drucken_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD_Drucken.PrintPage
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
        ' Der gewünschte Text wird zeilenweise auf das Drucker-Format angepasst, indem er auf das Array "Druck" aufgeteilt und zeichenweise gedruckt wird
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------

        'verlängert die Vorschau immer wieder
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800
        PD_Vorschau.SetDesktopLocation(0, 0)

        Dim Zeile As Short, Spalte As Short, Zeichen As Single
        Dim Text_zum_Bearbeiten As String
        Dim Laenge_des_Fragenblocks As Short


        'Wie soll was ausschauen
        Dim Drucker_Normal As New Font("Courier New", 12) 'Überschrift
        Dim Drucker_Fragen As New Font("Comic Sans MS", 12) 'Druckbuchstaben
        Dim Drucker_Hilfsbuchstaben As New Font("Microsoft Sans Serif", 10)
        Dim Blattrand_links, Blattrand_oben, Halber_Seitenrand As Single

        'Blattrandposition über der die Texte geschrieben werden soll
        Blattrand_links = e.MarginBounds.Left - 25 'dadurch dass man Ausdrucke links leichter abreisst --> wesentliche Rand zu juster
        Blattrand_oben = e.MarginBounds.Top - 30

        'Position, wo gedruckt werden soll (oberste Zeile)
        Halber_Seitenrand = Blattrand_links
        Zeichen = Blattrand_oben

        Druckzeile = 1

        If Druckseite = 1 Then
            'In grosser Druckbuchstaben wird die Überschrift geschrieben
            e.Graphics.DrawString(Titel, Drucker_Normal, Brushes.Black, Halber_Seitenrand - 30, Zeichen)
            ' Only page 1 draws the solution letters in this 14-point font. Later pages keep
            ' Courier New 12.
            Drucker_Normal.Dispose()
            Drucker_Normal = New Font("Comic Sans MS", 14)
            Zeichen = Zeichen + 30
        End If

        'Schleife, die den Inhalt aller Fragen ab der ersten Frage auf die entsprechende Druckseite ausdruckt
        Do Until Fragenzaehler > Druckfragenzaehler 'sprich alle Fragen auf dieser (Druck-)seite abgearbeitet

            Zeichen = Zeichen + 30

            'Ausdruck der korrekten Fragenummer in den Drucker
            e.Graphics.DrawString(Fragenzaehler & ".", Drucker_Fragen, Brushes.Black, Halber_Seitenrand, Zeichen)

            Fragenart = Fragenummern(Fragenzaehler, 1)

            ' falls es sich um eine Multiple-Choice-Frage handelt
            If Fragenart = "MC" Then

                Halber_Seitenrand = Halber_Seitenrand + 30

                'Formatierung der Fragentexte auf ein vorgegebenes Text-Format anpassen
                Dim Zeilenvorlage_vorher As Short

                Text_in_Druckvorlage(Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 0), 75)


                Zeilenvorlage_vorher = Zeichen 'Position vor dem Drucken der Frage merken


                Dim ii As Short
                For ii = 1 To Anz_Zeilen
                    e.Graphics.DrawString(Druck(ii), Drucker_Fragen, Brushes.Black, Halber_Seitenrand, Zeichen)
                    Zeichen = Zeichen + 15 'Ende der Zeile, Zeile runter und wieder am Anfang der nächsten Zeile drucken
                Next ii

                Halber_Seitenrand = Halber_Seitenrand + 15
                ' Question lines sit 15 apart, followed by a 20 gap before the first answer. A
                ' 3-line question therefore ends 65 below where it started.
                Zeichen = Zeilenvorlage_vorher + Anz_Zeilen * 15 + 20 'Anzahl der benötigten Zeilen ermitteln und Zeichen runterzählen --> Bild passt sich an

                If Zusatzbilder_Pfad_MC(Fragenummern(Fragenzaehler, 2)) = "kein Bild" Then GoTo Zusatzbild_ausdrucken_beendet

                e.Graphics.DrawImage(Zusatzbilder_MC(Fragenummern(Fragenzaehler, 2)), _
                                     Halber_Seitenrand + 465, Zeichen) 'Zusatzbilder die gewünscht werden eintragen
Zusatzbild_ausdrucken_beendet:

                Dim Antwort_Zeile_vorher As Short

                'ausdruck der 4 Antworten (nacheinander, um den unterschiedlichen Platz, den die Texte jeweils in Anspruch nehmen ausgleichen zu können
                For Spalte = 1 To 4
                    Druckzeile = Druckzeile + 1 'für die richtigen Informationswerte bei falscher Eingabe

                    Antwort_Zeile_vorher = Zeichen

                    'bei der Korrektur wird der richtige Lösungsbuchstabe in die Checkbox gedruckt
                    If Korrektur = True Then e.Graphics.DrawString(Loesungsmuster(Fragenummern(Fragenzaehler, 2)).Substring(Spalte - 1, 1), Drucker_Normal, _
                                                                   Brushes.Black, Halber_Seitenrand, Zeichen)
                    'ersatz für die jeweilige Checkbox
                    e.Graphics.DrawRectangle(Pens.Black, Halber_Seitenrand - 2, Zeichen - 2, 30, 30)
                    Halber_Seitenrand = Halber_Seitenrand + 40
                    Text_in_Druckvorlage(Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), Spalte), 45)

                    'Ausdrucken der 4 unterschiedlichen Antworten
                    If Anz_Zeilen = 1 Then
                        'grafisches overlap ausgleichen
                        Zeichen = Zeichen - 2
                    Else
                        Zeichen = Zeichen - 6
                    End If

                    'Antworten Ausdrucken
                    For Zeile = 1 To Anz_Zeilen
                        e.Graphics.DrawString(Druck(Zeile), Drucker_Fragen, Brushes.Black, Halber_Seitenrand, Zeichen)
                        Zeichen = Zeichen + 15 'Ende der Zeile, Zeile runter und wieder am Anfang der nächsten Zeile drucken
                    Next

                    'Wieder Ausgangsposition am Seitenrand annehmen und an der Textfläche vorbeikommen
                    Zeichen = Antwort_Zeile_vorher + 40
                    Halber_Seitenrand = Halber_Seitenrand - 40
                Next

                Zeichen = Zeichen + 10

            Else    'Die Frage ist als Lückentext angelegt


                Halber_Seitenrand = Halber_Seitenrand + 30

                If Zusatzbilder_Pfad_LT(Fragenummern(Fragenzaehler, 2)) = "kein Bild" Then GoTo Zusatzbild_ausdrucken_beendet_LT


                e.Graphics.DrawImage(Zusatzbilder_LT(Fragenummern(Fragenzaehler, 2)), Halber_Seitenrand + 480, Zeichen) 'Zusatzbilder eintragen


Zusatzbild_ausdrucken_beendet_LT:
                'im Lückentext die ausgedruckten Buchstaben ersetzen, so dass man schreiben kann
                If Korrektur = True Then
                    ' The answer sheet shows each missing word in angle brackets, while the
                    ' worksheet gets widened blank gaps instead.
                    Text_zum_Bearbeiten = Text_fuellen()
                Else
                    Text_zum_Bearbeiten = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 0)
                    Text_zum_Bearbeiten = verdoppeln(Text_zum_Bearbeiten)
                End If

                'Formatierung der Fragentexte auf ein vorgegebenes Text-Format anpassen
                If Zusatzbilder_Pfad_LT(Fragenummern(Fragenzaehler, 2)) = "kein Bild" Then
                    ' Without a picture the text wraps at 70 characters. With a picture it wraps
                    ' at 50 to stay left of the image at x + 480.
                    Text_in_Druckvorlage(Text_zum_Bearbeiten, 70)
                Else
                    Text_in_Druckvorlage(Text_zum_Bearbeiten, 50)
                End If

                'Lückentext in Papierausdruck integrieren
                For Zeile = 1 To Anz_Zeilen
                    e.Graphics.DrawString(Druck(Zeile), Drucker_Fragen, Brushes.Black, Halber_Seitenrand, Zeichen)
                    ' Lines are 30 apart, twice the multiple-choice spacing, to leave room for
                    ' writing in the gaps.
                    Zeichen = Zeichen + 30 'Ende der Zeile,Zeile runter und wieder am Anfang der nächsten Zeile drucken
                Next

                ' The gap-word list is printed only on the worksheet, not on the answer sheet and
                ' not when Luecke_schreiben is set.
                If Luecke_schreiben = False And Korrektur = False Then

                    Dim JJ As Short, Lueckenwort As String, Woerter_Zeile_1 As String, Woerter_Zeile_2 As String, Anz_Luecke As Short

                    Lueckenwort = ""
                    Woerter_Zeile_1 = ""
                    Woerter_Zeile_2 = ""
                    Anz_Luecke = 0

                    'Lückenwörter anzeigen
                    Zufallszahlen_bestimmen(6)
                    For Zeile = 1 To 6

                        Lueckenwort = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Zufallszahlen(Zeile))
                        If Lueckenwort <> "   " Then
                            Woerter_Zeile_1 = Woerter_Zeile_1 & Lueckenwort & ", " 'Lückenwörter typisieren und durch Beistreichen für den Benutzer sehbar machen
                            Anz_Luecke = Anz_Luecke + 1
                        End If

                        'Ausdruck auf 2 Zeilen verteilen wenn zu viele Wörter dabei sind
                        If Anz_Luecke > 2 Then
                            'verteilen der weiteren Lückenwörter auf 2 Zeilen
                            For JJ = Zeile + 1 To 6
                                Lueckenwort = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), Zufallszahlen(JJ))
                                If Lueckenwort <> "   " Then Woerter_Zeile_2 = Woerter_Zeile_2 & Lueckenwort & ", "
                            Next JJ
                            Exit For

                        End If

                    Next Zeile

                    ' At least one of the six slots must hold a word. An empty list has length 0,
                    ' and cutting off 2 characters throws.
                    Woerter_Zeile_1 = Woerter_Zeile_1.Substring(0, (Len(Woerter_Zeile_1) - 2)) 'letzte 2 Zeichen weglassen, da 2 Trennzeichen dabei sind

                    If Woerter_Zeile_2 <> "" Then
                        Woerter_Zeile_2 = Woerter_Zeile_2.Substring(0, (Len(Woerter_Zeile_2) - 2)) 'letzte 2 Zeichen weglassen, da 2 Trennzeichen dabei sind
                    End If

                    e.Graphics.DrawString("Lückenwörter:", Drucker_Hilfsbuchstaben, Brushes.Blue, Halber_Seitenrand, Zeichen)
                    Zeichen = Zeichen + 20
                    e.Graphics.DrawString(Woerter_Zeile_1, Drucker_Hilfsbuchstaben, Brushes.Black, Halber_Seitenrand, Zeichen)

                    If Woerter_Zeile_2 <> "" Then
                        Zeichen = Zeichen + 15
                        e.Graphics.DrawString(Woerter_Zeile_2, Drucker_Hilfsbuchstaben, Brushes.Black, Halber_Seitenrand, Zeichen)
                    End If

                End If

                Zeichen = Zeichen + 30
            End If


            Druckzeile = Druckzeile + 1
            Fragenzaehler = Fragenzaehler + 1
            Halber_Seitenrand = Blattrand_links
            ' The height is measured only after the counter has moved on, so it sizes the next
            ' question. Measuring also overwrites Druck, so it has to run after the current
            ' question is drawn.
            Laenge_des_Fragenblocks = Laenge_naechste_Frage()

            ' A page ends when the estimated block of the next question would cross the bottom
            ' margin, or when the last question is done.
            If Zeichen + Laenge_des_Fragenblocks > e.MarginBounds.Bottom Or Fragenzaehler > Fragenende Then Exit Do
        Loop

        ' Pages continue as long as questions up to Druckfragenzaehler remain.
        If Fragenzaehler <= Druckfragenzaehler Then
            'As long as there's something more to print, keep printing pages
            e.HasMorePages = True
        Else
            'No more pages to print
            e.HasMorePages = False
            Druckzeile = 1
        End If

        Dim Anmerkung_Seitenzahl As String
        Anmerkung_Seitenzahl = "Seite " & Druckseite
        If Korrektur = True Then Anmerkung_Seitenzahl = "Lösungen, " & Anmerkung_Seitenzahl
        e.Graphics.DrawString(Anmerkung_Seitenzahl, Drucker_Hilfsbuchstaben, Brushes.Black, Halber_Seitenrand + 300, e.MarginBounds.Bottom + 30)
        Drucker_Normal.Dispose()
        Drucker_Fragen.Dispose()
        Drucker_Hilfsbuchstaben.Dispose()

        Druckseite = Druckseite + 1 'nachdem erste Seite gedruckt wurde
    End Sub

    ''' <summary>
    ''' This estimates the height of the question at Fragenzaehler in the same units as Zeichen, and
    ''' returns 0 once past the last question. It also overwrites Druck, Anz_Zeilen and Lueckenzahl.
    ''' </summary>
    Function Laenge_naechste_Frage() As Short
        Dim Text As String

        Laenge_naechste_Frage = 0

        If Fragenzaehler > Fragenende Then Exit Function

        If Fragenummern(Fragenzaehler, 1) = "MC" Then
            Text = Frage_Antwort_MC(Fragenummern(Fragenzaehler, 2), 0)
            'Formatierung der Fragentexte auf ein vorgegebenes Text-Format anpassen
            Text_in_Druckvorlage(Text, 75)
            ' The 200 covers the four 40-high answer rows plus the spacing around them. A 2-line
            ' question counts 230.
            Laenge_naechste_Frage = Laenge_naechste_Frage + Anz_Zeilen * 15 + 200

        Else

            If Korrektur = True Then
                'Lückentext mit Lösungsmuster ergänzen
                Text = Text_fuellen()
            Else
                Text = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 0)
                Text = verdoppeln(Text)
            End If

            If Zusatzbilder_Pfad_LT(Fragenummern(Fragenzaehler, 2)) = "kein Bild" Then
                Text_in_Druckvorlage(Text, 70)
            Else
                Text_in_Druckvorlage(Text, 50)
            End If
            ' One extra line is counted on top of the wrapped lines, plus 45 for the gap-word
            ' list. For example, 3 lines with the list give (3 + 1) * 30 + 45 = 165.
            Laenge_naechste_Frage = Laenge_naechste_Frage + (Anz_Zeilen + 1) * 30

            If Luecke_schreiben = False And Korrektur = False Then
                Laenge_naechste_Frage = Laenge_naechste_Frage + 45
            End If

        End If

    End Function

    Function verdoppeln(ByVal Text As String)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Die Lücken werden verdoppelt und so der Platz bereitgestellt, den der Benutzer brauchen wird, um eigene Wörter einzutragen
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim Lueckenposition_Beginn As Short, Lueckenposition_anfang As Short, Lueckenlaenge As Short
        Dim Restlaenge_nach_Luecke As Short, Ausschnittende As Short
        Dim ersatz As String, Laenge_Ersatzstring As Short
        Dim Zeichen As Char
        Dim IR As Short, Zeichenanzahl As Short, Ersatzzeichen As Short

        Lueckenposition_Beginn = 0
        Lueckenposition_anfang = 0
        Ausschnittende = 0
        Lueckenlaenge = 0
        Restlaenge_nach_Luecke = 0

        Lueckenzahl = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 7)

        ' Lueckenzahl comes from column 7 of the question. The text must contain at least that
        ' many runs of underscores.
        For IR = 1 To Lueckenzahl
            'Weitere Indexpositionen der Lücken bestimmen
            'Verdoppeln der Lücken
            'Teilstücke vor und nach der Lücke übernehmen
            'z.B.: die lü_cke

            Lueckenposition_Beginn = Text.IndexOf("_") 'ermitteln des Lückenbeginns
            Ausschnittende = Len(Text) 'Ermittlung der Gesamtlängeder Frage

            ' A gap at the very end of the text runs up to Ausschnittende.
            Lueckenposition_anfang = Ausschnittende
            Lueckenlaenge = Ausschnittende - Lueckenposition_Beginn
            For Zeichenanzahl = Lueckenposition_Beginn To Ausschnittende - 1
                'Lückenende suchen weil unabhängig von Lückenlängebei falsch selbstdefinierten Texten (in Texteditor!)
                Zeichen = Text.Substring(Zeichenanzahl, 1)
                If Zeichen <> "_" Then
                    Lueckenposition_anfang = Zeichenanzahl
                    Lueckenlaenge = Zeichenanzahl - Lueckenposition_Beginn
                    Exit For
                End If
            Next
            ersatz = ""
            'Art von int() weil es sich nicht rechnet mit int()*1.5 --> umwandlung in short()
            Laenge_Ersatzstring = CShort(Int(1.5 * Lueckenlaenge + 0.5))
            'den für den Benutzer zur Eingabe vorgesehenen Platz reservieren
            For Ersatzzeichen = 1 To Laenge_Ersatzstring
                ersatz = ersatz & "#"
            Next

            Restlaenge_nach_Luecke = Ausschnittende - Lueckenlaenge - Lueckenposition_Beginn
            ' The gap is refilled with "#" instead of "_" so that the next IndexOf("_") finds the
            ' following gap and not the one just widened. All "#" turn back into "_" at the end,
            ' so a "#" already in the question text would also become an underscore.
            Text = Text.Substring(0, Lueckenposition_Beginn) & ersatz & Text.Substring(Lueckenposition_anfang, Restlaenge_nach_Luecke)

        Next
        Text = Text.Replace("#", "_")
        'letzlich werden alle Textueberschneidungen damit vermieden

        verdoppeln = Text
    End Function

    ''' <summary>
    ''' This works on the unwidened question text, not on the result of verdoppeln, and it also sets
    ''' Lueckenzahl. Gap word IR fills the IR-th gap counted from the left.
    ''' </summary>
    Function Text_fuellen()
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Bei der Funktion werden die einzelnen Lückenwörter ermittelt und werden in spitzen Klammern in der Lücke dargestellt.
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim Lueckenanfangs_index As Short = 0
        Dim Lueckenlaenge As Short, Ausschnittende As Short 'benötigte variablen zum Substring
        Dim Lueckenwort As String
        Dim Text_Lueckenfuellen As String
        Dim zeichen As Char 'ermöglicht die Unterscheidung zwischen Buchstaben und Lückenstrichen
        Dim IR As Short, Zeichenanzahl As Short

        Ausschnittende = 0
        Lueckenlaenge = 0

        Lueckenzahl = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 7)
        'Text wo gelöscht werden soll
        Text_Lueckenfuellen = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), 0)

        For IR = 1 To Lueckenzahl

            'Lückentexte ergänzen
            Lueckenwort = Frage_Antwort_LT(Fragenummern(Fragenzaehler, 2), IR)
            Lueckenanfangs_index = Text_Lueckenfuellen.IndexOf("_") 'ermitteln des ersten Indexzeichens an der Stelle , wo die Lücke beginnt

            'Da die Lücke bei der ersten Frage groß beginnt weil, wird Lückenanfangsindex um 1 zurückgesetzt
            If Anfangsbuchstabe(Fragenummern(Fragenzaehler, 2), IR) = "1" Then Lueckenanfangs_index = Lueckenanfangs_index - 1

            Ausschnittende = Len(Text_Lueckenfuellen) 'Gesamtlänge des Textausschnittes, der zu bearbeiten ist ermitteln

            'zur Ermittlung der Längung der Lücke
            ' A gap at the very end of the text runs up to Ausschnittende.
            Lueckenlaenge = Ausschnittende - Lueckenanfangs_index
            For Zeichenanzahl = (Lueckenanfangs_index + 1) To Ausschnittende - 1
                'Lückenende suchen weil unabhängig von Lückenlänge bei falsch selbstdefinierten Texten (in Texteditor!)
                zeichen = Text_Lueckenfuellen.Substring(Zeichenanzahl, 1)

                If zeichen <> "_" Then 'solange Text
                    Lueckenlaenge = Zeichenanzahl - Lueckenanfangs_index
                    Exit For
                End If

            Next

            'die Lücke auffüllen, indem die Unterstriche herausgelöscht werden (Remove) und das fehlende Wort eingesetzt wird (Insert)
            Text_Lueckenfuellen = Text_Lueckenfuellen.Remove(Lueckenanfangs_index, Lueckenlaenge)
            ' Gap words must not contain "_", otherwise the next IndexOf would land inside the
            ' word just inserted.
            Text_Lueckenfuellen = Text_Lueckenfuellen.Insert(Lueckenanfangs_index, "<" & Lueckenwort & ">")
        Next

        'den ausgebesserten Text zurückgeben
        Text_fuellen = Text_Lueckenfuellen
    End Function

    ''' <summary>
    ''' Every occurrence of Zeichen is removed. Zeichen must be exactly one character, because each
    ''' position is compared with it character by character. Empty text comes back unchanged.
    ''' </summary>
    Public Function Zeichen_entfernen(ByVal Textzeile As String, ByVal Zeichen As String)

        Dim Textende As Short, Zeilenende As Short, restwort As String = Textzeile
        Dim Index As Short
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Aus Textzeile wird Zeichen entfernt und die jeweils neue Zeile Zeilenweise zurückgegeben
        'Die Index, Zeilenende, Vorderrest und Restwort müssen so deffiniert werden,
        'daß auch mit Sonderzeichen wie '+' etc.
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------

        Do While restwort.Contains(Zeichen)
            Zeilenende = Len(Textzeile) - 1
            For Index = 0 To Zeilenende

                'wenn Textzeile das Zeichen hat
                If restwort(Index) = Zeichen Then

                    If Index = 0 Then
                        'nur Reststring
                        restwort = restwort.Substring(1, Len(restwort) - 1)

                    ElseIf Index = Len(restwort) - 1 Then
                        'nur Vorderstring
                        restwort = restwort.Substring(0, Len(restwort) - 1)
                    Else
                        'Vorder- und Reststring
                        restwort = restwort.Substring(0, Index) & restwort.Substring(Index + 1, Len(restwort) - Index - 1)
                    End If


                End If

                Textende = Len(restwort) - 1
                ' The For bound still uses the original length, so this exit stops at the last
                ' character of the shortened text.
                If Index >= Textende Then
                    Exit For
                End If

            Next

        Loop

        Zeichen_entfernen = restwort
    End Function

    ''' <summary>
    ''' Druck and Anz_Zeilen are overwritten on every call, which discards the lines of the previous
    ''' call.
    ''' </summary>
    Sub Text_in_Druckvorlage(ByVal Text_zum_Bearbeiten As String, ByVal Laenge As Short)
        '
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
        '
        'Text wird umbrechend angepasst und auf die Zeilen des Arrays "Druck" verteilt, so dass keine Zeile länger als "Laenge" Zeichen ist
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim Zwischenstring As String, X As String, Textlänge As Integer
        Dim Index As Short, Leerzeichenposition As Short, Leerzeichenposition_ausgleichen As Short
        Dim Suchposition As Short, VV As Short

        'um alte Reste der vorigen Druckausgaben zu löschen, Array löschen
        For VV = 1 To 20
            Druck(VV) = ""
        Next VV

        'Löschen der Druckzeilenzahl, da jeder Text neue Bearbeitung zur Druckvorbereitung erfordert
        Anz_Zeilen = 0

        'für den Zeilendruck und die Positionierung am Blatt wird beim ersten Zeichen des Druckes begonnen
        'das wird in "Druck" gespeichert, das Restarray bleibt frei
        Index = 1

        'unerwünschte Zeilenumbrüche löschen
        X = Text_zum_Bearbeiten.Replace(ChrW(10), ChrW(13))
        X = X.Replace(ChrW(13) & ChrW(13), ChrW(13))
        Textlänge = X.Length

        ' This runs once: Index starts at 1, so Anz_Zeilen is at least 1 after the first pass.
        Do While Anz_Zeilen = 0

            'solange bis alle TeilStücke der richtig wiedergegebenen Fragenlänge genommen wurden
            Do While Textlänge > Laenge
                Leerzeichenposition_ausgleichen = 0

                'In einer zuerst richtigen Länge muss ein " " gefunden werden, damit der Text nicht mitten in einem Wort auf die nächste Zeile gesetzt wird
                For Suchposition = (Laenge) To (0) Step -1
                    'falls ein Leerzeichen gefunden wird, wird die Suche abgebrochen, um das letzte Leerzeichen zu bekommen
                    If X.Substring(Suchposition, 1) = " " Then

                        Leerzeichenposition_ausgleichen = Suchposition
                        Exit For

                    End If

                Next

                'bestimmt die Stelle am Index, wo eine Leerzeichen auftritt
                If Leerzeichenposition_ausgleichen = 0 Then
                    'falls ein Wort mehr als "Laenge" an Zeichen hat
                    Zwischenstring = X.Substring(Laenge)
                    X = X.Substring(0, Laenge)
                Else 'sonst
                    Zwischenstring = X.Substring(Leerzeichenposition_ausgleichen)
                    X = X.Substring(0, Leerzeichenposition_ausgleichen)
                End If


                'Text übergeben in Abhängigkeit des vorher durchgeführten Zeilenumbruches
                Leerzeichenposition = X.IndexOf(ChrW(13))

                'wenn ein "\r" in der Zeile auftaucht, dann nur die davorliegenden Zeichen übergeben, den Rest vor den übrigen Text hängen

                If Leerzeichenposition = -1 Then
                    'falls es kein "\r" in der Zeile gab
                    Druck(Index) = X
                    X = Zwischenstring
                Else
                    Druck(Index) = X.Substring(0, Leerzeichenposition) 'Text ohne "\r" in Druck übergeben
                    X = X.Substring(Leerzeichenposition + 1) & Zwischenstring 'Text ohne "\r" weiterverarbeiten --> geht auf der nächsten Zeile weiter
                End If

                'Restlänge für die Schleifenbedingung merken
                Textlänge = X.Length
                'Weiterführen des Druckstringindexes
                Index = Index + 1
            Loop

            ' Text that was already no longer than Laenge is split only here, at each remaining
            ' CR.
            While True
                'es sind noch nicht alle "\r" verarbeitet worden, daher immer wieder neu überprüfen
                Leerzeichenposition = X.IndexOf(ChrW(13))
                If X.IndexOf(ChrW(13)) > -1 Then 'für den Text, der sowiso sofort unter der länge ist
                    ' es wird immer nur der davorliegende String an die Druckvorlage übergeben, der Rest nur weiterverarbeitet
                    Druck(Index) = X.Substring(0, Leerzeichenposition)
                    X = X.Substring(Leerzeichenposition + 1)
                    Textlänge = X.Length
                    'Weiterführung des DruckIndexes
                    Index = Index + 1
                Else
                    Exit While
                End If
            End While
            'letzten Ausdruck noch dazugeben
            Druck(Index) = X
            Anz_Zeilen = Index

        Loop

    End Sub

    ''' <summary>
    ''' A task counts as right only when every task was solved. The counts 1 to 3 are added into
    ''' geloest_save and then cleared.
    ''' </summary>
    Sub Brettspiel_starten()

        Dim Zaehler As Short
        Aufgabe_richtig = False

        'nur wenn alle geloest wird auch richtig belohnt
        If geloest_Brettspiel = Anzahl_Aufgaben Then Aufgabe_richtig = True

        For Zaehler = 1 To 3
            geloest_save(Zaehler) += geloest(Zaehler)
            'löschen alle betroffenen Fragen-richtig-werte
            geloest(Zaehler) = 0
        Next Zaehler

        ' This is set before either board routine is called.
        Spielbrett.Aufgabe_richtig = Aufgabe_richtig
        ' After an event with Aufgabe "4", the board moves forward or back instead of recording
        ' the answered questions.
        If Spielbrett.Ereignis_gewesen = True And Spielbrett.Aufgabe = "4" Then
            Spielbrett.vor_oder_zurueck()
        Else
            Spielbrett.Fragen_beantwortet()

        End If
        ' This is cleared so the next worksheet starts counting from zero.
        geloest_Brettspiel = 0
        Me.Hide()
        Spielbrett.Show()
    End Sub

    ''' <summary>
    ''' Colours are reset first so that only the clicked gap stays highlighted. Input is then
    ''' disabled before the solution is checked.
    ''' </summary>
    Private Sub lb_Lueckenwort_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_1.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_1.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Private Sub lb_Lueckenwort_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_2.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_2.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Private Sub lb_Lueckenwort_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_3.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_3.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Private Sub lb_Lueckenwort_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_4.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_4.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Private Sub lb_Lueckenwort_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_5.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_5.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Private Sub lb_Lueckenwort_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Lueckenwort_6.Click
        Sprechen_abbrechen()
        Lueckenfarben_rueckstellen()
        lb_Lueckenwort_6.BackColor = Color.PaleTurquoise
        Eingabefelder_deaktivieren_LT()
        Loesung_pruefen_LT()
    End Sub

    Sub Lueckenfarben_rueckstellen()
        ' Both branches load the matching cover picture from Pfad\Bilder, so Pfad must point to
        ' the folder that holds it.
        If Hintergrundfarbe_hell = True Then
            lb_Lueckenwort_1.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_2.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_3.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_4.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_5.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_6.BackColor = Color.WhiteSmoke
            pb_Deckfeld.Image = Bild_laden(Pfad & "\Bilder\Tabelle_hell.jpg")
        Else
            lb_Lueckenwort_1.BackColor = Color.Transparent
            lb_Lueckenwort_2.BackColor = Color.Transparent
            lb_Lueckenwort_3.BackColor = Color.Transparent
            lb_Lueckenwort_4.BackColor = Color.Transparent
            lb_Lueckenwort_5.BackColor = Color.Transparent
            lb_Lueckenwort_6.BackColor = Color.Transparent
            pb_Deckfeld.Image = Bild_laden(Pfad & "\Bilder\Tabelle_dunkel.jpg")
        End If
    End Sub

    Sub Lueckenwort_loeschen()
        ' Only values 1 to 6 clear a label. Any other aktive_Luecke leaves all six unchanged.
        Select Case aktive_Luecke
            Case 1
                lb_Lueckenwort_1.Text = ""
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
    End Sub

End Class
