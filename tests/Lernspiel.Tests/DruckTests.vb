' Arbeitsblatt drucken, Hilfe
Public Class DruckTests

    <Fact>
    Sub Arbeitsblatt_mit_gewaehlten_Fragen_und_Loesungen()
        Spiel_mit_Spielern()
        Luecke_am_Textende()
        Katalog_oeffnen()
        ' This menu switches the output to the printer, so starting the game builds a worksheet
        ' and hides the answer button.
        Start.AufgabenDruckenToolStripMenuItem.PerformClick()
        Assert.True(Start.Ausgabe_Drucker)
        Start.Lernspiel_startenMenueItem.PerformClick()
        Assert.False(Blatt.bn_Antwort.Visible)
        ' Fragen 1, 2 und 4 kommen auf das Blatt
        For Each Aufnehmen As Boolean In {True, True, False, True, False, False}
            Assert.StartsWith("Frage ", Blatt.lb_Aufforderung.Text)
            Klick(If(Aufnehmen, Blatt.bn_Loesung, Blatt.bn_weiter))
        Next
        ' After the last question, the title box appears; confirming a title brings up the menu.
        Assert.True(Blatt.gb_Titel_Arbeitsblatt.Visible)
        Blatt.tb_Titel_Arbeitsblatt.Text = "Probe Erdkunde"
        Klick(Blatt.bn_Titel_Arbeitsblatt)
        Assert.True(Blatt.MenuStrip1.Visible)
        Dialog_beantworten(AddressOf Vorschau_lesen)
        Blatt.VorschauToolStripMenuItem.PerformClick()
        Assert.Equal(1, Vorschauseiten)
        Dialog_beantworten(AddressOf Dialog_OK)
        Dim Text As String = Gedruckt(Sub() Blatt.DruckenToolStripMenuItem.PerformClick())
        Assert.Contains("Probe Erdkunde", Text)
        Assert.Contains("Welche Städte liegen in Deutschland?", Text)
        Assert.Contains("Lückenwörter:", Text)
        Assert.Contains("Deutschland hat 16", Text)
        Assert.DoesNotContain("Ordne jedem Fluss", Text)
        Assert.DoesNotContain("Rhein mündet", Text)
        ' Only three questions are on the sheet, so no "4." appears even though catalog question 4
        ' was chosen.
        Assert.DoesNotContain("4.", Text)
        Dialog_beantworten(AddressOf Dialog_OK)
        Text = Gedruckt(Sub() Blatt.DruckenLoesungenToolStripMenuItem.PerformClick())
        ' The solution print shows the gap words in angle brackets.
        Assert.Contains("<Berlin>", Text)
        Assert.Contains("<Bundesländer>", Text)
    End Sub

    <Fact>
    Sub Arbeitsblatt_ohne_Fragen()
        Spiel_mit_Katalog()
        Start.AufgabenDruckenToolStripMenuItem.PerformClick()
        Start.Lernspiel_startenMenueItem.PerformClick()
        ' Skipping all six questions leaves nothing selected, so the sheet shows a message and no
        ' title box.
        For i As Integer = 1 To 6
            Klick(Blatt.bn_weiter)
        Next
        Assert.Equal("Keine Fragen ausgewählt! Bitte auf 'Beenden' klicken", Blatt.lb_Aufforderung.Text)
        Assert.False(Blatt.gb_Titel_Arbeitsblatt.Visible)
    End Sub

    <Fact>
    Sub Hilfe_zeigt_blaettert_und_druckt()
        Spiel_mit_Katalog()
        Start.HilfeToolStripMenuItem.PerformClick()
        Dim Hilfe As WindowsApplication1.Lernspielhilfe = Formulare.Lernspielhilfe
        Assert.True(Hilfe.Visible)
        ' The help opens on the start page; one step forward and then three back lands on
        ' "Editor-Beenden", following the order of the help's page list.
        Assert.Equal("Lernspiel_starten", Hilfe.cb_Inhalt.Text)
        Assert.NotNull(Hilfe.pb_Hilfe.Image)
        Klick(Hilfe.bn_vor)
        Assert.Equal("Fragenkatalog öffnen", Hilfe.cb_Inhalt.Text)
        Klick(Hilfe.bn_zurueck) : Klick(Hilfe.bn_zurueck) : Klick(Hilfe.bn_zurueck)
        Assert.Equal("Editor-Beenden", Hilfe.cb_Inhalt.Text)
        Hilfe.cb_Inhalt.SelectedItem = "Würfelspiel"
        Assert.Equal("Würfelspiel", Hilfe.cb_Inhalt.Text)
        Dialog_beantworten(AddressOf Dialog_OK)
        ' The OK answer for the print dialog is queued first, then the text printed by bn_Drucken
        ' is captured.
        Dim Text As String = Gedruckt(Sub() Klick(Hilfe.bn_Drucken))
        Assert.Contains("Hilfe zu: Würfelspiel", Text)
        Klick(Hilfe.bn_Ende)
        Assert.True(Hilfe.IsDisposed)
        ' die Hilfe des Übungsblatts zeigt die Seite der aktuellen Frage
        Start.Lernspiel_startenMenueItem.PerformClick()
        ' Question 1 of this catalog is multiple choice, so the help called from the sheet opens
        ' the multiple-choice exercise page.
        Klick(Blatt.bn_Programmhilfe)
        Assert.Equal("Übung-Multiple-Choice", Formulare.Lernspielhilfe.cb_Inhalt.Text)
    End Sub

End Class
