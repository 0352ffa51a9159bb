' Start, Spieler, Grundeinstellungen, Fragenkatalog, Fragenbereich, Level, Info, Registrierung
Public Class StartTests

    <Fact>
    Sub Erster_Start_legt_Datenordner_an_und_zeigt_die_Spielerwahl()
        Spiel_starten()
        ' Start is disposed and Formulare.Form_Start is cleared, so the following Start.Show runs
        ' through a start form again.
        Start.Dispose()
        Formulare.Form_Start = Nothing
        Start.Show()
        ' Warten_bis polls because the player choice becomes visible only after Show has returned.
        Assert.True(Warten_bis(Function() Start.gb_Spieler_Bild.Visible))
        Assert.False(Start.Timer_Startbild.Enabled)
        Assert.Equal(Datenordner() & "\Spiel des Wissens\Fragenkataloge", Start.Pfad_zum_Speichern)
        Assert.Equal("4711", Start.Passworttext)
        ' The example catalog, including its image, was created in the data folder.
        Assert.True(File.Exists(Start.Pfad_zum_Speichern & "\Erdkunde\Deutschland\Fragen.inf"))
        Assert.True(File.Exists(Start.Pfad_zum_Speichern & "\Erdkunde\Deutschland\Bilder\Karte.jpg"))
    End Sub

    <Fact>
    Sub Spielerwahl_nach_Figuren()
        Spiel_starten()
        ' Choosing by picture resets the player count to 0.
        Klick(Start.bn_Spielerzahl_Bild)
        Assert.Equal(0, Start.AZ_Spieler)
        Assert.True(Start.gb_Spieler_Bild.Visible)
        ' höchstens drei Figuren; Abbruch beginnt von vorn
        Klick(Start.pb_m_1) : Klick(Start.pb_m_3) : Klick(Start.pb_w_1) : Klick(Start.pb_w_2)
        Assert.Equal("Dr. Schlau", Start.Spielerliste(3, 0))
        Assert.Equal("Boss", Start.lb_w_2.Text)
        Klick(Start.Button1)
        Assert.Equal("", Start.Spielerliste(1, 0))
        Assert.Equal("Schlaumaus", Start.lb_m_1.Text)
        ' Spielerliste holds the name in column 0 and "m" or "w" in column 1; with two players,
        ' the board-game option is enabled.
        Spieler_waehlen(Start.pb_m_2, Start.pb_w_4)
        Assert.Equal(2, Start.AZ_Spieler)
        Assert.Equal("Mr. Big", Start.Spielerliste(1, 0))
        Assert.Equal("w", Start.Spielerliste(2, 1))
        Assert.Equal("Lara", Start.lb_Spieler_2.Text)
        Assert.NotNull(Start.Spielfiguren(5))
        Assert.True(Start.gb_Grundeinstellungen.Visible)
        Assert.True(Start.gb_Brettspiel.Enabled)
        ' Einstellungen > Spieler wählt neu
        Klick(Start.bn_Grundeinstellungen_OK)
        ' Choosing players from the menu starts the player choice over from zero.
        Start.SpielerToolStripMenuItem1.PerformClick()
        Assert.Equal(0, Start.AZ_Spieler)
        Assert.True(Start.gb_Spieler_Bild.Visible)
    End Sub

    <Fact>
    Sub Spieler_mit_Namen_eingeben()
        Spiel_starten()
        Klick(Start.pb_direkt)
        Start.nd_Zaehler.Value = 2
        Klick(Start.bn_Spielerzahl)
        Assert.Equal("Professor 1", Start.lb_Professor.Text)
        ' A click with an empty name is ignored and the gender buttons stay hidden; a name entered
        ' as "anna" is shown as "Anna".
        Klick(Start.bn_Spieler_ein)
        Assert.False(Start.pb_w.Visible)
        Start.tb_SNamen.Text = "anna"
        Klick(Start.bn_Spieler_ein)
        Assert.Equal("Anna", Start.tb_SNamen.Text)
        ' The gender click stores the player and moves on to the next one, so after the second
        ' player the input box closes.
        Klick(Start.pb_w)
        Assert.Equal("Professor 2", Start.lb_Professor.Text)
        Start.tb_SNamen.Text = "ben"
        Klick(Start.bn_Spieler_ein)
        Klick(Start.pb_m)
        Assert.False(Start.gb_Spieler.Visible)
        Assert.Equal("Anna", Start.Spielerliste(1, 0))
        Assert.Equal("w", Start.Spielerliste(1, 1))
        Assert.Equal("Ben", Start.Spielerliste(2, 0))
        Assert.Equal("m", Start.Spielerliste(2, 1))
        Assert.True(Start.Eigene_Wahl)
        Assert.NotNull(Start.Spielfiguren(5))
        Assert.True(Start.gb_Grundeinstellungen.Visible)
    End Sub

    <Fact>
    Sub Grundeinstellungen_aus_Dialog_Menue_und_Statuszeile()
        Spiel_mit_Katalog()
        Start.GrundeinstellungenToolStripMenuItem.PerformClick()
        Assert.True(Start.gb_Grundeinstellungen.Visible)
        ' Some buttons map to flags that are not obvious: rb_1_Versuch leaves Aufgaben_wiederholen
        ' false, and rb_Sprache_ja sets Musik.
        Start.rb_L_schreiben_ja.Checked = True
        Start.rb_Rechtschreibpruefung_ja.Checked = True
        Start.rb_1_Versuch.Checked = True
        Start.rb_Sprache_ja.Checked = True
        Start.rb_Hintergrund_dunkel.Checked = True
        Start.rb_Fragen_wiederholen_ja.Checked = True
        Start.rb_zufall_ja.Checked = True
        Klick(Start.bn_Grundeinstellungen_OK)
        Assert.False(Start.gb_Grundeinstellungen.Visible)
        Assert.True(Start.Luecke_schreiben)
        Assert.True(Start.Rechtschreiben)
        Assert.False(Start.Aufgaben_wiederholen)
        Assert.True(Start.Musik)
        Assert.False(Start.Hintergrundfarbe_hell)
        Assert.True(Start.Fragen_wiederholen)
        Assert.Equal("Fragen" & vbCr & "durcheinander", Start.lb_Reihenfolge.Text)
        ' The shuffled order is sorted before the comparison, so only the set of type-and-number
        ' pairs is checked.
        Dim Reihenfolge As New List(Of String)
        For i As Integer = 1 To 6
            Reihenfolge.Add(Start.Fragenummern(i, 1) & Start.Fragenummern(i, 2))
        Next
        Reihenfolge.Sort()
        Assert.Equal({"LT1", "LT2", "LT3", "MC1", "MC2", "MC3"}, Reihenfolge)
        ' Die Felder der Statuszeile schalten einzelne Einstellungen um.
        Klick(Start.lb_Lueckenwort)
        Assert.False(Start.Luecke_schreiben)
        Assert.True(Start.rb_L_schreiben_nein.Checked)
        Klick(Start.lb_LoesungsV)
        Assert.True(Start.Aufgaben_wiederholen)
        Klick(Start.lb_Musik)
        Assert.False(Start.Musik)
        Klick(Start.lb_Rechtschreiben)
        Assert.False(Start.Rechtschreiben)
        ' Switching the order off restores file order, which begins with a multiple-choice
        ' question.
        Klick(Start.lb_Reihenfolge)
        Assert.Equal("MC", Start.Fragenummern(1, 1))
        ' lb_AZahl opens the settings dialog instead of toggling anything.
        Klick(Start.lb_AZahl)
        Assert.True(Start.gb_Grundeinstellungen.Visible)
        ' Das Würfelspiel braucht zwei Spieler.
        Dialog_beantworten(AddressOf Meldung_schliessen)
        ' With this setup, clicking the board-game label shows the message and leaves Brettspiel
        ' off.
        Klick(Start.lb_Wuerfelspiel)
        Assert.Contains("mindestens 2 Spieler", Letzte_Meldung)
        Assert.False(Start.Brettspiel)
    End Sub

    <Fact>
    Sub Fragenkatalog_aus_den_Listen_oeffnen()
        Spiel_mit_Spielern()
        Start.FragenkatalogÖffnenToolStripMenuItem.PerformClick()
        Assert.Equal("Vorhandene Fachgebiete", Start.gb_Dateien.Text)
        ' The list first shows subjects, and only the folder button is enabled; after opening a
        ' folder it lists catalogs and enables the choose button.
        Start.LB_Vorhandene_Dateien.SelectedItem = "Erdkunde"
        Assert.True(Start.bn_Ordner.Enabled)
        Assert.False(Start.bn_FK_Wahl.Enabled)
        Klick(Start.bn_Ordner)
        Assert.Equal("Vorhandene Fragenkataloge", Start.gb_Dateien.Text)
        Start.LB_Vorhandene_Dateien.SelectedItem = "Deutschland"
        Assert.True(Start.bn_FK_Wahl.Enabled)
        Klick(Start.bn_FK_Wahl)
        Assert.True(Start.Datei_geladen)
        Assert.Equal("Das Spiel des Wissens, Fragenkatalog Deutschland", Start.Text)
        Assert.Equal(6, Start.Nummer_letzte_Frage)
        Assert.Equal("Fragenbereich: 1 - 6", Start.lb_Aufgabenzahl.Text)
        ' Fragenummern(i, 1) is the type and (i, 2) the number within that type.
        Assert.Equal({"MC", "1"}, {Start.Fragenummern(1, 1), Start.Fragenummern(1, 2)})
        Assert.Equal({"LT", "3"}, {Start.Fragenummern(5, 1), Start.Fragenummern(5, 2)})
        ' In the multiple-choice arrays, index 0 holds the question and 1 to 4 hold the answers.
        Assert.Equal("Welche Städte liegen in Deutschland?", Start.Frage_Antwort_MC(1, 0))
        Assert.Equal("Main", Start.Frage_Antwort_MC(2, 4))
        Assert.Equal("BADC", Start.Loesungsmuster(2))
        Assert.Equal(8, Start.Bewertung_MC(2))
        Assert.NotNull(Start.Zusatzbilder_MC(2))
        Assert.Null(Start.Zusatzbilder_MC(1))
        ' In the gap-text arrays, index 0 holds the text with underscores, the gap words follow
        ' from index 1, index 6 holds three spaces here, and index 7 holds "2".
        Assert.Equal("Deutschland hat 16 ____________ . Das höchste Gebirge sind die _____ .", Start.Frage_Antwort_LT(2, 0))
        Assert.Equal("Alpen", Start.Frage_Antwort_LT(2, 2))
        Assert.Equal("   ", Start.Frage_Antwort_LT(2, 6))
        Assert.Equal("2", Start.Frage_Antwort_LT(2, 7))
        Assert.Equal(4, Start.Bewertung_LT(2))
        Assert.Equal("1"c, Start.Anfangsbuchstabe(1, 1))
        Assert.Equal(26, Start.Gesamtpunktzahl)
        Assert.True(Start.Lernspiel_startenMenueItem.Enabled)
    End Sub

    <Fact>
    Sub Fragenkatalog_durchsuchen()
        Spiel_mit_Spielern()
        Dim Katalog As String = Path.Combine(Datenordner(), "Spiel des Wissens", "Fragenkataloge", "Erdkunde", "Deutschland")
        ' The path is normalized to forward slashes and made absolute before it is handed to the
        ' folder dialog.
        Katalog = Path.GetFullPath(Katalog.Replace("\", "/"))
        ' ohne Ordner über dem Fachgebiet abgelehnt
        Start.FragenkatalogÖffnenToolStripMenuItem.PerformClick()
        ' Two answers are queued: the folder choice, then closing the message; a folder with no
        ' subject folder above it is rejected.
        Dialog_beantworten(Sub(f) Dialogwahl(f, "/Deutschland"), AddressOf Meldung_schliessen)
        Klick(Start.bn_durchsuchen)
        Assert.Equal("Kein gültiger Fragenkatalog vorhanden!", Letzte_Meldung)
        Assert.False(Start.Datei_geladen)
        ' ein gewählter Katalogordner wird geöffnet
        Start.FragenkatalogÖffnenToolStripMenuItem.PerformClick()
        Dialog_beantworten(Sub(f) Dialogwahl(f, Katalog))
        Klick(Start.bn_durchsuchen)
        Assert.True(Start.Datei_geladen)
        Assert.Equal("Erdkunde", Start.Fachgebiet)
        Assert.Equal("Deutschland", Start.Katalogname)
        Assert.NotNull(Start.Zusatzbilder_MC(2))
    End Sub

    <Fact>
    Sub Ungueltiger_Fragenkatalog_wird_abgelehnt()
        Spiel_mit_Spielern()
        ' An empty folder inside a subject is listed, but choosing it is rejected, and the menu
        ' stays usable.
        Directory.CreateDirectory(Start.Pfad_zum_Speichern & "\Erdkunde\Leer")
        Start.FragenkatalogÖffnenToolStripMenuItem.PerformClick()
        Start.LB_Vorhandene_Dateien.SelectedItem = "Erdkunde"
        Klick(Start.bn_Ordner)
        Start.LB_Vorhandene_Dateien.SelectedItem = "Leer"
        Dialog_beantworten(AddressOf Meldung_schliessen)
        Klick(Start.bn_FK_Wahl)
        Assert.Equal("Leer ist kein gültiger Fragenkatalog!", Letzte_Meldung)
        Assert.False(Start.Datei_geladen)
        Assert.True(Start.LernspielToolStripMenuItem.Enabled)
        ' ein fehlendes Bild einer Auswahlfrage: abgelehnt, das Menü bleibt bedienbar
        File.Delete(Start.Pfad_zum_Speichern.Replace("\", "/") & "/Erdkunde/Deutschland/Bilder/Karte.jpg")
        Dialog_beantworten(AddressOf Meldung_schliessen)
        Katalog_oeffnen()
        Assert.Equal("Kein gültiger Pfad, Bildname oder Grafik nicht vorhanden!", Letzte_Meldung)
        Assert.False(Start.Datei_geladen)
        Assert.True(Start.LernspielToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Sub Fragenbereich_waehlen()
        Spiel_mit_Katalog()
        Klick(Start.lb_Aufgabenzahl)
        Assert.True(Start.gb_Anzahl_Aufgaben.Visible)
        Start.nd_Anfang_Aufgaben.Value = 2
        Start.nd_Ende_Aufgaben.Value = 5
        Klick(Start.bn_Anzahl_Aufgaben)
        ' The range 2 to 5 is refused and the label keeps 1 to 6; 2 to 6 is accepted, giving 6 - 2
        ' + 1 = 5 questions.
        Assert.StartsWith("Eingabe unkorrekt!", Start.lb_Anzahl_Aufgaben.Text)
        Assert.Equal("Fragenbereich: 1 - 6", Start.lb_Aufgabenzahl.Text)
        Start.nd_Ende_Aufgaben.Value = 6
        Klick(Start.bn_Anzahl_Aufgaben)
        Assert.Equal(2, CInt(Start.Fragenanfang))
        Assert.Equal(6, CInt(Start.Fragenende))
        Assert.Equal("Fragenbereich: 2 - 6", Start.lb_Aufgabenzahl.Text)
        Assert.Equal("Fragenzahl: 5", Start.lb_AZahl.Text)
        Klick(Start.bn_Grundeinstellungen_OK)
        ' erneut geöffnet, zeigt der Dialog den gewählten Bereich und nimmt ihn an
        Klick(Start.lb_Aufgabenzahl)
        ' Confirming the reopened dialog without changes keeps the range, so the game starts at
        ' question 2 and counts 5 questions.
        Klick(Start.bn_Anzahl_Aufgaben)
        Assert.False(Start.gb_Anzahl_Aufgaben.Visible)
        Assert.Equal(6, CInt(Start.Fragenende))
        Klick(Start.bn_Grundeinstellungen_OK)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.StartsWith("Die Hauptstadt von Deutschland ist B", Blatt.rt_Text.Text)
        Assert.Equal("Beantwortete Fragen: 0 von 5", Blatt.lb_Geloeste_Aufgaben.Text)
    End Sub

    <Fact>
    Sub Level_einstellen()
        Spiel_mit_Katalog()
        Start.LevelEinstellenToolStripMenuItem.PerformClick()
        Assert.True(Start.gb_Level.Visible)
        Start.nd_Level.Value = 10
        Klick(Start.bn_Level)
        Assert.False(Start.gb_Level.Visible)
        ' Level 10 gives a value of 2.0 for moegl_Aufgaben_Minute.
        Assert.Equal(2.0, Start.moegl_Aufgaben_Minute)
    End Sub

    <Fact>
    Sub Info_zeigt_die_Texte()
        Spiel_mit_Spielern()
        Start.ÜberDasLernspielToolStripMenuItem.PerformClick()
        ' While the info text is shown, the game menu is disabled; clicking the text hides it.
        Assert.True(Start.lb_Info1.Visible)
        Assert.Equal(File.ReadAllText("Anweisungen/WSS_Info_1.txt"), Start.lb_Info1.Text)
        Assert.False(Start.LernspielToolStripMenuItem.Enabled)
        Klick(Start.lb_Info1)
        Assert.False(Start.lb_Info1.Visible)
        Start.WeitereProdukteToolStripMenuItem.PerformClick()
        Assert.True(Start.lb_Info2.Visible)
        Assert.Equal(File.ReadAllText("Anweisungen/WSS_Info_2.txt"), Start.lb_Info2.Text)
    End Sub

    <Fact>
    Sub Beenden_schliesst_das_Programm()
        Spiel_starten()
        ' The menu bounds are read from the form in this process, because the clicks go to a
        ' second copy of the program started under mono.
        Dim Menue As Drawing.Rectangle = Start.BeendenToolStripMenuItem1.Bounds
        Dim Programm As Process = Process.Start(New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False})
        ' The window is found by the part of the title before "(".
        Dim Suche As String = "search --onlyvisible --name """ & Start.Text.Split("("c)(0) & """"
        Start.Hide()
        ' Waits up to 30000 ms until xdotool finds a visible window with that title.
        Warten_bis(Function() Ausfuehren("xdotool", Suche) <> "", 30000)
        Dim Fenster As String = Ausfuehren("xdotool", Suche).Split(ChrW(10))(0)
        ' xdotool's --shell output has WINDOW=, X= and Y= on its first three lines, so
        ' Substring(2) strips "X=" and "Y="; the click point is the window origin plus the item's
        ' offset plus half its size.
        Dim Lage() As String = Ausfuehren("xdotool", "getwindowgeometry --shell " & Fenster).Split(ChrW(10))
        Dim X As Integer = CInt(Lage(1).Substring(2)) + Menue.X + Menue.Width \ 2
        Dim Y As Integer = CInt(Lage(2).Substring(2)) + Menue.Y + Menue.Height \ 2
        ' The program is clicked up to 30 times, with a wait of up to one second after each; if it
        ' is still running, it is killed so it does not outlive the test.
        For Versuch As Integer = 1 To 30
            Ausfuehren("xdotool", "mousemove " & X & " " & Y & " click 1")
            If Programm.WaitForExit(1000) Then Exit For
        Next
        Dim Beendet As Boolean = Programm.HasExited
        If Not Beendet Then Programm.Kill()
        Assert.True(Beendet)
        Assert.Equal(0, Programm.ExitCode)
    End Sub

    <Fact>
    Sub Registrierung_lehnt_jede_Kennung_ab()
        Spiel_starten()
        ' Both a short and a 16-character ID are rejected; fields 1 and 4 are cleared, and no
        ' license file is written.
        For Each Kennung As String In {"ABC", "ABCDEFGHIJKLMNOP"}
            Start.tb_ID_1.Text = Kennung
            Start.tb_ID_2.Text = Kennung
            Start.tb_ID_3.Text = Kennung
            Start.tb_ID_4.Text = Kennung
            Klick(Start.bn_ID)
            Assert.Equal("Falsch! Bitte erneut eingeben", Start.gb_Programm_ID.Text)
            Assert.Equal("", Start.tb_ID_1.Text & Start.tb_ID_4.Text)
        Next
        Assert.False(File.Exists(Datenordner() & "\license.wss"))
    End Sub

End Class
