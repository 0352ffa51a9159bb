' Applies a light or dark colour scheme to the worksheet form, sets the worksheet title once the
' user confirms it, and opens a help page chosen from the current screen state. Farben_aendern
' reads Hintergrundfarbe_hell and Pfad and overwrites the colours of the cross, multiple-choice,
' gap and text controls. The title handler writes Drucktitel and Titel, then puts a fixed prompt
' into lb_Aufforderung. The help handler later compares that prompt word for word to pick its
' page, so the two strings must stay identical.
Partial Public Class Uebungsblatt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every listed control gets both BackColor and ForeColor in each branch. Switching schemes in
    ''' either direction therefore replaces all earlier values, and no control keeps a colour from
    ''' the previous scheme.
    ''' </summary>
    Sub Farben_aendern()
        ' The speech bubble image is always the light one, whichever scheme is active.
        ' Bild_laden throws if the file under Pfad\Bilder is missing.
        pb_Aufforderung.Image = Bild_laden(Pfad & "\Bilder\K_Blase_hell.jpg")
        ' The prompt label stays white on black text in both schemes, matching the light bubble
        ' image loaded just above.
        lb_Aufforderung.BackColor = Color.White
        lb_Aufforderung.ForeColor = Color.Black
        ' The light scheme gives every control a WhiteSmoke background with black text.
        If Hintergrundfarbe_hell = True Then

            lb_Kreuz1.BackColor = Color.WhiteSmoke
            lb_Kreuz1.ForeColor = Color.Black
            lb_Kreuz2.BackColor = Color.WhiteSmoke
            lb_Kreuz2.ForeColor = Color.Black
            lb_Kreuz3.BackColor = Color.WhiteSmoke
            lb_Kreuz3.ForeColor = Color.Black
            lb_Kreuz4.BackColor = Color.WhiteSmoke
            lb_Kreuz4.ForeColor = Color.Black
            tb_Kreuz1.BackColor = Color.WhiteSmoke
            tb_Kreuz1.ForeColor = Color.Black
            tb_Kreuz2.BackColor = Color.WhiteSmoke
            tb_Kreuz2.ForeColor = Color.Black
            tb_Kreuz3.BackColor = Color.WhiteSmoke
            tb_Kreuz3.ForeColor = Color.Black
            tb_Kreuz4.BackColor = Color.WhiteSmoke
            tb_Kreuz4.ForeColor = Color.Black

            lb_MC_Frage.BackColor = Color.WhiteSmoke
            lb_MC_Frage.ForeColor = Color.Black
            lb_MC_Antwort_1.BackColor = Color.WhiteSmoke
            lb_MC_Antwort_1.ForeColor = Color.Black
            lb_MC_Antwort_2.BackColor = Color.WhiteSmoke
            lb_MC_Antwort_2.ForeColor = Color.Black
            lb_MC_Antwort_3.BackColor = Color.WhiteSmoke
            lb_MC_Antwort_3.ForeColor = Color.Black
            lb_MC_Antwort_4.BackColor = Color.WhiteSmoke
            lb_MC_Antwort_4.ForeColor = Color.Black

            lb_Lueckenwort_1.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_1.ForeColor = Color.Black
            lb_Lueckenwort_2.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_2.ForeColor = Color.Black
            lb_Lueckenwort_3.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_3.ForeColor = Color.Black
            lb_Lueckenwort_4.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_4.ForeColor = Color.Black
            lb_Lueckenwort_5.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_5.ForeColor = Color.Black
            lb_Lueckenwort_6.BackColor = Color.WhiteSmoke
            lb_Lueckenwort_6.ForeColor = Color.Black
            tb_Lueckenwort_1.BackColor = Color.WhiteSmoke
            tb_Lueckenwort_1.ForeColor = Color.Black
            tb_Lueckenwort_2.BackColor = Color.WhiteSmoke
            tb_Lueckenwort_2.ForeColor = Color.Black
            tb_Lueckenwort_3.BackColor = Color.WhiteSmoke
            tb_Lueckenwort_3.ForeColor = Color.Black
            tb_Lueckenwort_4.BackColor = Color.WhiteSmoke
            tb_Lueckenwort_4.ForeColor = Color.Black

            lb_Luecke_1.BackColor = Color.WhiteSmoke
            lb_Luecke_1.ForeColor = Color.Black
            lb_Luecke_2.BackColor = Color.WhiteSmoke
            lb_Luecke_2.ForeColor = Color.Black
            lb_Luecke_3.BackColor = Color.WhiteSmoke
            lb_Luecke_3.ForeColor = Color.Black
            lb_Luecke_4.BackColor = Color.WhiteSmoke
            lb_Luecke_4.ForeColor = Color.Black
            rt_Text.BackColor = Color.WhiteSmoke
            rt_Text.ForeColor = Color.Black

            ' The cover picture follows the scheme: the light table image here, the dark one in
            ' the other branch.
            pb_Deckfeld.Image = Bild_laden(Pfad & "\Bilder\Tabelle_hell.jpg")
        Else

            ' In the dark scheme, labels become transparent so the form background shows through
            ' behind white text.
            lb_Kreuz1.BackColor = Color.Transparent
            lb_Kreuz1.ForeColor = Color.White
            lb_Kreuz2.BackColor = Color.Transparent
            lb_Kreuz2.ForeColor = Color.White
            lb_Kreuz3.BackColor = Color.Transparent
            lb_Kreuz3.ForeColor = Color.White
            lb_Kreuz4.BackColor = Color.Transparent
            lb_Kreuz4.ForeColor = Color.White
            ' WinForms text boxes do not accept Color.Transparent as a background, so they copy
            ' lb_Prof1's background instead. Color is a value type, so this copies the colour as
            ' it is at this moment. A later change to lb_Prof1 is not picked up until
            ' Farben_aendern runs again.
            tb_Kreuz1.BackColor = lb_Prof1.BackColor
            tb_Kreuz1.ForeColor = Color.White
            tb_Kreuz2.BackColor = lb_Prof1.BackColor
            tb_Kreuz2.ForeColor = Color.White
            tb_Kreuz3.BackColor = lb_Prof1.BackColor
            tb_Kreuz3.ForeColor = Color.White
            tb_Kreuz4.BackColor = lb_Prof1.BackColor
            tb_Kreuz4.ForeColor = Color.White

            lb_MC_Frage.BackColor = Color.Transparent
            lb_MC_Frage.ForeColor = Color.White
            lb_MC_Antwort_1.BackColor = Color.Transparent
            lb_MC_Antwort_1.ForeColor = Color.White
            lb_MC_Antwort_2.BackColor = Color.Transparent
            lb_MC_Antwort_2.ForeColor = Color.White
            lb_MC_Antwort_3.BackColor = Color.Transparent
            lb_MC_Antwort_3.ForeColor = Color.White
            lb_MC_Antwort_4.BackColor = Color.Transparent
            lb_MC_Antwort_4.ForeColor = Color.White

            lb_Lueckenwort_1.BackColor = Color.Transparent
            lb_Lueckenwort_1.ForeColor = Color.White
            lb_Lueckenwort_2.BackColor = Color.Transparent
            lb_Lueckenwort_2.ForeColor = Color.White
            lb_Lueckenwort_3.BackColor = Color.Transparent
            lb_Lueckenwort_3.ForeColor = Color.White
            lb_Lueckenwort_4.BackColor = Color.Transparent
            lb_Lueckenwort_4.ForeColor = Color.White
            lb_Lueckenwort_5.BackColor = Color.Transparent
            lb_Lueckenwort_5.ForeColor = Color.White
            lb_Lueckenwort_6.BackColor = Color.Transparent
            lb_Lueckenwort_6.ForeColor = Color.White
            tb_Lueckenwort_1.BackColor = lb_Prof1.BackColor
            tb_Lueckenwort_1.ForeColor = Color.White
            tb_Lueckenwort_2.BackColor = lb_Prof1.BackColor
            tb_Lueckenwort_2.ForeColor = Color.White
            tb_Lueckenwort_3.BackColor = lb_Prof1.BackColor
            tb_Lueckenwort_3.ForeColor = Color.White
            tb_Lueckenwort_4.BackColor = lb_Prof1.BackColor
            tb_Lueckenwort_4.ForeColor = Color.White

            ' Unlike the other labels in this branch, the gap labels take lb_Prof1's solid
            ' background rather than Transparent, so they match the text boxes.
            lb_Luecke_1.BackColor = lb_Prof1.BackColor
            lb_Luecke_1.ForeColor = Color.White
            lb_Luecke_2.BackColor = lb_Prof1.BackColor
            lb_Luecke_2.ForeColor = Color.White
            lb_Luecke_3.BackColor = lb_Prof1.BackColor
            lb_Luecke_3.ForeColor = Color.White
            lb_Luecke_4.BackColor = lb_Prof1.BackColor
            lb_Luecke_4.ForeColor = Color.White
            rt_Text.BackColor = lb_Prof1.BackColor
            rt_Text.ForeColor = Color.White

            ' The dark table image replaces whatever cover image was shown before.
            pb_Deckfeld.Image = Bild_laden(Pfad & "\Bilder\Tabelle_dunkel.jpg")
        End If
    End Sub
    ' Titel festlegen
    Private Sub bn_Titel_Arbeitsblatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Titel_Arbeitsblatt.Click
        Drucktitel = tb_Titel_Arbeitsblatt.Text ' Setzt den Titel aus dem Titeltextfeld

        ' The title group box is hidden first. The help handler uses its visibility to tell that
        ' the title step is finished.
        gb_Titel_Arbeitsblatt.Visible = False
        ' An empty entry leaves Drucktitel empty but gives Titel a default built from Fachgebiet.
        ' For example, Fachgebiet "Biologie" gives "Fragen zum Fach Biologie".
        If Drucktitel = "" Then
            Titel = "Fragen zum Fach " & Fachgebiet
        Else
            Titel = Drucktitel
        End If

        ' The menu appears only after the title is fixed. The prompt set next is the exact text
        ' that the help handler tests to choose page 55.
        MenuStrip1.Visible = True
        lb_Aufforderung.Text = "Das Arbeitsblatt kann jetzt angeschaut oder ausgedruckt werden."
        ' From now on, pressing Enter triggers bn_Ende instead of the title button.
        Me.AcceptButton = bn_Ende
    End Sub

    ''' <summary>
    ''' Picks the help page from the screen state. In the printer branch: 54 while the title box is
    ''' visible, 55 after the title is set, otherwise 51. In the other branch: 53 while
    ''' bn_Auswertung is visible, 52 for an "MC" question, otherwise 50.
    ''' </summary>
    Private Sub bn_Programmhilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Programmhilfe.Click
        ' Printer output and on-screen play use separate sets of help pages. Within each set, the
        ' first matching screen state wins.
        If Ausgabe_Drucker = True Then
            If gb_Titel_Arbeitsblatt.Visible = True Then
                Lernspielhilfe.Hilfekennung = 54
                Lernspielhilfe.Show()
            Else
                ' This is a literal string comparison with the prompt set in
                ' bn_Titel_Arbeitsblatt_Click. Changing either text alone makes this test fail and
                ' sends the user to page 51.
                If lb_Aufforderung.Text = "Das Arbeitsblatt kann jetzt angeschaut oder ausgedruckt werden." Then
                    Lernspielhilfe.Hilfekennung = 55
                    Lernspielhilfe.Show()
                Else

                    Lernspielhilfe.Hilfekennung = 51
                    Lernspielhilfe.Show()
                End If
            End If
        Else
            ' A visible bn_Auswertung is checked before the question type, so the evaluation page
            ' takes priority over the MC page.
            If bn_Auswertung.Visible = True Then
                Lernspielhilfe.Hilfekennung = 53
                Lernspielhilfe.Show()
            Else
                ' Column 1 of Fragenummern at row Fragenzaehler holds the current question's type.
                ' Fragenzaehler must be a valid row index, or the array access throws.
                If Fragenummern(Fragenzaehler, 1) = "MC" Then
                    Lernspielhilfe.Hilfekennung = 52
                    Lernspielhilfe.Show()
                Else
                    Lernspielhilfe.Hilfekennung = 50
                    Lernspielhilfe.Show()
                End If
            End If
        End If
    End Sub
End Class
