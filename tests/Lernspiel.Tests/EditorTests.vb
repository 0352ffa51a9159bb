' Editor: Zugang, neuer Fragenkatalog, geladener Fragenkatalog, Kennwort
Public Class EditorTests

    ''' <summary>
    ''' Reads Formulare.Editor on every call instead of keeping a copy, so each use sees what that
    ''' member returns at that moment.
    ''' </summary>
    Shared Function Ed() As WindowsApplication1.Editor
        Return Formulare.Editor
    End Function

    ''' <summary>
    ''' Enters "4711", the password that the first-start test asserts as the default.
    ''' </summary>
    Shared Sub Editor_oeffnen()
        Start.FragenkatalogErstellenToolStripMenuItem.PerformClick()
        Start.tb_Passwort.Text = "4711"
        Klick(Start.bn_Passwort)
    End Sub

    ''' <summary>
    ''' Saving takes two steps through the same text box: bn_sichern confirms the subject name, then
    ''' bn_sichern_1 confirms the catalog name.
    ''' </summary>
    Shared Sub Speichern_unter(ByVal Fachgebiet As String, ByVal Katalog As String)
        Ed.FragenkatalogSpeichernUnterToolStripMenuItem.PerformClick()
        Ed.tb_speichern.Text = Fachgebiet
        Klick(Ed.bn_sichern)
        Ed.tb_speichern.Text = Katalog
        Klick(Ed.bn_sichern_1)
    End Sub

    ' Bearbeiten > Frage einfügen > Lückentext mit einer Lücke, ohne Zusatzwort und Anfangsbuchstaben
    Shared Sub Lueckentext_einfuegen()
        Ed.LueckentextToolStripMenuItem.PerformClick()
        Ed.rt_Text.Text = "Hamburg liegt an der Elbe."
        ' Characters 21 to 24 are "Elbe"; the saved result is "Hamburg liegt an der ____." with
        ' one gap and no extra word.
        Ed.rt_Text.Select(21, 4)
        Klick(Ed.bn_Luecke)
        Klick(Ed.bn_abschliessen)
        Klick(Ed.bn_Unsinn)
        Klick(Ed.bn_Anfangsbuchstabe)
    End Sub

    ' Auswahlfrage mit vier Flüssen, der erste ist richtig
    Shared Sub Fluesse_eintragen(ByVal Frage As String)
        Ed.tb_Frage_MC.Text = Frage
        Ed.tb_MC_Antwort_1.Text = "Rhein"
        Ed.tb_MC_Antwort_2.Text = "Elbe"
        Ed.tb_MC_Antwort_3.Text = "Main"
        Ed.tb_MC_Antwort_4.Text = "Weser"
        Ed.tb_Kreuz1.Text = "X"
        Klick(Ed.bn_abschliessen)
    End Sub

    <Fact>
    Sub Editor_nur_mit_Zugriffskennwort()
        Spiel_mit_Spielern()
        Start.FragenkatalogErstellenToolStripMenuItem.PerformClick()
        ' A wrong password clears the box, changes the group title and leaves the start form in
        ' place.
        Assert.True(Start.gb_Passwort.Visible)
        Start.tb_Passwort.Text = "4712"
        Klick(Start.bn_Passwort)
        Assert.Equal("!FALSCH! Bitte erneut eingeben!", Start.gb_Passwort.Text)
        Assert.Equal("", Start.tb_Passwort.Text)
        Assert.True(Start.Visible)
        Start.tb_Passwort.Text = "4711"
        Klick(Start.bn_Passwort)
        Assert.True(Ed.Visible)
        Assert.False(Start.Visible)
        Assert.Equal("Editor: kein Fragenkatalog", Ed.Text)
    End Sub

    <Fact>
    Sub Neuer_Fragenkatalog_wird_gespeichert_und_im_Spiel_geladen()
        Spiel_mit_Spielern()
        Editor_oeffnen()
        ' Multiple Choice
        Klick(Ed.bn_MC_Text)
        ' The checks run in a fixed order: empty fields first, then a missing correct answer, then
        ' the forbidden string.
        Klick(Ed.bn_abschliessen)
        Assert.StartsWith("Es wurden nicht alle Textfelder ausgefüllt!", Ed.lb_Aufforderung.Text)
        Ed.tb_Frage_MC.Text = "Wann fiel die Mauer?"
        Ed.tb_MC_Antwort_1.Text = "1989"
        Ed.tb_MC_Antwort_2.Text = "1990"
        Ed.tb_MC_Antwort_3.Text = "1961"
        Ed.tb_MC_Antwort_4.Text = "yyy"
        Klick(Ed.bn_abschliessen)
        Assert.StartsWith("Es wurde(n) keine richtige(n) Antwort(en) markiert!", Ed.lb_Aufforderung.Text)
        Ed.tb_Kreuz1.Text = "x"
        Klick(Ed.bn_abschliessen)
        ' "yyy" is not allowed because the saved MC_Texte.txt uses "yyy" in front of the answer
        ' pattern, as the later file check shows.
        Assert.StartsWith("Die Zeichenfolge 'yyy' darf nicht im Text vorkommen.", Ed.lb_Aufforderung.Text)
        Ed.tb_MC_Antwort_4.Text = "1945"
        Klick(Ed.bn_abschliessen)
        Assert.Equal("Für die 2. Frage bitte auf 'Lückentext' oder 'Multiple Choice' klicken.", Ed.lb_Aufforderung.Text)
        ' Lückentext mit zwei Lücken, einem Zusatzwort und beibehaltenem Anfangsbuchstaben
        Klick(Ed.bn_LT_Text)
        Ed.rt_Text.Text = "Die Mauer fiel 1989 in Berlin."
        ' "Die Mauer fiel " is 15 characters, so (15, 4) selects "1989" and (23, 6) selects
        ' "Berlin"; each is replaced by as many underscores as it has letters.
        Ed.rt_Text.Select(15, 4)
        Klick(Ed.bn_Luecke)
        Ed.rt_Text.Select(23, 6)
        Klick(Ed.bn_Luecke)
        Assert.Equal("Die Mauer fiel ____ in ______.", Ed.rt_Text.Text)
        Klick(Ed.bn_abschliessen)
        ' The extra word lands in slot 3 of the gap words; the unused slot 4 is stored as three
        ' spaces.
        Ed.tb_Lueckenwort_3.Text = "Bonn"
        Klick(Ed.bn_Unsinn)
        Assert.True(Ed.gb_Anfangsbuchstabe.Visible)
        ' Checking gap 2 keeps its first letter, so "______" becomes "B_____" at the same length,
        ' and Anfangsbuchstabe(1, 2) becomes "1".
        Ed.cb_Luecke_2.Checked = True
        Klick(Ed.bn_Anfangsbuchstabe)
        Assert.Equal("Die Mauer fiel ____ in B_____.", Ed.rt_Text.Text)
        ' speichern unter neuem Fachgebiet und Fragenkatalog
        Ed.FragenkatalogSpeichernUnterToolStripMenuItem.PerformClick()
        ' A colon is rejected as an invalid name character before the valid name is accepted.
        Ed.tb_speichern.Text = "Ge:schichte"
        Klick(Ed.bn_sichern)
        Assert.StartsWith("Der Name enthält ungültige Zeichen", Ed.lb_speichern.Text)
        Ed.tb_speichern.Text = "Geschichte"
        Klick(Ed.bn_sichern)
        Ed.tb_speichern.Text = "Mauerfall"
        Klick(Ed.bn_sichern_1)
        Assert.Equal("Datei gespeichert", Ed.lb_Meldung.Text)
        Assert.Equal("Editor, Fragenkatalog: Mauerfall aus dem Fachgebiet Geschichte.", Ed.Text)
        Klick(Ed.bn_kopiert)
        Ed.BeendenToolStripMenuItem1.PerformClick()
        Assert.True(Start.Visible)
        ' das Spiel liest, was der Editor geschrieben hat
        Katalog_oeffnen("Geschichte", "Mauerfall")
        Assert.True(Start.Datei_geladen)
        Assert.Equal(2, CInt(Start.Nummer_letzte_Frage))
        Assert.Equal("Wann fiel die Mauer?", Start.Frage_Antwort_MC(1, 0))
        ' The pattern has four characters, one per answer, with an X only on the first answer, the
        ' one that was marked.
        Assert.Equal("X   ", Start.Loesungsmuster(1))
        Assert.Equal(2, CInt(Start.Bewertung_MC(1)))
        Assert.Equal("Die Mauer fiel ____ in B_____.", Start.Frage_Antwort_LT(1, 0))
        Assert.Equal({"1989", "Berlin", "Bonn", "   "}, {Start.Frage_Antwort_LT(1, 1), Start.Frage_Antwort_LT(1, 2), Start.Frage_Antwort_LT(1, 3), Start.Frage_Antwort_LT(1, 4)})
        ' Index 7 holds "2" here, as it does for the two-gap question in the catalog-loading test.
        Assert.Equal("2", Start.Frage_Antwort_LT(1, 7))
        Assert.Equal("1"c, Start.Anfangsbuchstabe(1, 2))
    End Sub

    <Fact>
    Sub Geladenen_Fragenkatalog_bearbeiten()
        Spiel_mit_Spielern()
        Luecke_am_Textende()
        Katalog_oeffnen()
        Editor_oeffnen()
        Assert.Equal("Editor, Fragenkatalog: Deutschland aus dem Fachgebiet Erdkunde.", Ed.Text)
        Assert.Equal("Welche Städte liegen in Deutschland?", Ed.tb_Frage_MC.Text)
        ' The four mark boxes are joined together: answers 1 and 3 are marked.
        Assert.Equal("X X ", Ed.tb_Kreuz1.Text & Ed.tb_Kreuz2.Text & Ed.tb_Kreuz3.Text & Ed.tb_Kreuz4.Text)
        Klick(Ed.bn_vorwaerts)
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____", Ed.rt_Text.Text)
        ' Frage ändern: die Lücke am Textende bekommt ihr Wort zurück
        Ed.FrageAendernToolStripMenuItem.PerformClick()
        ' "Die Hauptstadt von Deutschland ist " is 35 characters, so (35, 6) selects "Berlin"
        ' again.
        Assert.Equal("Die Hauptstadt von Deutschland ist Berlin", Ed.rt_Text.Text)
        Ed.rt_Text.Select(35, 6)
        Klick(Ed.bn_Luecke)
        Klick(Ed.bn_abschliessen)
        Klick(Ed.bn_Unsinn)
        Ed.cb_Luecke_1.Checked = True
        Klick(Ed.bn_Anfangsbuchstabe)
        Assert.Equal("Die 2. Frage wurde geändert.", Ed.lb_Aufforderung.Text)
        ' After the gap at the end of the text is closed again, the text gains " ." after the gap.
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____ .", Ed.rt_Text.Text)
        Klick(Ed.bn_vorwaerts)
        Assert.NotNull(Ed.pb_Zusatz.Image)
        ' Grafik entfernen und wieder hinzufügen
        Ed.GrafikEntfernenToolStripMenuItem.PerformClick()
        Assert.Null(Ed.pb_Zusatz.Image)
        Klick(Ed.bn_kopiert)
        ' The image path is answered with a full path before the add-image menu opens its dialog.
        Dialog_beantworten(Sub(f) Dialogwahl(f, Path.GetFullPath("Fragenkataloge/Erdkunde/Deutschland/Bilder/Karte.jpg")))
        Ed.GrafikHinzufügenToolStripMenuItem.PerformClick()
        Assert.NotNull(Ed.pb_Zusatz.Image)
        Klick(Ed.bn_kopiert)
        ' Frage löschen und rückgängig
        Klick(Ed.bn_zurueck)
        ' Deleting the gap-text question shows the next question, and undo brings the deleted one
        ' back.
        Ed.Frage_LoeschenToolStripMenuItem.PerformClick()
        Assert.StartsWith("Ordne jedem Fluss", Ed.tb_Frage_MC.Text)
        Klick(Ed.bn_kopiert)
        Ed.RueckgaengigToolStripMenuItem.PerformClick()
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____ .", Ed.rt_Text.Text)
        ' kopieren und einfügen, ausschneiden
        Ed.FrageKopierenToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        Klick(Ed.bn_vorwaerts)
        Ed.AusDerZwischenablageToolStripMenuItem.PerformClick()
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____ .", Ed.rt_Text.Text)
        Klick(Ed.bn_kopiert)
        Ed.FrageAusschneidenToolStripMenuItem.PerformClick()
        Assert.StartsWith("Ordne jedem Fluss", Ed.tb_Frage_MC.Text)
        Klick(Ed.bn_kopiert)
        ' Multiple Choice einfügen
        Ed.MultipleChoiceToolStripMenuItem.PerformClick()
        Fluesse_eintragen("Wie heißt der längste Fluss?")
        ' The inserted multiple-choice question becomes question 3; the gap text inserted below is
        ' also reported as question 3.
        Assert.Equal("Eine Frage wurde als 3. Frage eingefügt.", Ed.lb_Aufforderung.Text)
        ' Frage ändern
        Ed.FrageAendernToolStripMenuItem.PerformClick()
        Ed.tb_Frage_MC.Text = "Wie heißt der längste Fluss in Deutschland?"
        Klick(Ed.bn_abschliessen)
        Assert.Equal("Die 3. Frage wurde geändert.", Ed.lb_Aufforderung.Text)
        ' Lückentext einfügen
        Lueckentext_einfuegen()
        Assert.Equal("Eine Frage wurde als 3. Frage eingefügt.", Ed.lb_Aufforderung.Text)
        ' speichern: die Bilder landen im Ordner Bilder des Katalogs
        Speichern_unter("Erdkunde", "Deutschland 2")
        ' The save path is converted to forward slashes before the files are read.
        Dim Ordner As String = Start.Pfad_zum_Speichern.Replace("\", "/") & "/Erdkunde/Deutschland 2/"
        ' Fragen.inf is a two-digit count followed by one entry per question, a type plus a
        ' two-digit number counted separately for each type: 08, then MC01, LT01, LT02, MC02,
        ' MC03, LT03, LT04, MC04.
        Assert.Equal("08MC01LT01LT02MC02MC03LT03LT04MC04", File.ReadAllText(Ordner & "Fragen.inf"))
        ' Each entry is a two-digit number with the question text, then a line with "yyy" followed
        ' by the answer pattern.
        Assert.Contains("02Wie heißt der längste Fluss in Deutschland?" & vbCrLf & "yyyX   ", File.ReadAllText(Ordner & "MC_Texte.txt"))
        ' A gap-text entry is its number and text, then "yyy" with the gap count, then the words
        ' separated by "|", with an unused extra word stored as three spaces.
        Assert.Contains("02Hamburg liegt an der ____." & vbCrLf & "yyy1" & vbCrLf & "Elbe|   |", File.ReadAllText(Ordner & "L_Texte.txt"))
        ' The image is copied into the Bilder folder of the newly saved catalog.
        Assert.Equal(New Drawing.Size(120, 90), New Drawing.Bitmap(Ordner & "Bilder/Karte.jpg").Size)
        Klick(Ed.bn_kopiert)
        ' Fragenkatalog entfernen und rückgängig
        Ed.FragenkatalogEntfernenToolStripMenuItem.PerformClick()
        ' Removing the catalog resets the editor to the first-question prompt; undo restores the
        ' loaded catalog.
        Assert.Equal("1. Frage, Lückentext oder Multiple Choice? Bitte auswählen!", Ed.lb_Aufforderung.Text)
        Assert.True(Ed.bn_MC_Text.Visible)
        Ed.RueckgaengigToolStripMenuItem.PerformClick()
        Assert.Equal("Welche Städte liegen in Deutschland?", Ed.tb_Frage_MC.Text)
        ' zurück zum Start fragt nach dem Speichern
        Ed.BeendenToolStripMenuItem1.PerformClick()
        ' Leaving the editor asks whether to save; answering no returns to the start form with no
        ' catalog loaded.
        Assert.True(Ed.gb_speichern.Visible)
        Klick(Ed.bn_Speichern_Nein)
        Assert.True(Start.Visible)
        Assert.False(Start.Datei_geladen)
    End Sub

    ' Die Anfangsbuchstaben-Kennungen der Lückentexte im gespeicherten Katalog, der Reihe nach
    Shared Function Gespeicherte_Anfangsbuchstaben() As String()
        Ed.FragenkatalogSpeichernToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        Dim Datei As String = Start.Pfad_zum_Speichern.Replace("\", "/") & "/Erdkunde/Deutschland/L_Texte.txt"
        Return Array.FindAll(File.ReadAllLines(Datei), Function(z) z.StartsWith("xxx"))
    End Function

    <Fact>
    Sub Einfuegen_Abbruch_und_Loeschen_behalten_Reihenfolge_und_Anfangsbuchstaben()
        Spiel_mit_Katalog()
        ' der Fragenbereich 2 bis 6 kürzt den Katalog im Editor nicht
        Klick(Start.lb_Aufgabenzahl)
        ' The range 2 to 6 is set before the editor opens, yet the saved catalog still holds all
        ' six questions, as "06" shows.
        Start.nd_Anfang_Aufgaben.Value = 2
        Klick(Start.bn_Anzahl_Aufgaben)
        Klick(Start.bn_Grundeinstellungen_OK)
        Editor_oeffnen()
        Dim Reihenfolge As String = Start.Pfad_zum_Speichern.Replace("\", "/") & "/Erdkunde/Deutschland/Fragen.inf"
        ' Multiple Choice einfügen und abbrechen: der Katalog bleibt, wie er war
        Klick(Ed.bn_vorwaerts)
        Ed.MultipleChoiceToolStripMenuItem.PerformClick()
        ' Cancelling the insertion saves an unchanged catalog: the same three flag lines and the
        ' same order.
        Klick(Ed.bn_Erstellen_Abbruch)
        Assert.Equal({"xxx1000", "xxx0000", "xxx0000"}, Gespeicherte_Anfangsbuchstaben())
        Assert.Equal("06MC01LT01MC02LT02LT03MC03", File.ReadAllText(Reihenfolge))
        ' Lückentext als 1. Frage: kein Zurück, die Anfangsbuchstaben wandern mit ihren Fragen
        Klick(Ed.bn_zurueck)
        ' Inserting at question 1 puts the new gap text first; it becomes LT01 with flags
        ' "xxx0000", and the former first gap text moves to second place with its own flags.
        Lueckentext_einfuegen()
        Assert.Equal("Eine Frage wurde als 1. Frage eingefügt.", Ed.lb_Aufforderung.Text)
        Assert.False(Ed.bn_zurueck.Visible)
        Assert.Equal({"xxx0000", "xxx1000", "xxx0000", "xxx0000"}, Gespeicherte_Anfangsbuchstaben())
        Assert.Equal("07LT01MC01LT02MC02LT03LT04MC03", File.ReadAllText(Reihenfolge))
        ' löschen und rückgängig, dann ausschneiden: an der 1. Frage kein Zurück
        Ed.Frage_LoeschenToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        Assert.False(Ed.bn_zurueck.Visible)
        ' After the deletion, the flags of the remaining gap texts move up one place.
        Assert.Equal({"xxx1000", "xxx0000", "xxx0000"}, Gespeicherte_Anfangsbuchstaben())
        Ed.RueckgaengigToolStripMenuItem.PerformClick()
        Assert.Equal({"xxx0000", "xxx1000", "xxx0000", "xxx0000"}, Gespeicherte_Anfangsbuchstaben())
        Ed.FrageAusschneidenToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        Assert.False(Ed.bn_zurueck.Visible)
        ' an der letzten Frage ausschneiden: sie geht, die vorletzte wird gezeigt
        For i As Integer = 1 To 5
            Klick(Ed.bn_vorwaerts)
        Next
        Assert.Equal("Welche Farben hat die deutsche Flagge?", Ed.tb_Frage_MC.Text)
        Ed.FrageAusschneidenToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        ' Cutting the last question shows the one before it, a gap text, and hides the
        ' multiple-choice fields.
        Assert.Equal("Der Rhein mündet in die _______ .", Ed.rt_Text.Text)
        Assert.False(Ed.tb_Frage_MC.Visible)
        ' Called only to save the catalog; the returned flags are not checked here.
        Gespeicherte_Anfangsbuchstaben()
        Assert.Equal("05MC01LT01MC02LT02LT03", File.ReadAllText(Reihenfolge))
        ' bis auf eine Frage löschen: eine neue Auswahlfrage danach bekommt die nächste Nummer
        For i As Integer = 1 To 4
            Ed.Frage_LoeschenToolStripMenuItem.PerformClick()
            Klick(Ed.bn_kopiert)
        Next
        Klick(Ed.bn_vorwaerts)
        Klick(Ed.bn_MC_Text)
        Fluesse_eintragen("Welcher Fluss fließt durch Köln?")
        Gespeicherte_Anfangsbuchstaben()
        Assert.Equal("02MC01MC02", File.ReadAllText(Reihenfolge))
        Assert.Contains("01Welche Städte liegen in Deutschland?", File.ReadAllText(Reihenfolge.Replace("Fragen.inf", "MC_Texte.txt")))
    End Sub

    <Fact>
    Sub Luecke_ueber_mehr_als_59_Zeichen()
        Spiel_mit_Spielern()
        Editor_oeffnen()
        Klick(Ed.bn_LT_Text)
        Ed.rt_Text.Text = "Die Elbe entspringt im Riesengebirge und mündet bei Cuxhaven in die Nordsee."
        ' The text is 76 characters long; (4, 71) covers everything except "Die " and the final
        ' period.
        Ed.rt_Text.Select(4, 71)
        Klick(Ed.bn_Luecke)
        Assert.Equal("Die " & New String("_"c, 71) & ".", Ed.rt_Text.Text)
        ' The whole 71-character selection is kept as the gap word, not cut short.
        Assert.Equal("Elbe entspringt im Riesengebirge und mündet bei Cuxhaven in die Nordsee", Ed.tb_Lueckenwort_1.Text)
    End Sub

    <Fact>
    Sub Zugriffskennwort_aendern()
        Spiel_mit_Katalog()
        Editor_oeffnen()
        Ed.ZugriffskennwortAendernToolStripMenuItem.PerformClick()
        Assert.Equal("Bitte altes Kennwort eingeben!", Ed.gb_Passwort.Text)
        ' A wrong old password leaves the prompt unchanged; the loop then enters the old password,
        ' the new one and its repeat.
        Ed.tb_Passwort.Text = "0000"
        Klick(Ed.bn_Passwort)
        Assert.Equal("Bitte altes Kennwort eingeben!", Ed.gb_Passwort.Text)
        For Each Eingabe As String In {"4711", "abcd", "abcd"}
            Ed.tb_Passwort.Text = Eingabe
            Klick(Ed.bn_Passwort)
        Next
        Assert.Equal("Kennwort geänder!", Ed.gb_Passwort.Text)
        Assert.Equal("abcd", Start.Passworttext)
        ' The new password is written to Editor.txt in the data folder and is also held in
        ' Start.Passworttext.
        Assert.StartsWith("abcd", File.ReadAllText(Datenordner() & "\Spiel des Wissens\Editor.txt"))
        Klick(Ed.bn_Passwort)
        ' One more click on the button closes the password box.
        Assert.False(Ed.gb_Passwort.Visible)
    End Sub

End Class
