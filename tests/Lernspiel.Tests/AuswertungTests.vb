' Auswertung: Ergebnis je Spieler, Lob, Datei, Druck
Public Class AuswertungTests

    ''' <summary>
    ''' Returns the first open evaluation form, or Nothing when none is open; callers use the result
    ''' directly, so they may only call this after bn_Auswertung has been clicked.
    ''' </summary>
    Shared Function Auswertung() As WindowsApplication1.Auswertung
        For Each f As Form In Application.OpenForms
            If TypeOf f Is WindowsApplication1.Auswertung Then Return CType(f, WindowsApplication1.Auswertung)
        Next
        Return Nothing
    End Function

    ' Spieler 1 beantwortet alles richtig, Spieler 2 lässt sich jede Lösung zeigen.
    Shared Sub Blatt_durchspielen()
        ' The loop stops only when the evaluation button appears, so the number of rounds follows
        ' the catalog length; S_Zaehler = 1 makes the first player answer correctly.
        Start.Lernspiel_startenMenueItem.PerformClick()
        Do Until Blatt.bn_Auswertung.Visible
            Frage_beantworten(Blatt.S_Zaehler = 1)
            Klick(Blatt.bn_weiter)
        Loop
        Klick(Blatt.bn_Auswertung)
    End Sub

    <Fact>
    Sub Auswertung_je_Spieler_mit_Lob_und_Ergebnisdatei()
        Spiel_mit_Katalog("pb_m_2", "pb_w_4")
        Klick(Start.lb_Musik)
        Blatt_durchspielen()
        Dim a As WindowsApplication1.Auswertung = Auswertung()
        Assert.True(a.Visible)
        Assert.False(Blatt.Visible)
        ' Only the start and the end of the text are compared, so whatever stands between "Am "
        ' and the subject is not fixed by this test.
        Assert.StartsWith("Lieber Mr. Big," & vbCr & vbCr & "Am ", a.lb_Auswertung.Text)
        Assert.EndsWith("Fachgebiet Erdkunde, Fragenkatalog Deutschland von 6 Fragen 6 Fragen  richtig beantwortet, das sind 100 Prozent.", a.lb_Auswertung.Text)
        ' The first player scores 100 percent and gets the note from Auswertung_1.txt; the second
        ' player scores 0 percent and gets Auswertung_4.txt.
        Assert.Equal(File.ReadAllText("Anweisungen/Auswertung_1.txt"), a.lb_Note.Text)
        Assert.True(a.Timer1.Enabled)
        Assert.False(a.bn_Neues_Spiel.Visible)
        Assert.False(a.pb_Lob.Visible)
        Assert.False(a.gb_fertig.Visible)
        Assert.Equal(New Drawing.Size(790, 566), a.ClientSize)
        ' über 93 Prozent erst das Lob, ein Klick darauf führt weiter
        Klick(a.bn_Weiter)
        ' Once the praise picture is shown, bn_Weiter is hidden, so the only way on to the next
        ' player is the button on the picture.
        Assert.True(a.pb_Lob.Visible)
        Assert.Equal("Gratuliere, lieber Mr. Big," & vbCr & "eine Spitzenleistung!!!", a.lb_Note.Text)
        Assert.False(a.bn_Weiter.Visible)
        Klick(a.pb_Lob_bn)
        Assert.False(a.pb_Lob.Visible)
        Assert.StartsWith("Liebe Lara,", a.lb_Auswertung.Text)
        Assert.EndsWith("von 6 Fragen 0 Fragen  richtig beantwortet, das sind 0 Prozent.", a.lb_Auswertung.Text)
        Assert.Equal(File.ReadAllText("Anweisungen/Auswertung_4.txt"), a.lb_Note.Text)
        ' For the last player, bn_Weiter is disabled and the new-game button appears instead.
        Assert.False(a.bn_Weiter.Enabled)
        Assert.True(a.bn_Neues_Spiel.Visible)
        ' Ergebnis als Textdatei
        Dim Datei As String = Path.Combine(Environ("PUBLIC"), "Ergebnis.txt")
        ' The answer for the save dialog is queued before the menu click, because the dialog opens
        ' inside that click.
        Dialog_beantworten(Sub(f) Dialogwahl(f, Datei))
        a.DateiToolStripMenuItem.PerformClick()
        ' The lines are trimmed and checked with Contains, so padding and the position of the
        ' other lines do not matter.
        Dim Zeilen() As String = Array.ConvertAll(File.ReadAllLines(Datei), Function(z) z.Trim())
        Assert.Equal("Liebe Lara,", Zeilen(0))
        Assert.Contains("Nicht korrekt beantwortete Fragen:", Zeilen)
        Assert.Contains("Frage 1, Frage 2, Frage 3, Frage 4, Frage 5, Frage 6,", Zeilen)
        ' Saving shows the gb_fertig box and disables the new-game button until bn_fertig is
        ' clicked.
        Assert.True(a.gb_fertig.Visible)
        Assert.False(a.bn_Neues_Spiel.Enabled)
        Klick(a.bn_fertig)
        Assert.True(a.bn_Neues_Spiel.Enabled)
        Assert.False(a.bn_Weiter.Enabled)
        ' neues Spiel
        Klick(a.bn_Neues_Spiel)
        ' Starting a new game disposes the evaluation form and shows the start form again.
        Assert.True(a.IsDisposed)
        Assert.True(Start.Visible)
    End Sub

    ' Zehn Fragen: die falsch beantwortete Frage 1 gilt nicht als richtig, weil Frage 10 richtig ist.
    <Fact>
    Sub Frage_1_falsch_und_Frage_10_richtig()
        Spiel_mit_Katalog()
        EditorTests.Editor_oeffnen()
        Dim Ed As WindowsApplication1.Editor = Formulare.Editor
        Ed.FrageKopierenToolStripMenuItem.PerformClick()
        Klick(Ed.bn_kopiert)
        ' The question is copied once and pasted four times, so the catalog grows from 6 to 10
        ' questions, which the assert after reopening checks.
        For i As Integer = 1 To 4
            Ed.AusDerZwischenablageToolStripMenuItem.PerformClick()
            Klick(Ed.bn_kopiert)
        Next
        EditorTests.Speichern_unter("Erdkunde", "Zehn Fragen")
        Klick(Ed.bn_kopiert)
        Ed.BeendenToolStripMenuItem1.PerformClick()
        Katalog_oeffnen("Erdkunde", "Zehn Fragen")
        Assert.Equal(10, CInt(Start.Nummer_letzte_Frage))
        Start.Lernspiel_startenMenueItem.PerformClick()
        Do Until Blatt.bn_Auswertung.Visible
            ' The Fragenzaehler field is above 1 from the second question on, so only question 1
            ' is answered wrongly.
            Frage_beantworten(CShort(Feld(Blatt, "Fragenzaehler")) > 1)
            Klick(Blatt.bn_weiter)
        Loop
        Klick(Blatt.bn_Auswertung)
        Dim Datei As String = Path.Combine(Environ("PUBLIC"), "Ergebnis.txt")
        Dialog_beantworten(Sub(f) Dialogwahl(f, Datei))
        Auswertung().DateiToolStripMenuItem.PerformClick()
        Dim Zeilen() As String = Array.ConvertAll(File.ReadAllLines(Datei), Function(z) z.Trim())
        ' Exactly "Frage 1," must follow the header, even though question 10, whose number also
        ' begins with 1, was answered correctly.
        Assert.Equal("Frage 1,", Zeilen(Array.IndexOf(Zeilen, "Nicht korrekt beantwortete Fragen:") + 1))
    End Sub

    <Fact>
    Sub Auswertung_drucken()
        Spiel_mit_Katalog()
        Blatt_durchspielen()
        Dim a As WindowsApplication1.Auswertung = Auswertung()
        ' The preview dialog is handled by Vorschau_lesen, which records the page count checked on
        ' the next line.
        Dialog_beantworten(AddressOf Vorschau_lesen)
        a.VorschauToolStripMenuItem.PerformClick()
        Assert.Equal(1, Vorschauseiten)
        Dialog_beantworten(AddressOf Dialog_OK)
        ' Gedruckt returns the text printed during the given action; the print dialog is answered
        ' with OK beforehand.
        Dim Text As String = Gedruckt(Sub() a.DruckerToolStripMenuItem.PerformClick())
        Assert.Contains("Lieber Mr. Big,", Text)
        Assert.Contains("Richtig beantwortete Fragen:", Text)
    End Sub

End Class
