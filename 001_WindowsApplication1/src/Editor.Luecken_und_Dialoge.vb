Option Strict On
Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    Private Sub bn_Luecke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Luecke.Click
        Dim Restl As Short
        Dim Textlaenge As Short
        Dim Fragetext As String
        Dim Lueckenwort As String
        Dim Position As Short
        ' The underscore string is as long as the whole text, so Substring(0, Textlaenge) fits any
        ' selection, since a selection can never be longer than the text it lies in.
        Dim Unterstriche As String = New String("_"c, rt_Text.TextLength)
        Fragetext = rt_Text.Text
        ' Restl stays equal to the current text length for every later gap too, because each
        ' marked word is replaced by exactly as many underscores as it had characters.
        Restl = CShort(Len(Fragetext))
        Lueckenwort = rt_Text.SelectedText
        ' With an empty text or no selection nothing is recorded and Lueckenzaehler stays
        ' unchanged.
        If rt_Text.Text = "" Or Lueckenwort = "" Then
            Exit Sub
        End If
        ' Only before the first gap is the text checked and then locked read-only, so the start
        ' positions stored in Lueckenstellen cannot be shifted by later typing.
        If Lueckenzaehler = 0 Then
            Dim Meldung_1 As String = ""
            ' rt_Text_pruefen returns an empty string when the text is acceptable; otherwise it
            ' returns the start of a German sentence ending in "darf " or "dürfen ", which the
            ' label completes.
            Meldung_1 = CStr(rt_Text_pruefen)
            If Not Meldung_1 = "" Then
                lb_Aufforderung.Text = Meldung_1 & "nicht im Fragentext vorkommen. Bitte ungültige(s) Zeichen enfernen!"
                Exit Sub
            End If
            rt_Text.ReadOnly = True
        End If
        ' The counter is raised before storing, so gaps occupy rows 1 to 4 of Lueckenstellen;
        ' column 1 holds the selection start and column 2 its length.
        Lueckenzaehler = CShort(Lueckenzaehler + 1)
        Lueckenstellen(Lueckenzaehler, 1) = CShort(rt_Text.SelectionStart)
        Lueckenstellen(Lueckenzaehler, 2) = CShort(rt_Text.SelectedText.Length)
        Select Case Lueckenzaehler
            Case 1
                tb_Lueckenwort_1.Text = Lueckenwort
                Position = Lueckenstellen(1, 1)
                Textlaenge = Lueckenstellen(1, 2)
                ' The text is rebuilt as prefix, underscores and tail; the tail length Restl -
                ' Position - Textlaenge is whatever follows the gap. Example: "Der Hund bellt" (14
                ' chars), selecting "Hund" at 4 with length 4 gives "Der " + "____" + " bellt".
                Fragetext = Fragetext.Substring(0, Position) + Unterstriche.Substring(0, Textlaenge) + Fragetext.Substring(CShort(Position + Textlaenge), CShort(Restl - Position - Textlaenge))
                cb_Luecke_1.Enabled = True
                bn_abschliessen.Visible = True
                tb_Lueckenwort_1.ReadOnly = True
            Case 2
                Position = Lueckenstellen(2, 1)
                ' A later gap must begin at least one character after the end of the previous gap.
                ' With the first gap at 4 and length 4, the second must start at 9 or later:
                ' "bellt" at 9 is accepted, while a selection starting at the space at 8 is
                ' rejected.
                If Position < Lueckenstellen(1, 1) + Lueckenstellen(1, 2) + 1 Then
                    ' Lowering the counter again makes the next click reuse the same row of
                    ' Lueckenstellen, overwriting the rejected start and length.
                    Lueckenzaehler = CShort(Lueckenzaehler - 1)
                    lb_Aufforderung.Text = "Die 2. Lücke muss nach der ersten kommen! Bitte erneut die 2. Lücke markieren."
                    Exit Sub
                Else
                    tb_Lueckenwort_2.Text = Lueckenwort
                    Textlaenge = Lueckenstellen(2, 2)
                    Fragetext = Fragetext.Substring(0, Position) + Unterstriche.Substring(0, Textlaenge) + Fragetext.Substring(CShort(Position + Textlaenge), CShort(Restl - Position - Textlaenge))
                    cb_Luecke_2.Enabled = True
                    tb_Lueckenwort_2.ReadOnly = True
                End If
            Case 3
                Position = Lueckenstellen(3, 1)
                If Position < Lueckenstellen(2, 1) + Lueckenstellen(2, 2) + 1 Then
                    Lueckenzaehler = CShort(Lueckenzaehler - 1)
                    lb_Aufforderung.Text = "Die 3. Lücke muss nach der zweiten kommen! Bitte erneut die 3. Lücke markieren."
                    Exit Sub
                Else
                    tb_Lueckenwort_3.Text = Lueckenwort
                    Textlaenge = Lueckenstellen(3, 2)
                    Fragetext = Fragetext.Substring(0, Position) + Unterstriche.Substring(0, Textlaenge) + Fragetext.Substring(CShort(Position + Textlaenge), CShort(Restl - Position - Textlaenge))
                    cb_Luecke_3.Enabled = True
                    tb_Lueckenwort_3.ReadOnly = True
                End If
            Case 4
                Position = Lueckenstellen(4, 1)
                If Position < Lueckenstellen(3, 1) + Lueckenstellen(3, 2) + 1 Then
                    Lueckenzaehler = CShort(Lueckenzaehler - 1)
                    lb_Aufforderung.Text = "Die 4. Lücke muss nach der dritten kommen! Bitte erneut die 4. Lücke markieren."
                    Exit Sub
                Else
                    tb_Lueckenwort_4.Text = Lueckenwort
                    Textlaenge = Lueckenstellen(4, 2)
                    Fragetext = Fragetext.Substring(0, Position) + Unterstriche.Substring(0, Textlaenge) + Fragetext.Substring(CShort(Position + Textlaenge), CShort(Restl - Position - Textlaenge))
                    cb_Luecke_4.Enabled = True
                    tb_Lueckenwort_4.ReadOnly = True
                End If
        End Select
        ' Every accepted gap writes the underscored text back into the read-only box, so the next
        ' selection is made on the text with all earlier gaps already hidden.
        rt_Text.Text = Fragetext
        ' Four gaps is the limit, matching the four word boxes and four checkboxes; after the
        ' fourth, the gap button is hidden.
        If Lueckenzaehler = 4 Then
            bn_Luecke.Visible = False
            lb_Aufforderung.Text = "Bitte auf 'Bearbeitung beenden' klicken."

        Else
            lb_Aufforderung.Text = "Bitte einen beliebigen Textteil für das " & (Lueckenzaehler + 1) & " Lückenwort markieren. Anschließend auf 'OK' klicken. Alternativ auf 'Bearbeitung beenden' klicken."
        End If
    End Sub
    ''' <summary>
    ''' Reports characters that may not appear in the gap text: "_" is the gap marker searched for
    ''' here and in Luecke_in_Text, and the sequences "xxx" and "yyy" are rejected too. The result
    ''' is a String returned as Object. Example: a text containing "_" and "yyy" gives "Das Zeichen
    ''' '_' " + " und die Zeichenfolge 'yyy' " + "dürfen ".
    ''' </summary>
    Public Function rt_Text_pruefen() As Object
        Dim Anzahl_Fehler As Short = 0
        Dim Meldung As String = ""
        Dim Teil_1 As String = ""
        Dim Teil_2 As String = ""
        Dim Teil_3 As String = ""
        If rt_Text.Text.Contains("_") Then
            Anzahl_Fehler = CShort(Anzahl_Fehler + 1)
            Teil_1 = "Das Zeichen '_' "
        End If
        If rt_Text.Text.Contains("xxx") Then
            Anzahl_Fehler = CShort(Anzahl_Fehler + 1)
            ' The joining words depend on which earlier parts were found, so the fragments read as
            ' one German sentence.
            If Teil_1 = "" Then
                Teil_2 = "Die Zeichenfolge 'xxx' "
            Else
                Teil_2 = ", sowie die Zeichenfolge 'xxx' "
            End If
        End If
        If rt_Text.Text.Contains("yyy") Then
            Anzahl_Fehler = CShort(Anzahl_Fehler + 1)
            If Teil_1 = "" And Teil_2 = "" Then
                Teil_3 = "Die Zeichenfolge 'yyy' "
            Else
                Teil_3 = " und die Zeichenfolge 'yyy' "
            End If
        End If
        ' The verb is singular for one finding and plural for two or three; with no findings the
        ' empty string is returned.
        If Not Anzahl_Fehler = 0 Then
            If Anzahl_Fehler > 1 Then
                Meldung = Teil_1 + Teil_2 + Teil_3 + "dürfen "
            Else
                Meldung = Teil_1 + Teil_2 + Teil_3 + "darf "
            End If
        End If
        Return Meldung
    End Function
    ''' <summary>
    ''' Performs the same check for a multiple-choice question, joining the question and all four
    ''' answers into one string; only "xxx" and "yyy" are rejected here, while an underscore is
    ''' allowed.
    ''' </summary>
    Public Function MC_Text_pruefen() As Object
        Dim Anzahl_Fehler As Short = 0
        Dim Text As String
        Dim Meldung As String = ""
        Dim Teil_2 As String = ""
        Dim Teil_3 As String = ""
        Text = tb_Frage_MC.Text & tb_MC_Antwort_1.Text & tb_MC_Antwort_2.Text & tb_MC_Antwort_3.Text & tb_MC_Antwort_4.Text
        If Text.Contains("xxx") Then
            Anzahl_Fehler = CShort(Anzahl_Fehler + 1)
            Teil_2 = "Die Zeichenfolge 'xxx' "
        End If
        If Text.Contains("yyy") Then
            Anzahl_Fehler = CShort(Anzahl_Fehler + 1)
            If Teil_2 = "" Then
                Teil_3 = "Die Zeichenfolge 'yyy' "
            Else
                Teil_3 = " und die Zeichenfolge 'yyy' "
            End If
        End If
        If Not Anzahl_Fehler = 0 Then
            If Anzahl_Fehler > 1 Then
                Meldung = Teil_2 + Teil_3 + "dürfen "
            Else
                Meldung = Teil_2 + Teil_3 + "darf "
            End If
        End If
        Return Meldung
    End Function
    ''' <summary>
    ''' Replaces the first run of underscores in rt_Text with Lueckenword, counting the run's length
    ''' from the text itself. The text must contain at least one underscore for IndexOf to yield a
    ''' usable position.
    ''' </summary>
    Public Sub Luecke_in_Text(ByVal Lueckenwort As String, ByVal Zaehler As Short)
        Dim Restl As Short
        Dim Position As Short
        Dim Textlaenge As Short
        Dim Restlaenge As Short
        Dim Zeichen As Char = Chr(0)
        Restl = 0
        Restlaenge = 0
        Position = CShort(rt_Text.Text.IndexOf("_"))
        ' When the flag for this question (row taken from column 2 of Fragenummern) and this gap
        ' is "1", the character just before the first underscore is also replaced.
        If Anfangsbuchstabe(CShort(Fragenummern(Fragenzaehler, 2)), Zaehler) = "1" Then
            Position = CShort(Position - 1)
        End If

        Restl = CShort(Len(rt_Text.Text))
        ' A gap at the very end of the text runs up to Restl.
        Restlaenge = CShort(Restl - Position)
        ' The scan starts at Position + 1 and stops at the first non-underscore. Example: "Der
        ' H___ bellt" with the flag set gives Position 4; indices 5 to 7 are underscores, index 8
        ' is a space, so Restlaenge = 4 and "H___" is replaced.
        For Textlaenge = CShort(Position + 1) To CShort(Restl - 1)
            Zeichen = CChar(rt_Text.Text.Substring(Textlaenge, 1))
            If Not Zeichen = "_" Then
                Restlaenge = CShort(Textlaenge - Position)
                Exit For
            End If
        Next
        ' The removed length and the inserted word can differ, so the text length changes here,
        ' unlike in bn_Luecke_Click.
        rt_Text.Text = rt_Text.Text.Remove(Position, Restlaenge)
        rt_Text.Text = rt_Text.Text.Insert(Position, Lueckenwort)
    End Sub
    ''' <summary>
    ''' Copies the multiple-choice data of questions 1 to 50 (sub-rows 0 to 5), plus the solution
    ''' pattern, rating and extra-image path and image, into the Sicherung_ arrays; question row 0
    ''' is not copied.
    ''' </summary>
    Public Sub Sichern_MC()
        Dim Fragenummer As Short
        Dim Fragenunterzeile As Short
        For Fragenummer = 1 To 50
            For Fragenunterzeile = 0 To 5
                Sicherung_Frage_Antwort_MC(Fragenummer, Fragenunterzeile) = Frage_Antwort_MC(Fragenummer, Fragenunterzeile)
            Next
            Sicherung_Loesungsmuster(Fragenummer) = Loesungsmuster(Fragenummer)
            Sicherung_Bewertung(Fragenummer) = Bewertung_MC(Fragenummer)
            Sicherung_Zusatzbilder_Pfad_MC(Fragenummer) = Zusatzbilder_Pfad_MC(Fragenummer)
            Sicherung_Zusatzbilder_MC(Fragenummer) = Zusatzbilder_MC(Fragenummer)
        Next
    End Sub
    ''' <summary>
    ''' Copies the gap-text data of questions 1 to 50 (sub-rows 0 to 7) into the Sicherung_ arrays,
    ''' along with the four per-gap flags read by Luecke_in_Text and the rating and image entries.
    ''' </summary>
    Public Sub Sichern_LT()
        Dim Fragenummer As Short
        Dim Fragenunterzeile As Short
        Dim Buchstabe As Short
        For Fragenummer = 1 To 50
            For Fragenunterzeile = 0 To 7
                Sicherung_Frage_Antwort_LT(Fragenummer, Fragenunterzeile) = Frage_Antwort_LT(Fragenummer, Fragenunterzeile)
            Next
            For Buchstabe = 1 To 4
                Sicherung_Anfangsbuchstabe(Fragenummer, Buchstabe) = Anfangsbuchstabe(Fragenummer, Buchstabe)
            Next
            Sicherung_Bewertung_LT(Fragenummer) = Bewertung_LT(Fragenummer)
            Sicherung_Zusatzbilder_Pfad_LT(Fragenummer) = Zusatzbilder_Pfad_LT(Fragenummer)
            Sicherung_Zusatzbilder_LT(Fragenummer) = Zusatzbilder_LT(Fragenummer)
        Next
    End Sub
    ''' <summary>
    ''' Saves the question count, the current position and both Fragenummern columns: column 1 holds
    ''' the kind ("MC" or otherwise) and column 2 the row index used for Anfangsbuchstabe.
    ''' </summary>
    Public Sub Sichern_Fragenummern()
        Dim Fragenummer As Short
        Sicherung_Anzahl_Aufgaben = Anzahl_Aufgaben
        Sicherung_Fragenzaehler = Fragenzaehler
        For Fragenummer = 1 To 50
            Sicherung_Fragenummern(Fragenummer, 1) = Fragenummern(Fragenummer, 1)
            Sicherung_Fragenummern(Fragenummer, 2) = Fragenummern(Fragenummer, 2)
        Next
    End Sub
    ''' <summary>
    ''' Closes the confirmation panel, restores the buttons recorded by Knoepfe_weg and sets the
    ''' help context LW back to 83.
    ''' </summary>
    Private Sub bn_kopiert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_kopiert.Click
        Knoepfe_an()
        gb_Kopiert.Visible = False
        Menue_aktivieren()
        LW = 83
        ' A successful save is recognised by the status label text; only then does a pending close
        ' continue, with the flag cleared first.
        If lb_Meldung.Text = "Datei gespeichert" Then
            If Editor_beenden Then
                Editor_beenden = False
                Editor_wird_beendet()
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a failed save (Datei_gesichert False) both panels stay hidden; otherwise gb_Kopiert
    ''' appears, and its button continues in bn_kopiert_Click.
    ''' </summary>
    Private Sub bn_Speichern_ja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Speichern_ja.Click
        gb_speichern.Visible = False
        FragenkatalogSpeichern()
        If Datei_gesichert = False Then
            Exit Sub
        End If
        gb_Kopiert.Visible = True
    End Sub

    ''' <summary>
    ''' If closing is pending, the editor closes without saving. Otherwise the numbering,
    ''' multiple-choice and gap-text data are copied into the Sicherung_ arrays before Entfernen
    ''' runs, so those arrays hold the state from before it.
    ''' </summary>
    Private Sub bn_Speichern_Nein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Speichern_Nein.Click
        gb_speichern.Visible = False
        If Editor_beenden = True Then
            Editor_wird_beendet()
            Exit Sub
        End If
        Sichern_Fragenummern()
        Sichern_MC()
        Sichern_LT()
        Entfernen()
    End Sub

    ''' <summary>
    ''' Clearing Editor_beenden stops a later save confirmation from closing the editor.
    ''' </summary>
    Private Sub bn_Speichern_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Speichern_abbrechen.Click
        gb_speichern.Visible = False
        Editor_beenden = False
    End Sub
    ''' <summary>
    ''' Every button visible when this runs is hidden and has its flag set; all six flags are reset
    ''' first, so Knoepfe_an restores only these. A second call before Knoepfe_an finds all six
    ''' hidden and clears the record.
    ''' </summary>
    Public Sub Knoepfe_weg()
        bn_abschliessen_aktiv = False
        bn_Einfuegen_aktiv = False
        bn_vorwaerts_aktiv = False
        bn_zurueck_aktiv = False
        bn_LT_Text_aktiv = False
        bn_MC_Text_aktiv = False
        If bn_abschliessen.Visible Then
            bn_abschliessen_aktiv = True
            bn_abschliessen.Visible = False
        End If
        If bn_Einfuegen.Visible Then
            bn_Einfuegen_aktiv = True
            bn_Einfuegen.Visible = False
        End If
        If bn_LT_Text.Visible Then
            bn_LT_Text_aktiv = True
            bn_LT_Text.Visible = False
        End If
        If bn_MC_Text.Visible Then
            bn_MC_Text_aktiv = True
            bn_MC_Text.Visible = False
        End If
        If bn_vorwaerts.Visible Then
            bn_vorwaerts_aktiv = True
            bn_vorwaerts.Visible = False
        End If
        If bn_zurueck.Visible Then
            bn_zurueck_aktiv = True
            bn_zurueck.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' This only shows buttons and never hides any; the flags keep their values until the next
    ''' Knoepfe_weg.
    ''' </summary>
    Public Sub Knoepfe_an()
        If bn_abschliessen_aktiv Then bn_abschliessen.Visible = True
        If bn_Einfuegen_aktiv Then bn_Einfuegen.Visible = True
        If bn_LT_Text_aktiv Then bn_LT_Text.Visible = True
        If bn_MC_Text_aktiv Then bn_MC_Text.Visible = True
        If bn_vorwaerts_aktiv Then bn_vorwaerts.Visible = True
        If bn_zurueck_aktiv Then bn_zurueck.Visible = True

    End Sub
    ''' <summary>
    ''' Rejects an empty name or any name containing backslash, colon, &lt;, &gt;, | or a double
    ''' quote (Chr(34)). The loop bound 5 matches the six characters of Zeichenreihe. Example:
    ''' "C:Test" returns False, and "Bio-Test" returns True.
    ''' </summary>
    Public Function Name_gueltig(ByVal P As String) As Boolean
        Dim Gueltigkeit As Boolean
        Dim Zeichen_verboten As Char
        Dim Zeichenreihe As String = "\:<>|" + Chr(34)
        Dim Index As Short
        Gueltigkeit = True
        ' Exit Function leaves the function's implicit return value, which is False for a Boolean.
        If P = "" Then
            Gueltigkeit = False
            Exit Function
        End If
        For Index = 0 To 5
            Zeichen_verboten = CChar(Zeichenreihe.Chars(Index))
            If P.Contains(CStr(Zeichen_verboten)) Then
                Gueltigkeit = False
                Exit For
            End If
        Next
        Return Gueltigkeit
    End Function
    ''' <summary>
    ''' Lists the subfolders directly under Pfad_zum_Speichern as subject areas, clears the name box
    ''' and sets the label according to whether any folder was found.
    ''' </summary>
    Public Sub Ordner()
        Dim Laufwerk As System.IO.DirectoryInfo
        Dim Verzeichnisname As System.IO.DirectoryInfo
        Dim Ordner As Boolean
        Laufwerk = New System.IO.DirectoryInfo(Pfad_zum_Speichern)
        Ordner = False
        tb_speichern.Text = ""
        LB_Vorhandene_Dateien.Items.Clear()
        For Each Verzeichnisname In Laufwerk.GetDirectories
            Ordner = True
            LB_Vorhandene_Dateien.Items.Add(Verzeichnisname.Name)
        Next
        If Not Ordner Then
            lb_Dateien.Text = "Kein Fachgebiet vorhanden!."
        Else
            lb_Dateien.Text = "Fachgebiet kann mit Mausklick gewählt werden."
        End If
        gb_Dateien.Text = "Vorhandene Fachgebiete"
        gb_Dateien.Visible = True
    End Sub
    ''' <summary>
    ''' Lists the subfolders of the chosen subject folder as question catalogs, so each catalog is a
    ''' folder; unlike Ordner, it leaves tb_speichern as it is and disables bn_durchsuchen.
    ''' </summary>
    Public Sub Dateinamen()
        Dim Laufwerk As System.IO.DirectoryInfo
        Dim Verzeichnisname As System.IO.DirectoryInfo
        Dim Ordner As Boolean
        Laufwerk = New System.IO.DirectoryInfo(Pfad_zum_Speichern & "\" & Speicherordner)
        Ordner = False
        LB_Vorhandene_Dateien.Items.Clear()
        bn_durchsuchen.Enabled = False
        gb_Dateien.Text = "Vorhandene Fragenkataloge"
        For Each Verzeichnisname In Laufwerk.GetDirectories
            LB_Vorhandene_Dateien.Items.Add(Verzeichnisname.Name)
            Ordner = True
        Next
        If Not Ordner Then
            lb_Dateien.Text = "Kein Fragenkatalog vorhanden!."
        Else
            lb_Dateien.Text = "Fragenkatalog kann mit Mausklick gewählt werden."
        End If
        gb_Dateien.Visible = True
    End Sub
    Private Sub LB_Vorhandene_Dateien_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Vorhandene_Dateien.SelectedIndexChanged
        tb_speichern.Text = CStr(LB_Vorhandene_Dateien.SelectedItem)
    End Sub
    ''' <summary>
    ''' Starts the password change in state 0 with the menu and navigation disabled; AcceptButton
    ''' lets Enter trigger bn_Passwort_Click.
    ''' </summary>
    Private Sub ZugriffskennwortAendernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZugriffskennwortAendernToolStripMenuItem.Click
        LW = 82
        bn_vorwaerts.Enabled = False
        bn_zurueck.Enabled = False
        Menue_deaktivieren()
        AcceptButton = bn_Passwort
        tb_Passwort.PasswordChar = "*"c
        gb_Passwort.Text = "Bitte altes Kennwort eingeben!"
        tb_Passwort.Text = ""
        gb_Passwort.Visible = True
        Passwort_Zustand = 0
        tb_Passwort.Select()
    End Sub
    ''' <summary>
    ''' Steps through four states: 0 checks the old password and stays in 0 on a mismatch; 1 stores
    ''' the new one; 2 requires a matching repeat, otherwise staying in 2; 3 closes the dialog. The
    ''' field is cleared and refocused after every state.
    ''' </summary>
    Private Sub bn_Passwort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Passwort.Click
        Select Case Passwort_Zustand
            Case 0
                If tb_Passwort.Text = Passworttext Then
                    gb_Passwort.Text = "Bitte neues Kennwort eingeben!"
                    Passwort_Zustand = 1
                End If
            Case 1
                Passwort_tmp = tb_Passwort.Text
                tb_Passwort.Text = ""
                gb_Passwort.Text = "Bitte neues Kennwort bestätigen!"
                Passwort_Zustand = 2
                tb_Passwort.Select()
            Case 2
                If tb_Passwort.Text = Passwort_tmp Then
                    ' The new password is applied both here and in Form_Start before the file is
                    ' written.
                    Passworttext = Passwort_tmp
                    Form_Start.Passworttext = Passwort_tmp
                    ' The file receives the new password followed by this fixed suffix;
                    ' Passworttext has already been set without it.
                    Passwort_tmp = Passwort_tmp + " 1204 3456 2383 6789 3456 7890 9851"
                    ' WriteAllText replaces any existing Editor.txt; the folder "Spiel des
                    ' Wissens" must already exist under Pfad_Passwort, or the call throws.
                    System.IO.File.WriteAllText(Pfad_Passwort & "\Spiel des Wissens\Editor.txt", Passwort_tmp)
                    Passwort_Zustand = 3
                    bn_Abbruch_PW.Enabled = False
                    tb_Passwort.Enabled = False
                    gb_Passwort.Text = "Kennwort geänder!"
                End If
            Case 3
                bn_Abbruch_PW.Enabled = True
                tb_Passwort.Enabled = True
                LW = 83
                Menue_aktivieren()
                gb_Passwort.Visible = False
                bn_vorwaerts.Enabled = True
                bn_zurueck.Enabled = True
        End Select
        tb_Passwort.Text = ""
        tb_Passwort.Select()
    End Sub
    ''' <summary>
    ''' Passwort_Zustand is not reset here; the opening menu handler sets it back to 0 on the next
    ''' change.
    ''' </summary>
    Private Sub bn_Abbruch_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbruch_PW.Click
        Menue_aktivieren()
        bn_vorwaerts.Enabled = True
        bn_zurueck.Enabled = True
        LW = 83
        gb_Passwort.Visible = False
    End Sub
    ''' <summary>
    ''' Fills Laufwerke from index 1 with the root names of all non-CD drives, such as "C:\";
    ''' entries past the last drive found keep their earlier values.
    ''' </summary>
    Public Sub Laufwerke_Feststellen()
        Dim Laufwerk As System.IO.DriveInfo
        Dim LW_Zaehler As Short = 1
        For Each Laufwerk In System.IO.DriveInfo.GetDrives
            If Not Laufwerk.DriveType = IO.DriveType.CDRom Then
                Laufwerke(LW_Zaehler) = Laufwerk.Name
                LW_Zaehler = CShort(LW_Zaehler + 1)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Performs the complementary fill of CD_Laufwerke with only the CD drives, again starting at
    ''' index 1.
    ''' </summary>
    Public Sub CD_Laufwerke_feststellen()
        Dim Laufwerk As System.IO.DriveInfo
        Dim LW_Zaehler As Short = 1
        For Each Laufwerk In System.IO.DriveInfo.GetDrives
            If Laufwerk.DriveType = IO.DriveType.CDRom Then
                CD_Laufwerke(LW_Zaehler) = Laufwerk.Name
                LW_Zaehler = CShort(LW_Zaehler + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The help window receives the current LW value (82 during a password change, 83 in normal
    ''' editing, 811 with no catalog loaded), which selects the help it shows.
    ''' </summary>
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        Lernspielhilfe.Hilfekennung = LW
        Lernspielhilfe.Show()

    End Sub
    Public Sub Menue_deaktivieren()
        DateiToolStripMenuItem.Enabled = False
        BearbeitenToolStripMenuItem1.Enabled = False
        BeendenToolStripMenuItem1.Enabled = False
    End Sub
    Public Sub Menue_aktivieren()
        DateiToolStripMenuItem.Enabled = True
        BearbeitenToolStripMenuItem1.Enabled = True
        BeendenToolStripMenuItem1.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancels creating or editing a question. A counter past Anzahl_Aufgaben means a new,
    ''' uncounted question, so the counter only steps back; otherwise the question is deleted as MC
    ''' or gap text and the count drops by one.
    ''' </summary>
    Private Sub bn_Erstellen_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Erstellen_Abbruch.Click
        bn_Erstellen_Abbruch.Visible = False
        Menue_aktivieren()
        bn_abschliessen.Visible = False
        RueckgaengigToolStripMenuItem.Enabled = False
        RueckgaengigToolStripMenuItem.Text = "rückgängig"
        If Fragenzaehler > Anzahl_Aufgaben Then
            Fragenzaehler = CShort(Fragenzaehler - 1)
        Else
            Fragenart = Fragenkennung
            If Fragenart = "MC" Then
                Frage_Loeschen_MC()
            Else
                Frage_Loeschen_LT()
            End If
            Anzahl_Aufgaben = Anzahl_Aufgaben - 1
        End If
        ' The kind of the question now at Fragenzaehler decides which editor is activated.
        ' Example: with 3 questions, cancelling a new fourth sets the counter to 3, shows question
        ' 3 and makes the back button visible.
        Fragenart = Fragenummern(Fragenzaehler, 1)
        If Fragenzaehler > 1 Then
            bn_zurueck.Visible = True
        End If
        If Fragenzaehler >= 1 Then
            If Fragenart = "MC" Then
                MC_aktivieren()
                Frage_anzeigen(Fragenzaehler)
            Else
                LT_aktivieren()
                Frage_anzeigen_LT(Fragenzaehler)
            End If
            bn_vorwaerts.Visible = True
            LW = 83
        Else
            Fachgebiet = "kein Fachgebiet"
            Katalogname = "kein Fragenkatalog"
            Fragenzaehler = 0
            Fragenzaehler_MC = 0
            Fragenzaehler_LT = 0
            Anzahl_Aufgaben = 0
            bn_LT_Text.Visible = True
            bn_MC_Text.Visible = True
            lb_Aufforderung.Text = "1. Frage, Lückentext oder Multiple Choice? Bitte auswählen!"
            LW = 811
            MC_Felder_loeschen()
            LT_Felder_loeschen()
            pb_Zusatz.Visible = False
        End If
    End Sub


End Class
