' Drives the setup phase of a quiz game on the start form: a two-stage startup animation, choosing
' the number of players (by picture or by a numeric field), entering each player's name and
' gender, loading player figures, picking the question range and time, toggling the mode flag, and
' opening a question catalog folder. The steps share form-level state such as AZ_Spieler,
' Spielerzahl, S_Zaehler, Spielerliste, Modus, Brettspiel and LW, which each panel sets before
' handing control to the next step. A typical order is Timer_Start, then Timer_Startbild, which
' calls Programmstart and restaurieren. Player count and names come next, then Spielfiguren_laden
' and Mitspieler_anzeigen, then Grundeinstellungen or the menu. Zeitwahl and bn_Zeitwahl_Click
' finally lead to Zum_Rechenblatt.
Option Explicit On
Imports System.math
Imports System.IO
Imports System.String
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the player-selection panel back to its starting state: counter at 1, rows 1 to 3 of
    ''' Spielerliste cleared, gewaehlt at 1 (which bn_Spielerzahl_Bild_Click reads as zero players),
    ''' all twelve picture boxes enabled, labels restored to default names in black, and
    ''' bn_Spielerzahl_Bild made the Enter key target.
    ''' </summary>
    Public Sub restaurieren()
        S_Zaehler = 1
        MenuStrip1.Enabled = True
        Menue_deaktivieren()
        Eigene_Wahl = False
        AZ_Spieler = 0
        Spielerliste(1, 0) = ""
        Spielerliste(1, 1) = ""
        Spielerliste(2, 0) = ""
        Spielerliste(2, 1) = ""
        Spielerliste(3, 0) = ""
        Spielerliste(3, 1) = ""
        gewaehlt = 1
        pb_m_1.BorderStyle = BorderStyle.FixedSingle
        pb_m_1.Enabled = True
        pb_m_2.BorderStyle = BorderStyle.FixedSingle
        pb_m_2.Enabled = True
        pb_m_3.BorderStyle = BorderStyle.FixedSingle
        pb_m_3.Enabled = True
        pb_m_4.BorderStyle = BorderStyle.FixedSingle
        pb_m_4.Enabled = True
        pb_m_5.BorderStyle = BorderStyle.FixedSingle
        pb_m_5.Enabled = True
        pb_m_6.BorderStyle = BorderStyle.FixedSingle
        pb_m_6.Enabled = True
        pb_w_1.BorderStyle = BorderStyle.FixedSingle
        pb_w_1.Enabled = True
        pb_w_2.BorderStyle = BorderStyle.FixedSingle
        pb_w_2.Enabled = True
        pb_w_3.BorderStyle = BorderStyle.FixedSingle
        pb_w_3.Enabled = True
        pb_w_4.BorderStyle = BorderStyle.FixedSingle
        pb_w_4.Enabled = True
        pb_w_5.BorderStyle = BorderStyle.FixedSingle
        pb_w_5.Enabled = True
        pb_w_6.BorderStyle = BorderStyle.FixedSingle
        pb_w_6.Enabled = True
        lb_m_1.Text = "Schlaumaus"
        lb_m_2.Text = "Mr. Big"
        lb_m_3.Text = "Mary Meister"
        lb_m_4.Text = "Einstein"
        lb_m_5.Text = "Susi Schlaukopf"
        lb_m_6.Text = "Harry Hirn"
        lb_w_1.Text = "Dr. Schlau"
        lb_w_2.Text = "Boss"
        lb_w_3.Text = "Gripsy"
        lb_w_4.Text = "Lara"
        lb_w_5.Text = "Willy Weißbart"
        lb_w_6.Text = "Chefin"
        lb_m_1.ForeColor = Color.Black
        lb_m_2.ForeColor = Color.Black
        lb_m_3.ForeColor = Color.Black
        lb_m_4.ForeColor = Color.Black
        lb_m_5.ForeColor = Color.Black
        lb_m_6.ForeColor = Color.Black
        lb_w_1.ForeColor = Color.Black
        lb_w_2.ForeColor = Color.Black
        lb_w_3.ForeColor = Color.Black
        lb_w_4.ForeColor = Color.Black
        lb_w_5.ForeColor = Color.Black
        lb_w_6.ForeColor = Color.Black
        gb_Spieler_Bild.Visible = True
        bn_Spielerzahl_Bild.Visible = True
        bn_Spielerzahl_Bild.Enabled = True
        AcceptButton = bn_Spielerzahl_Bild
    End Sub

    ''' <summary>
    ''' Capitalises the first character by ASCII offset: "anna" starts with code 97, which is above
    ''' 96, so it becomes 65 and the result is "Anna". Codes up to 96, such as "A" or digits, are
    ''' left alone. An empty string makes Substring(0, 1) throw, which is why bn_Spieler_ein_Click
    ''' rejects empty names first; a single character yields itself plus Substring(1, 0) = "".
    ''' </summary>
    Function Anfangsbuchstabe_gross(ByVal N As String) As String
        Dim a As Char
        a = N.Substring(0, 1)
        If Asc(a) > 96 Then
            a = Chr(Asc(a) - 32)
        End If
        N = a & N.Substring(1, Len(N) - 1)
        Return N
    End Function

    Private Sub bn_Anzahl_Aufgaben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Anzahl_Aufgaben.Click
        Fragenanfang = nd_Anfang_Aufgaben.Value
        Fragenende = nd_Ende_Aufgaben.Value
        ' At least five questions are required: a range of 3 to 7 passes (3 + 4 = 7 is not greater
        ' than 7) and gives 5 questions, while 3 to 6 is rejected.
        If Fragenanfang + 4 > Fragenende Then
            lb_Anzahl_Aufgaben.Text = "Eingabe unkorrekt! Anfang größer als Ende oder Anzahl der Fragen ist kleiner als 5."
            nd_Anfang_Aufgaben.Focus()
        Else
            Anzahl_Aufgaben = Fragenende - Fragenanfang + 1
            ' Anzahl_der_Fragen keeps the count so that Zum_Rechenblatt can restore
            ' Anzahl_Aufgaben after the board game path has set it to 1.
            Anzahl_der_Fragen = Anzahl_Aufgaben
            lb_AZahl.Text = "Fragenzahl: " & Anzahl_Aufgaben
            lb_Aufgabenzahl.Text = "Fragenbereich: " & Fragenanfang & " - " & Fragenende
            Bewertung_feststellen()
            gb_Anzahl_Aufgaben.Visible = False
            gb_Grundeinstellungen.Visible = True
            ' Fills Zufallszahlen with the identity order for the chosen range, e.g. entries 3 to
            ' 7 hold 3 to 7.
            For i As Int16 = Fragenanfang To Fragenende
                Zufallszahlen(i) = i
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sums the points of every question in the current range. Column 1 of Fragenummern selects the
    ''' table ("MC" uses Bewertung_MC, any other value uses Bewertung_LT) and column 2 is the index
    ''' into it. Bewertungsschluessel runs only after the total is complete.
    ''' </summary>
    Sub Bewertung_feststellen()
        Gesamtpunktzahl = 0
        For i As Int16 = Fragenanfang To Fragenende
            Select Case Fragenummern(i, 1)
                Case "MC"
                    Gesamtpunktzahl = Gesamtpunktzahl + Bewertung_MC(Fragenummern(i, 2))
                Case Else
                    Gesamtpunktzahl = Gesamtpunktzahl + Bewertung_LT(Fragenummern(i, 2))
            End Select
        Next
        moegl_Aufgaben_Minute = Bewertungsschluessel()
    End Sub


    ''' <summary>
    ''' Stores the chosen time, hides the time controls exactly as Zeitwahl_weg does, re-enables the
    ''' menu that Zeitwahl disabled and moves on to the exercise screen.
    ''' </summary>
    Private Sub bn_Zeitwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Zeitwahl.Click
        Zeit = nd_Zeitwahl.Value
        MenuStrip1.Enabled = True
        gb_Zeit.Visible = False
        lb_Zeitwahl.Visible = False
        nd_Zeitwahl.Visible = False
        bn_Zeitwahl.Visible = False
        nd_Zeitwahl.Value = 1
        Zum_Rechenblatt()
    End Sub
    Private Sub bn_Spielerzahl_Bild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spielerzahl_Bild.Click
        ' gewaehlt counts one above the number of players, so gewaehlt = 3 means two players;
        ' after restaurieren it is 1, giving 0 and leaving the handler without any change.
        AZ_Spieler = gewaehlt - 1
        Select Case AZ_Spieler
            Case 0
                Exit Sub
            Case 1
                Brettspiel = False
                lb_Wuerfelspiel.Image = Bild_laden(Pfad & "\Bilder\Kein_Wuerfelspiel.jpg")
                rb_Brettspiel_nein.Checked = True
                gb_Brettspiel.Enabled = False
                ' Repetition of questions is offered to a single player only when a catalog is
                ' loaded and Modus is False.
                If Datei_geladen And AZ_Spieler = 1 And Not Modus Then gb_Fragen_wiederholen.Enabled = True
            Case Else
                gb_Brettspiel.Enabled = True
                gb_Fragen_wiederholen.Enabled = False
                rb_Fragen_wiederholen_nein.Enabled = True
                Fragen_wiederholen = False
        End Select
        gb_Spieler_Bild.Visible = False
        ' LW is set to 11 whenever the form returns to its main state, here and after the info,
        ' level and catalog panels.
        LW = 11
        Spieler_festlegen()
        Spielfiguren_laden()
        Mitspieler_anzeigen()
        ' At the start of a game the basic settings come next; otherwise only the menu is
        ' re-enabled.
        If Anfang_Spiel Then
            Grundeinstellungen()
        Else
            Menue_aktivieren()
        End If
    End Sub

    ''' <summary>
    ''' Copies AZ_Spieler into Spielerzahl and sets the option groups to match. With several
    ''' players, repetition is forced off and the board game becomes available. With one player, the
    ''' board game is disabled and printing is enabled. Disabling bn_Spielerzahl_Bild stops the
    ''' count from being changed mid-setup.
    ''' </summary>
    Sub Spieler_festlegen()
        Spielerzahl = AZ_Spieler
        If AZ_Spieler > 1 Then
            Fragen_wiederholen = False
            rb_Fragen_wiederholen_nein.Checked = True
            gb_Fragen_wiederholen.Enabled = False
            gb_Brettspiel.Enabled = True
        Else
            gb_Brettspiel.Enabled = False
            AufgabenDruckenToolStripMenuItem.Enabled = True
            If Datei_geladen And Not Modus Then gb_Fragen_wiederholen.Enabled = True
        End If
        bn_Spielerzahl_Bild.Enabled = False
    End Sub

    ''' <summary>
    ''' Numeric path for the player count: the same single/multi-player rules as the picture path
    ''' are applied, then name entry starts through Spieler_feststellen_direkt.
    ''' </summary>
    Private Sub bn_Spielerzahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spielerzahl.Click
        AZ_Spieler = nd_Zaehler.Value
        gb_Spieler.BackgroundImage = Nothing
        If AZ_Spieler = 1 Then
            Brettspiel = False
            lb_Wuerfelspiel.Image = Bild_laden(Pfad & "\Bilder\Kein_Wuerfelspiel.jpg")
            rb_Brettspiel_nein.Checked = True
            gb_Brettspiel.Enabled = False
            If Datei_geladen And AZ_Spieler = 1 And Not Modus Then gb_Fragen_wiederholen.Enabled = True
        Else
            gb_Fragen_wiederholen.Enabled = False
            rb_Fragen_wiederholen_nein.Checked = True
            Fragen_wiederholen = False
        End If
        Spielerzahl = AZ_Spieler
        bn_Spielerzahl.Enabled = False
        Spieler_festlegen()
        Spieler_feststellen_direkt()
    End Sub

    ''' <summary>
    ''' Starts name entry at player 1 and picks singular or plural wording: Spielerzahl 3 gives "
    ''' OK, es gibt also 3 Wissbegierige, die" followed by the plural request. Making bn_Spieler_ein
    ''' the AcceptButton lets Enter submit each name.
    ''' </summary>
    Private Sub Spieler_feststellen_direkt()
        tb_SNamen.Text = ""
        S_Zaehler = 1
        Dim Aufruf As String
        Dim Wortaufruf As String
        If Spielerzahl < 2 Then
            Wortaufruf = " Wissbegierigen, der"
            Aufruf = " noch dazu lernen will.  Gib bitte dei-" & vbCr & _
                         " nen Namen ein:"
        Else
            Wortaufruf = " Wissbegierige, die"
            Aufruf = " noch dazu lernen wollen. Gebt bitte" & vbCr & _
                     " euere Namen ein:"
        End If
        lb_Spielerzahl.Text = " OK, es gibt also " & Spielerzahl & Wortaufruf & vbCr & Aufruf
        lb_Spielerzahl.Visible = True
        lb_Professor.Text = "Professor " & S_Zaehler
        lb_Professor.Visible = True
        tb_SNamen.Visible = True
        bn_Spieler_ein.Enabled = True
        bn_Spieler_ein.Visible = True
        tb_SNamen.Select()
        nd_Zaehler.Enabled = False
        AcceptButton = bn_Spieler_ein
    End Sub

    Private Sub bn_Spieler_ein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spieler_ein.Click
        ' An empty name only refocuses the box, which also protects Anfangsbuchstabe_gross from an
        ' empty string.
        If tb_SNamen.Text = "" Then
            tb_SNamen.Select()
        Else
            Dim Hilfe As String
            Hilfe = Anfangsbuchstabe_gross(tb_SNamen.Text)
            tb_SNamen.Text = Hilfe
            Spielerliste(S_Zaehler, 0) = Hilfe
            ' Name entry is locked until a gender picture is clicked, so each player's row gets
            ' its name first and its gender second.
            bn_Spieler_ein.Enabled = False
            tb_SNamen.Enabled = False
            mw_sichtbar()
        End If
    End Sub

    Sub mw_sichtbar()
        lb_mw.Visible = True
        pb_m.Visible = True
        pb_w.Visible = True
    End Sub

    Sub mw_unsichtbar()
        lb_mw.Visible = False
        pb_m.Visible = False
        pb_w.Visible = False
    End Sub

    Private Sub pb_m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m.Click
        ' Column 1 of Spielerliste holds "m" or "w"; Spielfiguren_laden reads it when Eigene_Wahl
        ' is set.
        Spielerliste(S_Zaehler, 1) = "m"
        Weiter_mit_Spielereingabe()
    End Sub

    Private Sub pb_w_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w.Click
        Spielerliste(S_Zaehler, 1) = "w"
        Weiter_mit_Spielereingabe()
    End Sub

    ''' <summary>
    ''' Runs after each gender pick. While S_Zaehler is below Spielerzahl it advances to the next
    ''' player. With two players, the first pick moves the counter from 1 to 2 and shows "Professor
    ''' 2"; the second pick matches Spielerzahl and closes the panel.
    ''' </summary>
    Private Sub Weiter_mit_Spielereingabe()
        mw_unsichtbar()
        tb_SNamen.Enabled = True
        If S_Zaehler = Spielerzahl Then
            gb_Spieler.Visible = False
            LW = 11
            unsichtbar_direkt()
            ' Figures are loaded only once all names and genders are stored, because
            ' Spielfiguren_laden reads every row up to AZ_Spieler.
            Spielfiguren_laden()
            ' S_Zaehler goes back to 1 before Mitspieler_anzeigen, and the next name entry also
            ' starts from 1.
            S_Zaehler = 1
            Mitspieler_anzeigen()
            If Anfang_Spiel Then
                Grundeinstellungen()
            Else
                Menue_aktivieren()
            End If
        Else
            bn_Spieler_ein.Enabled = True
            bn_Spieler_ein.Focus()
            S_Zaehler = S_Zaehler + 1
            lb_Professor.Text = "Professor " & S_Zaehler
            tb_SNamen.Text = ""
            tb_SNamen.Select()
            AcceptButton = bn_Spieler_ein
        End If
    End Sub

    ''' <summary>
    ''' Hides the name-entry controls shown by Spieler_feststellen_direkt once every player is
    ''' entered.
    ''' </summary>
    Sub unsichtbar_direkt()
        gb_Zeit.Visible = False
        lb_Spielerzahl.Visible = False
        lb_Professor.Visible = False
        tb_SNamen.Visible = False
        bn_Spieler_ein.Visible = False
    End Sub

    ''' <summary>
    ''' Only players 1 to 3 get figures. Slot i holds the figure image and slot i + 3 the variant
    ''' with a leading underscore. Without Eigene_Wahl the file is named by the text in column 0;
    ''' otherwise it is named by gender and slot, e.g. m_2. Bild_laden throws if a file is
    ''' missing.
    ''' </summary>
    Sub Spielfiguren_laden()
        Dim Spieler As String
        For i As Int16 = 1 To AZ_Spieler
            Select Case i
                Case 1
                    ' The one-line If/Else If nests: without Eigene_Wahl the name is used,
                    ' otherwise "m" selects m_1 and any other gender value selects w_1.
                    If Not Eigene_Wahl Then Spieler = Spielerliste(1, 0) Else If Spielerliste(1, 1) = "m" Then Spieler = "m_1" Else Spieler = "w_1"
                    Spielfiguren(1) = Bild_laden(Pfad & "\Bilder\" & Spieler & ".jpg")
                    Spielfiguren(4) = Bild_laden(Pfad & "\Bilder\_" & Spieler & ".jpg")
                Case 2
                    If Not Eigene_Wahl Then Spieler = Spielerliste(2, 0) Else If Spielerliste(2, 1) = "m" Then Spieler = "m_2" Else Spieler = "w_2"
                    Spielfiguren(2) = Bild_laden(Pfad & "\Bilder\" & Spieler & ".jpg")
                    Spielfiguren(5) = Bild_laden(Pfad & "\Bilder\_" & Spieler & ".jpg")
                Case 3
                    If Not Eigene_Wahl Then Spieler = Spielerliste(3, 0) Else If Spielerliste(3, 1) = "m" Then Spieler = "m_3" Else Spieler = "w_3"
                    Spielfiguren(3) = Bild_laden(Pfad & "\Bilder\" & Spieler & ".jpg")
                    Spielfiguren(6) = Bild_laden(Pfad & "\Bilder\_" & Spieler & ".jpg")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Hides the time-selection controls and resets the picker to 1, the same steps
    ''' bn_Zeitwahl_Click performs before leaving.
    ''' </summary>
    Sub Zeitwahl_weg()
        gb_Zeit.Visible = False
        lb_Zeitwahl.Visible = False
        nd_Zeitwahl.Visible = False
        bn_Zeitwahl.Visible = False
        nd_Zeitwahl.Value = 1
    End Sub

    ''' <summary>
    ''' Hides the start form and opens either the board (Anzahl_Aufgaben = 1) or the exercise sheet
    ''' (count restored from Anzahl_der_Fragen). Closing Uebungsblatt before Show makes its default
    ''' instance start afresh. The title is set on Uebungsblatt in both branches.
    ''' </summary>
    Private Sub Zum_Rechenblatt()
        Me.Hide()
        If Brettspiel Then
            Anzahl_Aufgaben = 1
            Spielbrett.Show()
        Else
            Anzahl_Aufgaben = Anzahl_der_Fragen
            Uebungsblatt.Close()
            Uebungsblatt.Show()
        End If
        If Zeitgrenze Then
            Uebungsblatt.Text = "Test: Fachgebiet " & Fachgebiet & ", Fragenkatalog " & Katalogname
            ' In timed mode with gap writing, the rate is divided by 1.5 with a floor of 1: 4.5
            ' becomes 3, and 1.2 gives 0.8, raised to 1.
            If Luecke_schreiben Then moegl_Aufgaben_Minute = Max(moegl_Aufgaben_Minute / 1.5, 1)
        Else
            Uebungsblatt.Text = "Übungen: Fachgebiet " & Fachgebiet & ", Fragenkatalog " & Katalogname
        End If
    End Sub

    ''' <summary>
    ''' Shows the first info text with the menu disabled; clicking the label (lb_Info1_Click)
    ''' re-enables the menu and sets LW back to 11.
    ''' </summary>
    Private Sub ÜberDasLernspielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberDasLernspielToolStripMenuItem.Click
        LW = 41
        Menue_deaktivieren()
        lb_Info1.Visible = True
    End Sub

    Private Sub UebungenToolStripMenuItem1_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles UebungenToolStripMenuItem1.Click
        ' The mode cannot be switched in either direction while printing or the board game is on.
        If Ausgabe_Drucker Or Brettspiel Then
            MessageBox.Show("Testmodus nur möglich bei ausgeschaltetem " & _
                            "'Würfelspiel' und ausgeschateter Funktion " & _
            "'Arbeitsblatt drucken'!")
            Exit Sub
        End If
        LW = 20
        lb_Info1.Visible = False
        lb_Info2.Visible = False
        ' The menu text acts as the toggle state. When it reads "Übungsmodus", Modus becomes True
        ' and repetition and the board game are switched off. When it reads "Testmodus", Modus
        ' becomes False and those options return according to the catalog state and player count.
        Select Case UebungenToolStripMenuItem1.Text
            Case "Übungsmodus"
                UebungenToolStripMenuItem1.Text = "Testmodus"
                Modus = True
                rb_Fragen_wiederholen_nein.Checked = True
                gb_Fragen_wiederholen.Enabled = False
                Fragen_wiederholen = False
                gb_Brettspiel.Enabled = False
                rb_Brettspiel_nein.Checked = True
                Brettspiel = False
                lb_Wuerfelspiel.Image = _
                Bild_laden(Pfad & _
                               "\Bilder\Kein_Wuerfelspiel.jpg")
            Case "Testmodus"
                UebungenToolStripMenuItem1.Text = "Übungsmodus"
                Modus = False
                If Datei_geladen And AZ_Spieler = 1 Then gb_Fragen_wiederholen.Enabled = True
                If AZ_Spieler > 1 Then gb_Brettspiel.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' End stops the program at once, without the usual form closing sequence.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        End
    End Sub

    ''' <summary>
    ''' Same pattern as the first info text, using LW 42 and lb_Info2, which lb_Info2_Click hides
    ''' again.
    ''' </summary>
    Private Sub WeitereProdukteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeitereProdukteToolStripMenuItem.Click
        LW = 42
        Menue_deaktivieren()
        lb_Info2.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the time picker and disables the menu until bn_Zeitwahl_Click enables it again.
    ''' </summary>
    Sub Zeitwahl()
        MenuStrip1.Enabled = False
        gb_Spieler_Bild.Visible = False
        gb_Anzahl_Aufgaben.Visible = False
        lb_Zeitwahl.Visible = True
        nd_Zeitwahl.Visible = True
        bn_Zeitwahl.Visible = True
        nd_Zeitwahl.Value = 1
        gb_Zeit.Visible = True
        nd_Zeitwahl.Focus()
        AcceptButton = bn_Zeitwahl
    End Sub

    Private Sub lb_Info2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Info2.Click
        Menue_aktivieren()
        LW = 11
        lb_Info2.Visible = False
    End Sub

    Private Sub lb_Info1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Info1.Click
        Menue_aktivieren()
        LW = 11
        lb_Info1.Visible = False
    End Sub

    ''' <summary>
    ''' Column 0 gets ten sound paths relative to Pfad; Soundzeiten_laden fills column 1.
    ''' </summary>
    Sub Sound_und_Laenge_definieren()
        Sound_und_Laenge(1, 0) = "\Sound\Richtig1.wav"
        Sound_und_Laenge(2, 0) = "\Sound\Richtig2.wav"
        Sound_und_Laenge(3, 0) = "\Sound\Richtig3.wav"
        Sound_und_Laenge(4, 0) = "\Sound\Richtig4.wav"
        Sound_und_Laenge(5, 0) = "\Sound\Richtig5.wav"
        Sound_und_Laenge(6, 0) = "\Sound\Richtig6.wav"
        Sound_und_Laenge(7, 0) = "\Sound\Richtig7.wav"
        Sound_und_Laenge(8, 0) = "\Sound\Richtig8.wav"
        Sound_und_Laenge(9, 0) = "\Sound\Richtig9.wav"
        Sound_und_Laenge(10, 0) = "\Sound\Richtig10.wav"
    End Sub

    ''' <summary>
    ''' Soundzeiten.txt is read as ten fixed fields of 4 characters, each followed by one separator
    ''' character. The fields start at offsets 0, 5, 10 and so on up to 45, so the file needs at
    ''' least 49 characters or Substring throws. The two info label texts are loaded here as well.
    ''' </summary>
    Sub Soundzeiten_laden()
        Dim Adresse As Int16 = 0
        Const Soundzeit_Laenge As Int16 = 4
        Soundzeiten = File.ReadAllText(Pfad & "\Sound\Soundzeiten.txt")
        For i As Int16 = 1 To 10
            Sound_und_Laenge(i, 1) = Soundzeiten.Substring(Adresse, Soundzeit_Laenge)
            Adresse = Adresse + Soundzeit_Laenge + 1
        Next
        lb_Info1.Text = File.ReadAllText(Pfad & _
                                    "\Anweisungen\WSS_Info_1.txt")
        lb_Info2.Text = File.ReadAllText(Pfad & _
                                    "\Anweisungen\WSS_Info_2.txt")
    End Sub

    ''' <summary>
    ''' Keeps only the first four characters of the file under SP; a shorter file makes Substring
    ''' throw.
    ''' </summary>
    Sub Passwort_laden()
        Dim Passwortdatei As String = File.ReadAllText(SP & _
                                                  "\Spiel des " & _
                                                  "Wissens" & _
                                                  "\Editor" & _
                                                  ".txt")
        Passworttext = Passwortdatei.Substring(0, 4)
    End Sub

    ''' <summary>
    ''' Shows one start image per tick, with the wipe sound played once the counter is above 2. When
    ''' the counter reaches 6 it is set back to 5 and the second timer takes over.
    ''' </summary>
    Private Sub Timer_Start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Start.Tick
        pb_Start.Image = Startbilder(Bildzaehler)
        If Bildzaehler > 2 Then My.Computer.Audio.Play(Pfad & "\Sound\Wischen.wav", AudioPlayMode.Background)
        Bildzaehler = Bildzaehler + 1
        If Bildzaehler = 6 Then
            Timer_Start.Enabled = False
            Bildzaehler = 5
            Timer_Startbild.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs at 20 ms per tick and shows Titelbilder 5 to 10, six images. After the last one the
    ''' counter reaches 11, the picture is cleared and the program initialises through Programmstart
    ''' and then restaurieren.
    ''' </summary>
    Private Sub Timer_Startbild_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Startbild.Tick
        Timer_Startbild.Interval = 20
        pb_Start.Image = Titelbilder(Bildzaehler)
        Bildzaehler = Bildzaehler + 1
        If Bildzaehler = 11 Then
            pb_Start.Image = Nothing
            MenuStrip1.Enabled = True
            Timer_Startbild.Enabled = False
            Programmstart()
            restaurieren()
            gb_Spieler_Bild.Visible = True
        End If
    End Sub

    Private Sub LevelEinstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelEinstellenToolStripMenuItem.Click
        LW = 33
        Menue_deaktivieren()
        gb_Level.Visible = True
        nd_Level.Focus()
        AcceptButton = bn_Level
    End Sub

    ''' <summary>
    ''' The level only changes the rate when a catalog is loaded: level 10 gives 10 / 5 = 2.
    ''' </summary>
    Private Sub bn_Level_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Level.Click
        Menue_aktivieren()
        LW = 11
        gb_Level.Visible = False
        If Datei_geladen Then moegl_Aufgaben_Minute = nd_Level.Value / 5
    End Sub

    ''' <summary>
    ''' Disables the menu and hands over to Ordner with LW 12; bn_durchsuchen_Click and its error
    ''' paths re-enable the menu later.
    ''' </summary>
    Private Sub FragenkatalogÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FragenkatalogÖffnenToolStripMenuItem.Click
        Menue_deaktivieren()
        LW = 12
        Ordner()
    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves Ordner empty, restores Sicherung_Pfad and returns to the main
    ''' state.
    ''' </summary>
    Private Sub bn_durchsuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_durchsuchen.Click
        Dim Ordner As String = ""
        Using FolderBrowserDialog1 As New FolderBrowserDialog
            If FolderBrowserDialog1.ShowDialog = Windows.Forms. _
            DialogResult.OK Then
                Ordner = FolderBrowserDialog1.SelectedPath
            End If
        End Using
        If Ordner = "" Then
            Pfad_zum_Speichern = Sicherung_Pfad
            bn_FK_Wahl.Enabled = False
            bn_Ordner.Enabled = False
            gb_Dateien.Visible = False
            LW = 11
            Menue_aktivieren()
        Else
            gb_Dateien.Visible = False
            Dim n As Int16
            Dim Katalogpfad As String = Ordner
            ' Splits the chosen folder at its last two separators: D:\Kataloge\Mathe\Brueche gives
            ' Katalogname "Brueche", Fachgebiet "Mathe" and Pfad_zum_Speichern "D:\Kataloge". Both
            ' "\" and "/" count as separators.
            n = Ordner.LastIndexOfAny("\/".ToCharArray)
            If Not n = -1 Then
                Ordner = Katalogpfad.Substring(0, n)
                Katalogname = Katalogpfad.Substring(n + 1)
                n = Ordner.LastIndexOfAny("\/".ToCharArray)
                If Not n = -1 Then
                    Fachgebiet = Ordner.Substring(n + 1)
                    Pfad_zum_Speichern = Ordner.Substring(0, n)
                End If
            End If
            ' n is -1 if either search failed. D:\Brueche passes the first split, but "D:" has no
            ' separator left, so it is rejected with a message.
            If n = -1 Then
                Pfad_zum_Speichern = Sicherung_Pfad
                bn_FK_Wahl.Enabled = False
                bn_Ordner.Enabled = False
                LW = 11
                Menue_aktivieren()
                MessageBox.Show("Kein gültiger Fragenkatalog vorhanden!")
            Else
                ' The three catalog files are taken directly from the chosen folder before
                ' Datei_oeffnen reads them.
                Ladefeld(1) = Katalogpfad & "\Fragen.inf"
                Ladefeld(2) = Katalogpfad & "\L_Texte.txt"
                Ladefeld(3) = Katalogpfad & "\MC_Texte.txt"
                Datei_oeffnen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the same three file paths from the stored parts, so after the example above
    ''' Ladefeld(1) is D:\Kataloge\Mathe\Brueche\Fragen.inf, then opens them.
    ''' </summary>
    Sub Datei_ini()
        Ladefeld(1) = Pfad_zum_Speichern & "\" & Fachgebiet & "\" & _
                      Katalogname & "\Fragen.inf"
        Ladefeld(2) = Pfad_zum_Speichern & "\" & Fachgebiet & "\" & _
                      Katalogname & "\L_Texte.txt"
        Ladefeld(3) = Pfad_zum_Speichern & "\" & Fachgebiet & "\" & _
                      Katalogname & "\MC_Texte.txt"

        Datei_oeffnen()
    End Sub
End Class
