' Würfelspiel auf dem Spielbrett
Public Class SpielbrettTests

    Shared Function Brett() As WindowsApplication1.Spielbrett
        Return Formulare.Spielbrett
    End Function

    Shared Sub Wuerfelspiel_starten()
        Spiel_mit_Katalog("pb_m_2", "pb_w_4")
        Start.GrundeinstellungenToolStripMenuItem.PerformClick()
        Start.rb_Brettspiel_ja.Checked = True
        Klick(Start.bn_Grundeinstellungen_OK)
        Assert.True(Start.Brettspiel)
        Start.Lernspiel_startenMenueItem.PerformClick()
    End Sub

    ' Ein Zug: würfeln, die Frage auf dem Übungsblatt beantworten, zurück zum Brett.
    ' Vorher wird der Spieler so gestellt, dass der Wurf ihn auf das angegebene Feld bringt (0: bleibt, wo er ist).
    Shared Sub Zug(ByVal richtig As Boolean, Optional ByVal Zielfeld As Integer = 0)
        Klick(Brett.bn_Wuerfeln)
        Assert.False(Brett.Visible)
        Assert.True(Blatt.Visible)
        Assert.False(Blatt.bn_Auswertung.Visible)
        If Zielfeld > 0 Then Brett.Position(Brett.Spieler_am_Zug) = CShort(Zielfeld - Brett.Wurf)
        Frage_beantworten(richtig)
        If richtig Then Assert.Equal("Würfelspiel", Blatt.bn_weiter.Text)
        Klick(Blatt.bn_weiter)
        Assert.True(Brett.Visible)
        Assert.False(Blatt.Visible)
    End Sub

    <Fact>
    Sub Zwei_Spieler_wuerfeln_bis_zum_Sieger()
        Wuerfelspiel_starten()
        Assert.True(Brett.Visible)
        Assert.False(Start.Visible)
        Assert.Equal("Mr. Big ist am Zug", Brett.lb_Am_Zug.Text)
        ' richtig: um den Wurf vor (von 9 - Wurf auf Feld 9, kein Ereignisfeld)
        Zug(True, 9)
        Assert.Equal(9, CInt(Brett.Position(1)))
        Assert.Equal("Richtig! Mr. Big zieht " & Brett.Wurf & " Felder vor.", Brett.lb_Meldung.Text)
        Assert.Equal("Lara ist am Zug", Brett.lb_Am_Zug.Text)
        ' falsch: bleibt stehen; das Blatt macht mit der nächsten Frage weiter
        Klick(Brett.bn_Wuerfeln)
        Assert.Equal("Die Hauptstadt von Deutschland ist B_____ .", Blatt.rt_Text.Text)
        Frage_beantworten(False)
        Klick(Blatt.bn_weiter)
        Assert.Equal(0, CInt(Brett.Position(2)))
        Assert.StartsWith("Leider falsch. Lara bleibt stehen.", Brett.lb_Meldung.Text)
        ' Ereignisfeld: noch eine Frage, falsch 4 Felder zurück
        Zug(True, 11)
        Assert.Equal(11, CInt(Brett.Position(1)))
        Assert.True(Brett.Ereignis_gewesen)
        Assert.Equal("Frage", Brett.bn_Wuerfeln.Text)
        Assert.Equal("Mr. Big ist am Zug", Brett.lb_Am_Zug.Text)
        Dim Wurf As Short = Brett.Wurf
        Zug(False)
        Assert.Equal(Wurf, Brett.Wurf)
        Assert.Equal(7, CInt(Brett.Position(1)))
        Assert.False(Brett.Ereignis_gewesen)
        ' Ereignisfeld, richtig: 4 Felder vor
        Zug(True, 17)
        Assert.Equal("Lara ist am Zug", Brett.lb_Am_Zug.Text)
        Zug(True)
        Assert.Equal(21, CInt(Brett.Position(2)))
        ' wer das Ziel erreicht, gewinnt
        Zug(True, 29)
        Assert.Equal(1, CInt(Brett.Gewinner))
        Assert.EndsWith("Mr. Big hat das Ziel erreicht und das Würfelspiel gewonnen!", Brett.lb_Meldung.Text)
        Assert.Equal("Spielende", Brett.bn_Wuerfeln.Text)
        Dim Brett_vorher As WindowsApplication1.Spielbrett = Brett()
        Klick(Brett.bn_Wuerfeln)
        Assert.True(Brett_vorher.IsDisposed)
        Assert.True(Start.Visible)
    End Sub

    <Fact>
    Sub Spielende_auf_dem_Blatt_schliesst_das_Brett()
        Wuerfelspiel_starten()
        Dim Brett_vorher As WindowsApplication1.Spielbrett = Brett()
        Klick(Brett.bn_Wuerfeln)
        Klick(Blatt.bn_Ende)
        Blatt.rb_ja.Checked = True
        Klick(Blatt.bn_Schluss)
        Assert.True(Brett_vorher.IsDisposed)
        Assert.True(Start.Visible)
    End Sub

End Class
