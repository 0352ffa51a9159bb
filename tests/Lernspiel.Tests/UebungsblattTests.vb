' Übungsblatt, Testmodus mit Zeitgrenze, Sprache
Public Class UebungsblattTests

    ''' <summary>
    ''' The path is relative to the current directory, which Spiel_starten sets to the test binary
    ''' folder.
    ''' </summary>
    Function Anweisung(ByVal Nummer As Integer) As String
        Return File.ReadAllText("Anweisungen/Uebung_" & Nummer & ".txt")
    End Function

    <Fact>
    Sub Ankreuzen_mit_OK_wertet_nur_die_Auswahlfrage()
        Spiel_mit_Katalog()
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.True(Blatt.Visible)
        Assert.Equal("Übungen: Fachgebiet Erdkunde, Fragenkatalog Deutschland", Blatt.Text)
        Assert.Equal("Welche Städte liegen in Deutschland?", Blatt.lb_MC_Frage.Text)
        Assert.Equal("1. Frage: Lieber Mr. Big" & Anweisung(3), Blatt.lb_Aufforderung.Text)
        ' Checking before anything is ticked is expected to produce instruction 7 rather than an
        ' evaluation.
        Klick(Blatt.bn_Loesung)
        Assert.Equal(Anweisung(7), Blatt.lb_Aufforderung.Text)
        Frage_beantworten(True)
        Assert.StartsWith("Richtig, Mr. Big", Blatt.lb_Aufforderung.Text)
        Assert.False(Blatt.lb_Lueckenwort_1.Visible)
        Assert.Equal("4 Punkte", Blatt.lb_Punkte.Text)
        Assert.Equal("Beantwortete Fragen: 1 von 6", Blatt.lb_Geloeste_Aufgaben.Text)
    End Sub

    <Fact>
    Sub Zuordnen_nach_drei_falschen_Versuchen_kommt_die_Loesung()
        Spiel_mit_Katalog()
        Start.Lernspiel_startenMenueItem.PerformClick()
        ' Two answered questions lead to the third one, the assignment question, which shows an
        ' image and runs Timer2.
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Assert.StartsWith("Ordne jedem Fluss", Blatt.lb_MC_Frage.Text)
        Assert.False(Blatt.lb_Kreuz1.Visible)
        Assert.NotNull(Blatt.pb_Zusatz.Image)
        Assert.True(Blatt.Timer2.Enabled)
        ' Each attempt types "A" into all four boxes, waits for Timer2 to stop, and then checks.
        ' Attempts 1 and 2 expect instruction 8; the third shows the solution with instruction 13.
        For Versuch As Integer = 1 To 3
            For Each Eingabe As TextBox In {Blatt.tb_Kreuz1, Blatt.tb_Kreuz2, Blatt.tb_Kreuz3, Blatt.tb_Kreuz4}
                Eingabe.Text = "A"
            Next
            Assert.True(Warten_bis(Function() Not Blatt.Timer2.Enabled))
            Klick(Blatt.bn_Loesung)
            If Versuch < 3 Then Assert.Equal(Anweisung(8) & " lieber Mr. Big!", Blatt.lb_Aufforderung.Text)
        Next
        Assert.Equal(Anweisung(13) & vbCr & " lieber Mr. Big!", Blatt.lb_Aufforderung.Text)
        Dim Loesung As String = ""
        For i As Integer = 1 To 4
            ' Each answer label shows a river, and its position in Rhein, Elbe, Main, Donau gives
            ' the expected letter; for example, a label showing Main yields "C".
            Loesung &= "ABCD"(Array.IndexOf({"Rhein", "Elbe", "Main", "Donau"}, Element(Blatt, "lb_MC_Antwort_" & i).Text))
        Next
        Assert.Equal(Loesung, Blatt.tb_Kreuz1.Text & Blatt.tb_Kreuz2.Text & Blatt.tb_Kreuz3.Text & Blatt.tb_Kreuz4.Text)
        Assert.Equal("6 Punkte", Blatt.lb_Punkte.Text)
    End Sub

    <Fact>
    Sub Lueckentext_durch_Anklicken()
        Spiel_mit_Spielern()
        Luecke_am_Textende()
        Katalog_oeffnen()
        Start.Lernspiel_startenMenueItem.PerformClick()
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____", Blatt.rt_Text.Text)
        Assert.Equal("2. Frage: Lieber Mr. Big" & Anweisung(6), Blatt.lb_Aufforderung.Text)
        Dim Woerter As New List(Of String)
        For i As Integer = 1 To 6
            Woerter.Add(Element(Blatt, "lb_Lueckenwort_" & i).Text)
        Next
        Woerter.Sort()
        ' The six labels hold three candidate words and three blank "   " labels, sorted here so
        ' that their random order does not matter.
        Assert.Equal({"   ", "   ", "   ", "Berlin", "Bonn", "Bremen"}, Woerter)
        Dim Bonn As Control = Nothing
        For i As Integer = 1 To 6
            If Element(Blatt, "lb_Lueckenwort_" & i).Text = "Bonn" Then Bonn = Element(Blatt, "lb_Lueckenwort_" & i)
        Next
        Klick(Bonn)
        Assert.Equal(Anweisung(8) & " lieber Mr. Big!", Blatt.lb_Aufforderung.Text)
        ' A wrongly clicked word is disabled, so Frage_beantworten skips it when it searches for
        ' an enabled label.
        Assert.False(Bonn.Enabled)
        Frage_beantworten(True)
        Assert.Equal("Die Hauptstadt von Deutschland ist Berlin", Blatt.rt_Text.Text)
        Assert.StartsWith("Richtig, Mr. Big", Blatt.lb_Aufforderung.Text)
        Assert.Equal("6 Punkte", Blatt.lb_Punkte.Text)
        Klick(Blatt.bn_weiter)
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Frage_beantworten(True)
        Assert.Equal("Deutschland hat 16 Bundesländer . Das höchste Gebirge sind die Alpen .", Blatt.rt_Text.Text)
        Assert.Equal("18 Punkte", Blatt.lb_Punkte.Text)
    End Sub

    <Fact>
    Sub Lueckenwort_schreiben_mit_und_ohne_Rechtschreibpruefung()
        ' Each pass starts a fresh game. lb_Lueckenwort switches to typing mode. With the spelling
        ' check on, "berlin" is rejected; with it off, it is accepted and shown as "Berlin".
        For Each Pruefung As Boolean In {True, False}
            Spiel_mit_Katalog()
            Klick(Start.lb_Lueckenwort)
            If Pruefung Then Klick(Start.lb_Rechtschreiben)
            Start.Lernspiel_startenMenueItem.PerformClick()
            Frage_beantworten(True) : Klick(Blatt.bn_weiter)
            Assert.True(Blatt.tb_Lueckenwort_1.Visible)
            Assert.False(Blatt.lb_Lueckenwort_1.Visible)
            Klick(Blatt.bn_Loesung)
            Assert.Equal(Anweisung(9), Blatt.lb_Aufforderung.Text)
            Blatt.tb_Lueckenwort_1.Text = "berlin"
            Klick(Blatt.bn_Loesung)
            If Pruefung Then
                Assert.Equal(Anweisung(8) & " lieber Mr. Big!", Blatt.lb_Aufforderung.Text)
                Blatt.tb_Lueckenwort_1.Text = "Berlin"
                Klick(Blatt.bn_Loesung)
            End If
            Assert.StartsWith("Richtig, Mr. Big", Blatt.lb_Aufforderung.Text)
            Assert.Equal("Berlin", Blatt.tb_Lueckenwort_1.Text)
        Next
    End Sub

    <Fact>
    Sub Ein_Versuch_zeigt_gleich_die_Loesung()
        Spiel_mit_Katalog()
        ' lb_LoesungsV is expected to allow only one attempt, so a wrong tick shows the solution
        ' at once and scores 0 points.
        Klick(Start.lb_LoesungsV)
        Assert.False(Start.Aufgaben_wiederholen)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Klick(Blatt.lb_Kreuz2)
        Klick(Blatt.bn_Loesung)
        Assert.Equal(Anweisung(13) & vbCr & " lieber Mr. Big!", Blatt.lb_Aufforderung.Text)
        Assert.True(Blatt.bn_weiter.Visible)
        Assert.Equal("0 Punkte", Blatt.lb_Punkte.Text)
    End Sub

    <Fact>
    Sub Falsch_beantwortete_Frage_kommt_wieder()
        Spiel_mit_Katalog()
        ' The radio buttons are set first and then confirmed through the Grundeinstellungen
        ' dialog. The question answered wrongly is expected again after the next three questions.
        Start.rb_Fragen_wiederholen_ja.Checked = True
        Start.rb_1_Versuch.Checked = True
        Start.GrundeinstellungenToolStripMenuItem.PerformClick()
        Klick(Start.bn_Grundeinstellungen_OK)
        Assert.True(Start.Fragen_wiederholen)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Frage_beantworten(False) : Klick(Blatt.bn_weiter)
        Assert.StartsWith("Deutschland hat 16", Blatt.rt_Text.Text)
        For i As Integer = 1 To 3
            Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Next
        Assert.Equal("Welche Städte liegen in Deutschland?", Blatt.lb_MC_Frage.Text)
    End Sub

    <Fact>
    Sub Mehrere_Spieler_kommen_der_Reihe_nach_dran()
        ' Questions continue in catalog order across the players. Lara's first question is the
        ' second catalog question, and each player keeps their own score.
        Spiel_mit_Katalog("pb_m_2", "pb_w_4")
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.True(Blatt.lb_Prof2.Visible)
        Assert.Equal("Lara", Blatt.lb_Prof2.Text)
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Assert.Equal("1. Frage: Liebe Lara" & Anweisung(6), Blatt.lb_Aufforderung.Text)
        Assert.Equal("0 Punkte", Blatt.lb_Punkte.Text)
        Frage_beantworten(True) : Klick(Blatt.bn_weiter)
        Assert.StartsWith("2. Frage: Lieber Mr. Big", Blatt.lb_Aufforderung.Text)
        Assert.Equal("4 Punkte", Blatt.lb_Punkte.Text)
    End Sub

    <Fact>
    Sub Test_mit_Zeitgrenze()
        Spiel_mit_Katalog()
        Start.UebungenToolStripMenuItem1.PerformClick()
        Assert.Equal("Testmodus", Start.UebungenToolStripMenuItem1.Text)
        ' eine neue Spielerwahl im Testmodus bietet keine Fragenwiederholung an
        Start.SpielerToolStripMenuItem1.PerformClick()
        Spieler_waehlen(Start.pb_m_2)
        Assert.False(Start.gb_Fragen_wiederholen.Enabled)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.True(Start.gb_Zeit.Visible)
        Start.nd_Zeitwahl.Value = 2
        Klick(Start.bn_Zeitwahl)
        Assert.Equal("Test: Fachgebiet Erdkunde, Fragenkatalog Deutschland", Blatt.Text)
        Assert.Equal("Lieber Mr. Big: noch 2 min 0 s", Blatt.lb_Zeitanzeige.Text)
        Frage_beantworten(True)
        ' Setting element 1 of the private time array to 0 forces the time-out on the next
        ' bn_weiter without waiting two minutes.
        CType(Feld(Blatt, "Zeit_pro_Spieler"), Integer())(1) = 0
        Klick(Blatt.bn_weiter)
        Assert.Equal("Lieber Mr. Big" & Anweisung(15), Blatt.lb_Aufforderung.Text)
        ' With only one player, the next-player button leads straight to the evaluation.
        Klick(Blatt.bn_Naechster_Spieler)
        Assert.True(Blatt.bn_Auswertung.Visible)
        Assert.Equal(Anweisung(14), Blatt.lb_Aufforderung.Text)
    End Sub

    <Fact>
    Sub Sprache_bewegt_die_Sprechfigur()
        Spiel_mit_Katalog()
        ' lb_Musik turns on speech. Timer1 runs while the figure speaks, and pb_Hinweis shows an
        ' image only during that time.
        Klick(Start.lb_Musik)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.True(Blatt.Timer1.Enabled)
        Assert.True(Warten_bis(Function() Blatt.pb_Hinweis.Image IsNot Nothing))
        Assert.True(Warten_bis(Function() Not Blatt.Timer1.Enabled))
        Assert.Null(Blatt.pb_Hinweis.Image)
        ' Lob, Fehler und Lösung sprechen mit eigenen Tönen
        Frage_beantworten(True)
        Assert.True(Blatt.Timer1.Enabled)
        Klick(Blatt.bn_weiter)
        Assert.True(Warten_bis(Function() Not Blatt.Timer1.Enabled))
        ' In clicking mode the wrong word Bonn is expected to restart speech, as do praise and the
        ' shown solution.
        Klick(Array.Find({Blatt.lb_Lueckenwort_1, Blatt.lb_Lueckenwort_2, Blatt.lb_Lueckenwort_3, Blatt.lb_Lueckenwort_4, Blatt.lb_Lueckenwort_5, Blatt.lb_Lueckenwort_6}, Function(l) l.Text = "Bonn"))
        Assert.True(Blatt.Timer1.Enabled)
        Frage_beantworten(False)
        Assert.True(Blatt.Timer1.Enabled)
    End Sub

End Class
