''' <summary>
''' Runs a dice board game in which a player moves only after answering the exercise sheet's
''' question correctly. Each click rolls (unless an event question is pending), hides the board and
''' shows Uebungsblatt. Fragen_beantwortet and vor_oder_zurueck then read Aufgabe_richtig, so it
''' must be set before either is called. Landing on an event field sets Ereignis_gewesen, so the
''' next click asks a bonus question without rolling. Positions stay within 0 to Ziel, and reaching
''' Ziel sets Gewinner, after which the button closes both forms and returns to Form_Start.
''' </summary>
Public Class Spielbrett

    ' Vom Übungsblatt gesetzt bzw. abgefragt (Uebungsblatt.Brettspiel_starten)
    Friend Aufgabe_richtig As Boolean           ' true, wenn die Fragen des Zuges richtig beantwortet wurden
    Friend Ereignis_gewesen As Boolean          ' true, wenn der Spieler auf einem Ereignisfeld steht
    Friend Aufgabe As String = ""               ' Ereignisaufgabe: "4" = Zusatzfrage, 4 Felder vor oder zurück

    ''' <summary>
    ''' Players are numbered from 1, so indices 1 to AZ_Spieler are used and index 0 is not a
    ''' player.
    ''' </summary>
    Friend Position(3) As Short                 ' Feld je Spieler (0 = Start)
    Friend Spieler_am_Zug As Short
    Friend Wurf As Short                        ' zuletzt gewürfelte Zahl
    Friend Gewinner As Short                    ' 0, solange niemand das Ziel erreicht hat
    Friend Const Ziel As Short = 29
    Friend Ereignisfelder() As Short = {5, 11, 17, 23}
    Private AZ_Spieler As Integer
    Private RND As New Random(Now.Millisecond)

    Private Sub Spielbrett_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AZ_Spieler = Form_Start.AZ_Spieler
        Form_Start.Fragen_gestartet = False
        Spieler_am_Zug = 1
        Me.Text = "Würfelspiel: Fachgebiet " & Form_Start.Fachgebiet & ", Fragenkatalog " & Form_Start.Katalogname
        lb_Meldung.Text = "Wer zuerst das Ziel erreicht, gewinnt. Nur bei richtiger Antwort wird gezogen."
        Anzeigen()
    End Sub

    Private Sub bn_Wuerfeln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Wuerfeln.Click
        ' Once a winner is set, the button labelled "Spielende" ends the game instead of rolling.
        If Gewinner > 0 Then
            Form_Start.Fragen_gestartet = False
            Uebungsblatt.Close()
            Me.Close()
            Form_Start.Show()
            Exit Sub
        End If
        ' Nach einem Ereignisfeld folgt die Zusatzfrage ohne neuen Wurf.
        If Not Ereignis_gewesen Then
            ' The upper bound of Next is exclusive, so Wurf is 1 to 6.
            Wurf = RND.Next(1, 7)
            lb_Wurf.Text = "Gewürfelt: " & Wurf
        End If
        Me.Hide()
        ' Beim ersten Zug wird das Übungsblatt geladen, danach geht es mit der nächsten Frage weiter.
        If Not Form_Start.Fragen_gestartet Then
            Form_Start.Fragen_gestartet = True
            Form_Start.S_Zaehler = Spieler_am_Zug
        Else
            Uebungsblatt.S_Zaehler = Spieler_am_Zug
            Uebungsblatt.A_Zaehler = 1
            Uebungsblatt.Aufgaben_Stellen()
        End If
        Uebungsblatt.Show()
    End Sub

    Public Sub Fragen_beantwortet()
        If Aufgabe_richtig Then
            ' Moves are capped at the goal: at field 26 a roll of 5 gives Min(31, 29) = 29, which
            ' wins.
            Position(Spieler_am_Zug) = Math.Min(Position(Spieler_am_Zug) + Wurf, Ziel)
            lb_Meldung.Text = "Richtig! " & Spielername() & " zieht " & Wurf & " Felder vor."
        Else
            lb_Meldung.Text = "Leider falsch. " & Spielername() & " bleibt stehen."
        End If
        If Position(Spieler_am_Zug) = Ziel Then
            Gewonnen()
        ElseIf Aufgabe_richtig And Array.IndexOf(Ereignisfelder, Position(Spieler_am_Zug)) >= 0 Then
            Ereignis_gewesen = True
            ' The step is kept as text and converted with CShort in vor_oder_zurueck.
            Aufgabe = "4"
            lb_Meldung.Text &= " Ereignisfeld! Noch eine Frage: richtig 4 Felder vor, falsch 4 Felder zurück."
            bn_Wuerfeln.Text = "Frage"
            Anzeigen()
        Else
            Naechster_Spieler()
        End If
    End Sub

    Public Sub vor_oder_zurueck()
        If Aufgabe_richtig Then
            Position(Spieler_am_Zug) = Math.Min(Position(Spieler_am_Zug) + CShort(Aufgabe), Ziel)
            lb_Meldung.Text = "Richtig! " & Spielername() & " zieht " & Aufgabe & " Felder vor."
        Else
            ' A wrong bonus answer cannot go below Start: at field 3, Max(3 - 4, 0) = 0.
            Position(Spieler_am_Zug) = Math.Max(Position(Spieler_am_Zug) - CShort(Aufgabe), 0)
            lb_Meldung.Text = "Leider falsch. " & Spielername() & " muss " & Aufgabe & " Felder zurück."
        End If
        ' Clearing the flag makes the next click roll again.
        Ereignis_gewesen = False
        Aufgabe = ""
        bn_Wuerfeln.Text = "Würfeln"
        If Position(Spieler_am_Zug) = Ziel Then Gewonnen() Else Naechster_Spieler()
    End Sub

    Sub Naechster_Spieler()
        ' Mod binds tighter than +, so with three players 3 Mod 3 + 1 = 1 wraps back to the first
        ' player.
        Spieler_am_Zug = Spieler_am_Zug Mod AZ_Spieler + 1
        lb_Wurf.Text = ""
        Anzeigen()
    End Sub

    Sub Gewonnen()
        Gewinner = Spieler_am_Zug
        lb_Meldung.Text &= vbCr & vbCr & "Gratuliere! " & Spielername() & " hat das Ziel erreicht und das Würfelspiel gewonnen!"
        bn_Wuerfeln.Text = "Spielende"
        Anzeigen()
    End Sub

    Function Spielername() As String
        Return Form_Start.Spielerliste(Spieler_am_Zug, 0)
    End Function

    Sub Anzeigen()
        lb_Spielstand.Text = ""
        For i As Short = 1 To AZ_Spieler
            lb_Spielstand.Text &= i & ". " & Form_Start.Spielerliste(i, 0) & ": Feld " & Position(i) & vbCr
        Next
        ' Tokens for players 1 to 3 sit at indices 4 to 6.
        pb_Am_Zug.Image = Form_Start.Spielfiguren(3 + Spieler_am_Zug)
        lb_Am_Zug.Text = Spielername() & " ist am Zug"
        ' Invalidate makes pb_Brett_Paint redraw the new positions.
        pb_Brett.Invalidate()
    End Sub

    ' Die Felder laufen in Schlangenlinien von unten links (Start) nach oben (Ziel).
    Function Feldrechteck(ByVal Feld As Short) As Rectangle
        ' Six fields form a row, and odd rows run right to left; row 0 is drawn at the bottom.
        ' Field 7 is row 1, column 1, reversed to 4, giving x = 372 and y = 280. Field 29 lands at
        ' x = 4, y = 4, top left.
        Dim Spalte As Short = Feld Mod 6
        If (Feld \ 6) Mod 2 = 1 Then Spalte = 5 - Spalte
        Return New Rectangle(Spalte * 92 + 4, (4 - Feld \ 6) * 92 + 4, 88, 88)
    End Function

    Private Sub pb_Brett_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pb_Brett.Paint
        For Feld As Short = 0 To Ziel
            Dim R As Rectangle = Feldrechteck(Feld)
            Dim Beschriftung As String = CStr(Feld)
            Dim Farbe As Brush = Brushes.LightYellow
            If Array.IndexOf(Ereignisfelder, Feld) >= 0 Then Farbe = Brushes.Orange : Beschriftung = Feld & " Ereignis"
            If Feld = 0 Then Farbe = Brushes.LightGreen : Beschriftung = "Start"
            If Feld = Ziel Then Farbe = Brushes.LightGreen : Beschriftung = "Ziel"
            e.Graphics.FillRectangle(Farbe, R)
            e.Graphics.DrawRectangle(Pens.Black, R)
            e.Graphics.DrawString(Beschriftung, Me.Font, Brushes.Black, R.X + 2, R.Y + 2)
        Next
        For i As Short = 1 To AZ_Spieler
            Dim R As Rectangle = Feldrechteck(Position(i))
            ' Each player's token is shifted 28 pixels, so three fit in an 88-pixel field (3 +
            ' 2·28 + 26 = 85).
            Dim Figur As New Rectangle(R.X + 3 + (i - 1) * 28, R.Y + 48, 26, 36)
            ' Without an image, only the frame and the player number are drawn.
            If Form_Start.Spielfiguren(3 + i) IsNot Nothing Then e.Graphics.DrawImage(Form_Start.Spielfiguren(3 + i), Figur)
            e.Graphics.DrawRectangle(Pens.Blue, Figur)
            e.Graphics.DrawString(CStr(i), Me.Font, Brushes.Blue, Figur.X + 8, Figur.Y + 8)
        Next
    End Sub

    Private Sub bn_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Hilfe.Click
        Lernspielhilfe.Hilfekennung = 9
        Lernspielhilfe.Show()
    End Sub

End Class
