''' <summary>
''' Shows help topics as pictures: each entry in cb_Inhalt is a topic whose text is also the name of
''' a JPEG under Pfad\Hilfe, which is loaded into pb_Hilfe. On load the entries are copied into
''' Inhalt. The caller's Hilfekennung code then picks the starting topic in Anfangswerte, which
''' finds that topic's position with Nummer_feststellen. Hilfenummer is the shared position: the
''' list selection, the back and forward buttons and printing all read or set it. Hilfe_aufrufen
''' turns that position into the shown text and picture, and printing sends the current topic's
''' title and picture to a single page.
''' </summary>
Public Class Lernspielhilfe
    ''' <summary>
    ''' Copy of the topic list in list order. With bounds 0 to 60 it takes at most 61 entries, and
    ''' Max_Hilfenummer is the last index filled.
    ''' </summary>
    Private Inhalt(60) As String
    Private Pfad As String
    ''' <summary>
    ''' Index into Inhalt of the topic on screen. The navigation buttons wrap it between 0 and
    ''' Max_Hilfenummer.
    ''' </summary>
    Private Hilfenummer As Short
    Private Max_Hilfenummer As Short
    ''' <summary>
    ''' Topic code set by the opener before the form is shown. Anfangswerte maps it to a topic, and
    ''' 0 means no code was given.
    ''' </summary>
    Friend Hilfekennung As Short


    Private Sub Lernspielhilfe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Hilfe_kurziel As String

        ' The base folder is read once at load, so the help pictures are looked up under the path
        ' the start form held at that moment.
        Pfad = Form_Start.Pfad
        Max_Hilfenummer = 0
        For Each Hilfe_kurziel In cb_Inhalt.Items
            ' Max_Hilfenummer doubles as the running index, so entry i lands in Inhalt(i). After
            ' the loop it equals the entry count, hence the minus one below.
            Inhalt(Max_Hilfenummer) = cb_Inhalt.Items(Max_Hilfenummer)
            Max_Hilfenummer = Max_Hilfenummer + 1
        Next
        ' Now the last valid index: 25 entries give 24, and an empty list gives -1.
        Max_Hilfenummer = Max_Hilfenummer - 1

        If Hilfekennung = 0 Then 'Falls nicht definiert, Hilfeinhalt Lernspiel_starten anzeigen
            Hilfekennung = 11
        End If
        ' Must run after the copy above, since Anfangswerte ends by searching Inhalt for the
        ' chosen topic.
        Anfangswerte()

    End Sub
    ''' <summary>
    ''' Codes are grouped by menu: tens for the menu areas, 72 and 82 to 84 for editor topics, and
    ''' 810 to 816 for editor subtopics. A code with no Case leaves both the text and the picture as
    ''' they were, and the final search then uses whatever text the box shows.
    ''' </summary>
    Sub Anfangswerte()
        Select Case Hilfekennung
            ' Reached only when Anfangswerte runs with Hilfekennung still 0; the Load path rules
            ' this out by setting 11 first.
            Case 0 'Unterprogramm für die Hilfeauswahl ohne Anfangswert 11
                cb_Inhalt.Text = "Start_Lernspiel"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Start_Lernspiel.jpg")

            Case 10 'Unterprogramm für die Hilfeauswahl ohne Anfangswert 11
                cb_Inhalt.Text = "Start_Lernspiel"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Start_Lernspiel.jpg")

            Case 11 'Unterprogramm für die Hilfeauswahl mit Anfangswert 11
                cb_Inhalt.Text = "Lernspiel_starten"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Lernspiel_starten.jpg")
                'Menüpunkt Datei
            Case 12
                cb_Inhalt.Text = "Fragenkatalog öffnen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Fragenkatalog öffnen.jpg")
            Case 13
                ' The same code shows editing help once a catalogue is loaded in the start form,
                ' and creation help otherwise.
                If Form_Start.Datei_geladen = True Then
                    cb_Inhalt.Text = "Fragenkatalog bearbeiten"
                    pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Fragenkatalog bearbeiten.jpg")
                Else
                    cb_Inhalt.Text = "Fragenkatalog erstellen"
                    pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Fragenkatalog erstellen.jpg")
                End If
            Case 20
                cb_Inhalt.Text = "Übungsmodus"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Übungsmodus.jpg")
            Case 31
                cb_Inhalt.Text = "Auswahl der Mitspieler"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Auswahl der Mitspieler.jpg")
            Case 32
                cb_Inhalt.Text = "Arbeitsblatt drucken_Einstellungen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Arbeitsblatt drucken_Einstellungen.jpg")
            Case 33
                cb_Inhalt.Text = "Level einstellen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Level einstellen.jpg")
            Case 34
                cb_Inhalt.Text = "Grundeinstellungen_1"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Grundeinstellungen_1.jpg")
            Case 40
                cb_Inhalt.Text = "Info"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Info.jpg")
            Case 41
                cb_Inhalt.Text = "Über das Lernspiel"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Über das Lernspiel.jpg")
            Case 42
                cb_Inhalt.Text = "Weitere Produkte"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Weitere Produkte.jpg")

            Case 50
                cb_Inhalt.Text = "Übung-Lückentext"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Übung-Lückentext.jpg")
            Case 51
                cb_Inhalt.Text = "Arbeitsblatt drucken_Übungen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Arbeitsblatt drucken_Übungen.jpg")
            Case 52
                cb_Inhalt.Text = "Übung-Multiple-Choice"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Übung-Multiple-Choice.jpg")
            Case 53
                cb_Inhalt.Text = "Übung-beendet"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Übung-beendet.jpg")
            Case 54
                cb_Inhalt.Text = "Arbeitsblatt drucken_Titel"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Arbeitsblatt drucken_Titel.jpg")
            Case 55
                cb_Inhalt.Text = "Arbeitsblatt drucken"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Arbeitsblatt drucken.jpg")
            Case 61
                cb_Inhalt.Text = "Auswertung-Übung"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Auswertung-Übung.jpg")
            Case 62
                cb_Inhalt.Text = "Auswertung-Test"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Auswertung-Test.jpg")
                'Menüpunkt Editor
            Case 72
                cb_Inhalt.Text = "Editor-Datei"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Datei.jpg")
            Case 810
                cb_Inhalt.Text = "Editor-bearbeiten"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-bearbeiten.jpg")
            Case 811
                cb_Inhalt.Text = "Editor-Frage erstellen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Frage erstellen.jpg")
            Case 812
                cb_Inhalt.Text = "Editor-Multiple Choice erstellen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Multiple Choice erstellen.jpg")
            Case 813
                cb_Inhalt.Text = "Editor-Lückentext erstellen"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Lückentext erstellen.jpg")
            Case 814
                cb_Inhalt.Text = "Editor-Multiple Choice bearbeiten"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Multiple Choice bearbeiten.jpg")
            Case 815
                cb_Inhalt.Text = "Editor-Lückentext bearbeiten"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Lückentext bearbeiten.jpg")
            Case 816
                cb_Inhalt.Text = "Editor-Frage erstellen_1"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Frage erstellen_1.jpg")

            Case 82
                cb_Inhalt.Text = "Editor-Zugriffskennwort ändern"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Zugriffskennwort ändern.jpg")
            Case 83
                cb_Inhalt.Text = "Editor-Umblättern"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Umblättern.jpg")
            Case 84
                cb_Inhalt.Text = "Editor-Grafik bearbeiten"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Editor-Grafik bearbeiten.jpg")
            Case 9
                cb_Inhalt.Text = "Würfelspiel"
                pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\Würfelspiel.jpg")

        End Select
        ' Syncs Hilfenummer with the topic just shown so the buttons step on from there. If the
        ' text is not in the list, the search yields 0 and navigation starts from the first entry.
        Hilfenummer = Nummer_feststellen(cb_Inhalt.Text)
    End Sub

    Private Sub cb_Inhalt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Inhalt.SelectedIndexChanged
        ' Relies on the list order matching Inhalt, which the copy in Lernspielhilfe_Load ensures.
        Hilfenummer = cb_Inhalt.SelectedIndex
        Hilfe_aufrufen()
    End Sub
    Sub Hilfe_aufrufen()
        ' Resets the box text from Inhalt, and SelectAll leaves it highlighted.
        cb_Inhalt.Text = Inhalt(Hilfenummer)
        cb_Inhalt.SelectAll()
        ' The file name is the topic text plus ".jpg", so every list entry needs a file of exactly
        ' that name under Pfad\Hilfe. Bild_laden throws if the file is missing.
        pb_Hilfe.Image = Bild_laden(Pfad & "\Hilfe\" & Inhalt(Hilfenummer) & ".jpg")

    End Sub

    ''' <summary>
    ''' Linear search that returns the index of the first entry equal to Text, so a duplicate topic
    ''' name always resolves to its first position. With no As clause it returns Object. On no match
    ''' it returns Nothing, which becomes 0 when stored in the Short Hilfenummer.
    ''' </summary>
    Function Nummer_feststellen(ByVal Text As String)
        Dim x As Short
        For x = 0 To Max_Hilfenummer
            If Inhalt(x) = Text Then
                Nummer_feststellen = x
                Exit For
            End If
        Next
    End Function

    Sub Leer()
        Dim COMmerker As Object = cb_Inhalt.SelectedItem
    End Sub

    Private Sub bn_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_zurueck.Click
        ' Stepping back from the first entry wraps to the last; for example, with 20 entries index
        ' 0 goes to 19.
        If Hilfenummer > 0 Then
            Hilfenummer = Hilfenummer - 1
        Else
            Hilfenummer = Max_Hilfenummer
        End If
        Hilfe_aufrufen()
    End Sub

    Private Sub bn_vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_vor.Click
        ' Stepping forward past the last entry wraps to 0, mirroring the back button.
        If Hilfenummer < Max_Hilfenummer Then
            Hilfenummer = Hilfenummer + 1
        Else
            Hilfenummer = 0
        End If
        Hilfe_aufrufen()

    End Sub

    'code for printing PrintDocument Class
    Sub Datei_drucken()
        ' Ties the dialog to the PrintDocument so the printer settings chosen there apply to it.
        PD_Dialog.Document = Hilfe_drucken
        PD_Dialog.AllowPrintToFile = False
        Dim result As DialogResult = PD_Dialog.ShowDialog ' erzeugt den PrintDialog standardmäßig

        If result = Windows.Forms.DialogResult.OK Then
            ' Print raises PrintPage, which draws the current topic. Cancelling the dialog prints
            ' nothing.
            Hilfe_drucken.Print()
        End If
    End Sub

    ''' <summary>
    ''' Draws one page: the title at the top-left margin, and the picture 50 units lower at its own
    ''' size, not scaled to the margins. HasMorePages stays false, so only a single page is printed.
    ''' </summary>
    Private Sub Hilfe_drucken_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Hilfe_drucken.PrintPage
        Dim PositionX, PositionY As Single
        Dim myFont As New Font("Microsoft Sans Serif", 12)
        PositionX = e.MarginBounds.Left
        PositionY = e.MarginBounds.Top
        'Kopfzeile
        e.Graphics.DrawString("Hilfe zu: " & Inhalt(Hilfenummer), myFont, Brushes.Black, PositionX, PositionY)
        e.Graphics.DrawImage(pb_Hilfe.Image, PositionX, PositionY + 50)
        ' Only the font is created here, so only it is disposed; the image still belongs to
        ' pb_Hilfe.
        myFont.Dispose()
    End Sub

    Private Sub bn_Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Drucken.Click
        Datei_drucken()
    End Sub

    Private Sub bn_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ende.Click
        Me.Close()
    End Sub

End Class
