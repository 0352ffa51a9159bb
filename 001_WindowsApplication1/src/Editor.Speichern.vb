' Loads the editor's starting state from the start form and runs the two ways of saving a question
' catalog. Anfangswerte copies paths, flags and up to 50 questions from Form_Start, shows the
' first question and checks whether the program path is on a CD drive. "Save as" is a two-step
' dialog: bn_sichern creates the subject folder, then bn_sichern_1 creates the catalog folder with
' a Bilder subfolder. If that catalog folder already exists, bn_sichern_2 confirms and writes into
' it. Pfadname is built up across these clicks, and every failure or cancel restores
' Pfad_zum_Speichern from Sicherung_Pfad.
Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    'Bedeutung wichtiger globaler Variablen:
    ' Fragenart ist entweder "MC" oder "LT"
    '==================================================================

    '----------------------- Anfangswerte ----------------------------------------------
    Private Sub Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Must run before the editor is used, because every later save path starts from the values
    ''' copied here.
    ''' </summary>
    Public Sub Anfangswerte() ' In der Prozedur Editor_Start_Click müssen einige Variablen auf die entsprechenden Werte des Startformulars gebracht werden.

        Pfad = Form_Start.Pfad
        Pfad_Passwort = Form_Start.SP
        Pfad_zum_Speichern = Form_Start.Pfad_zum_Speichern
        ' Both copies start as the start form's save path: Sicherung_Pfad is the value restored
        ' after a cancel or a failed folder creation, and Pfad_alternativ is what the browse
        ' button falls back to.
        Sicherung_Pfad = Pfad_zum_Speichern
        Pfad_alternativ = Pfad_zum_Speichern
        Laufwerk_CD = False ' Kann die CD laufwerk sein
        Me.Text = "Editor: kein Fragenkatalog"
        Frageninfo = ""
        LT_Text = ""
        MC_Text = ""
        Datei_geladen = Form_Start.Datei_geladen ' Das Programm kann vom Hauptmenue oder von den Funktionen wie Fragenkatalog aendern gestartet werden In zweiterm Fall ist die Datei geladen = True
        Passworttext = Form_Start.Passworttext ' Wenn der Fragenkatalog aus dem Startforschlauf geöffnet wurde.
        ' Einige KENNZEICHEN zuruecksetzen
        Aenderung = False
        Frage_eingefuegt = False
        Frage_geloescht = False
        Datei_gesichert = True ' Der Fragenkatalog ist wie er ist gesichert.
        Frage_kopiert = False ' Eine Frage wird zum kopieren im Editor gemerkt.
        Katalog_entfernt = False
        Editor_beenden = False
        ' Both menus stay disabled until a catalog is loaded; the loaded branch below turns them
        ' on again.
        DateiToolStripMenuItem.Enabled = False
        BearbeitenToolStripMenuItem1.Enabled = False
        ' Fragenkatalog Editor starten
        If Datei_geladen = True Then ' Die Datei muss in den Editor geladen werden.
            '----------- Wichtig die Aufzeichnungen des vorherigen Programmteils in den Editor weitergeben. -------------
            Anzahl_Aufgaben = Form_Start.Nummer_letzte_Frage
            Katalogname = Form_Start.Katalogname
            Fachgebiet = Form_Start.Fachgebiet
            Me.Text = "Editor, Fragenkatalog: " & Katalogname & " aus dem Fachgebiet " & Fachgebiet & "."
            ' Ends with a backslash, e.g. "D:\Kat" with subject "Mathe" and catalog "Test" gives
            ' "D:\Kat\Mathe\Test\".
            Pfadname = Pfad_zum_Speichern & "\" & Fachgebiet & "\" & Katalogname & "\"
            RueckgaengigToolStripMenuItem.Enabled = False
            DateiToolStripMenuItem.Enabled = True
            BearbeitenToolStripMenuItem1.Enabled = True
            ' Only indices 1 to 50 are copied, so the arrays need at least 51 slots, and
            ' Frage_Antwort_LT needs a second dimension up to 7.
            For x As Short = 1 To 50
                Bewertung_MC(x) = Form_Start.Bewertung_MC(x)
                Bewertung_LT(x) = Form_Start.Bewertung_LT(x)
                Zusatzbilder_LT(x) = Form_Start.Zusatzbilder_LT(x)
                Zusatzbilder_MC(x) = Form_Start.Zusatzbilder_MC(x)
                Loesungsmuster(x) = Form_Start.Loesungsmuster(x)
                Fragenummern(x, 1) = Form_Start.Fragenummern(x, 1)
                Fragenummern(x, 2) = Form_Start.Fragenummern(x, 2)
                Zusatzbilder_Pfad_MC(x) = Form_Start.Zusatzbilder_Pfad_MC(x)
                Zusatzbilder_Pfad_LT(x) = Form_Start.Zusatzbilder_Pfad_LT(x)
                For y As Short = 0 To 5
                    Frage_Antwort_LT(x, y) = Form_Start.Frage_Antwort_LT(x, y)
                    Frage_Antwort_MC(x, y) = Form_Start.Frage_Antwort_MC(x, y)
                Next y

                ' The LT answers use two more slots (6 and 7) than the MC answers, which stop at
                ' 5.
                Frage_Antwort_LT(x, 6) = Form_Start.Frage_Antwort_LT(x, 6)
                Frage_Antwort_LT(x, 7) = Form_Start.Frage_Antwort_LT(x, 7)

                For y As Short = 1 To 4 ' Anfangsbuchstabe setzen
                    Anfangsbuchstabe(x, y) = Form_Start.Anfangsbuchstabe(x, y)
                Next y
            Next x
            '-------------------- Anfangswerte ----------------------------------------------
            Fragenzaehler = 1 'Die 1. Frage anzeigen
            ' Fragenummern(x, 1) holds the question type and Fragenummern(x, 2) holds its number
            ' within that type; any type other than "MC" takes the LT branch.
            Fragenart = Fragenummern(1, 1)
            Fragenkennung = Fragenart

            ' Hidden because the first question has no predecessor.
            bn_zurueck.Visible = False

            If Fragenart = "MC" Then
                Call MC_aktivieren()
                Fragenzaehler_MC = Fragenummern(Fragenzaehler, 2)
                Frage_anzeigen(Fragenzaehler)
                LW = 83
            Else
                LT_aktivieren()
                Fragenzaehler_LT = Fragenummern(Fragenzaehler, 2)
                Frage_anzeigen_LT(Fragenzaehler)
                LW = 815
            End If
            lb_Aufforderung.Text = "Hier ist die 1. Frage des Fragenkataloges '" & Katalogname & "' aus dem Fachgebiet '" & Fachgebiet & "'."
            bn_vorwaerts.Visible = True
            ' Both read-only calls run whatever the first question's type is, so a loaded catalog
            ' opens without editing enabled.
            MC_nur_lesen()
            LT_nur_lesen()
        Else
            '-------------------- Anfangswerte ----------------------------------------------
            Fachgebiet = "kein Fachgebiet"
            Katalogname = "kein Fragenkatalog"
            Fragenzaehler = 0
            Fragenzaehler_MC = 0
            Fragenzaehler_LT = 0
            Anzahl_Aufgaben = 0
            bn_LT_Text.Visible = True
            bn_MC_Text.Visible = True
            lb_Aufforderung.Text = "1. Frage, Lückentext oder Multiple Choice? Bitte auswählen!"
            LW = 811
        End If

        Call CD_Laufwerke_feststellen()

        ' Takes the drive root such as "E:\", so Pfad must have at least three characters;
        ' Laufwerk_CD turns True if any entry in CD_Laufwerke matches it.
        Dim Laufwerkspfad As String = Pfad.Substring(0, 3)
        For Each itm In CD_Laufwerke
            If Laufwerkspfad = itm Then Laufwerk_CD = True
        Next


    End Sub

    '-------------------------- Schaltflächen --------------------------------------------

    Private Sub bn_durchsuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_durchsuchen.Click
        ' If the dialog is cancelled, Pfad_alternativ keeps its earlier value, which starts as the
        ' save path, so the empty branch only runs when that value is itself empty.
        Using f As New FolderBrowserDialog
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then Pfad_alternativ = f.SelectedPath
        End Using
        If Pfad_alternativ = "" Then
            Pfad_zum_Speichern = Sicherung_Pfad
            gb_Dateien.Visible = False
            Menue_aktivieren()
            LW = 83
            bn_durchsuchen.Enabled = True
        Else
            Pfad_zum_Speichern = Pfad_alternativ
            ' The folder view is refreshed for the newly chosen path.
            Ordner()
        End If
    End Sub

    ''' <summary>
    ''' Locks the menu while the naming dialog is open; the browse button stays usable so another
    ''' target folder can be picked.
    ''' </summary>
    Private Sub FragenkatalogSpeichernUnterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FragenkatalogSpeichernUnterToolStripMenuItem.Click
        LW = 72
        Menue_deaktivieren()
        bn_durchsuchen.Enabled = True
        Call FragenkatalogSpeichernUnter()
        Knoepfe_weg()
    End Sub

    ''' <summary>
    ''' First step of saving under a new name: the subject name is entered first, and the catalog
    ''' name follows in bn_sichern_Click.
    ''' </summary>
    Public Sub FragenkatalogSpeichernUnter()
        gb_Dateien.Text = "Vorhandene Fachgebiete"
        Call Ordner()
        lb_speichern.Text = "Bitte einen Namen für das Fachgebiet eingeben."
        gb_sichern.Visible = True
        tb_speichern.Select()
    End Sub

    Public Sub Start_von_CD()
        If Laufwerk_CD = True Then ' Die CD als Startlaufwerk wurde erkannt.
            ' This local variable hides the field of the same name, so the field is left unchanged
            ' here.
            Dim Pfad_alternativ As String = ""
            Using f As New FolderBrowserDialog
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Pfad_alternativ = f.SelectedPath
                Else ' Ergebnis = Cancel:
                    Menue_aktivieren()
                    Pfad_zum_Speichern = Sicherung_Pfad
                    Knoepfe_an()
                    Exit Sub
                End If
            End Using
            ' Also handles the case where OK was pressed but no path came back.
            If Pfad_alternativ = "" Then ' Abbruch des Durchsuchens nach einem alternativen Pfad
                Menue_aktivieren()
                Pfad_zum_Speichern = Sicherung_Pfad
                Knoepfe_an()
                Exit Sub
            Else
                Pfad_zum_Speichern = Pfad_alternativ
            End If

        End If
    End Sub

    ''' <summary>
    ''' Hides both confirm buttons, so the next save starts again at the subject step.
    ''' </summary>
    Private Sub bn_Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbruch.Click
        Menue_aktivieren()
        LW = 83
        gb_Dateien.Visible = False
        gb_sichern.Visible = False
        bn_sichern_1.Visible = False
        bn_sichern_2.Visible = False
        Knoepfe_an()
        Exit Sub
    End Sub

    Private Sub bn_sichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_sichern.Click ' Neues Fachgebiet anlegen
        Speicherordner = tb_speichern.Text

        ' An empty name is ignored without a message; only a non-empty invalid name gets the
        ' warning.
        If Name_gueltig(Speicherordner) = True Then
            ' No trailing backslash here, e.g. "D:\Kat\Mathe"; the catalog step appends "\Name\".
            ' CreateDirectory does not fail on an existing folder, so an existing subject can be
            ' reused.
            Pfadname = Pfad_zum_Speichern & "\" & Speicherordner

            Try
                System.IO.Directory.CreateDirectory(Pfadname) ' Versuche einen neuen Ordner im angegebenen Verzeichnis anzulegen.
            Catch ex As Exception
                Pfad_zum_Speichern = Sicherung_Pfad
                bn_durchsuchen.Enabled = True
                gb_Dateien.Visible = False
                Menue_aktivieren()
                MessageBox.Show("Fragenkatalog speichern an diesem Ort nicht möglich!", ex.Message)
                Knoepfe_an()
                Exit Sub
            End Try

            ' The same text box is cleared and reused for the catalog name.
            tb_speichern.Text = ""
            tb_speichern.Select()
            Call Dateinamen()
            lb_speichern.Text = "Bitte jetzt einen Namen für den Fragenkatalog eingeben."
            bn_sichern_1.Visible = True
        Else
            If Speicherordner <> "" Then
                lb_speichern.Text = "Der Name enthält ungültige Zeichen (\ : < > | "")."
                tb_speichern.SelectAll()
            End If
        End If
    End Sub

    Private Sub bn_sichern1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_sichern_1.Click ' Neuen Fragenkatalog anlegen
        Name_Fragenkatalog = tb_speichern.Text

        If Name_gueltig(Name_Fragenkatalog) = False Then
            If Name_Fragenkatalog <> "" Then
                lb_speichern.Text = "Der Name enthält ungültige Zeichen (\ : < > | "")."
                tb_speichern.SelectAll()
            End If
        Else
            bn_sichern_1.Visible = False
            ' For example, "D:\Kat\Mathe" plus "\Test" is checked; an existing folder is not
            ' overwritten without confirmation through bn_sichern_2.
            If System.IO.Directory.Exists(Pfadname & "\" & Name_Fragenkatalog) Then
                lb_speichern.Text = "Der Name " & Name_Fragenkatalog & " ist bereits vorhanden."

                tb_speichern.SelectAll()
                bn_sichern_2.Visible = True
            Else
                gb_sichern.Visible = False
                ' The trailing backslash lets "Bilder" be appended directly, giving
                ' "D:\Kat\Mathe\Test\Bilder".
                Pfadname = Pfadname & "\" & Name_Fragenkatalog & "\"
                Try
                    System.IO.Directory.CreateDirectory(Pfadname)
                    System.IO.Directory.CreateDirectory(Pfadname & "Bilder")
                Catch ex As Exception
                    Pfad_zum_Speichern = Sicherung_Pfad
                    bn_durchsuchen.Enabled = True
                    gb_Dateien.Visible = False
                    Menue_aktivieren()
                    MessageBox.Show("Fragenkatalog speichern an diesem Ort nicht möglich!", ex.Message)
                    Knoepfe_an()
                    Exit Sub
                End Try
                Katalog_speichern(Pfadname)
                Speichern_abschliessen()
            End If
        End If
    End Sub

    Private Sub bn_sichern2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_sichern_2.Click
        ' An invalid name just returns and leaves the confirm button visible. The name may have
        ' been edited since the warning, so it is read again from the text box.
        If Name_gueltig(tb_speichern.Text) = False Then Exit Sub
        bn_sichern_2.Visible = False
        gb_sichern.Visible = False
        Name_Fragenkatalog = tb_speichern.Text
        ' Relies on Pfadname still being the subject folder, which holds because bn_sichern_1 only
        ' extends it when the name does not exist yet.
        Pfadname = Pfadname & "\" & Name_Fragenkatalog & "\"
        Try
            System.IO.Directory.CreateDirectory(Pfadname)
            ' Path.Combine gives the same path as the concatenation in bn_sichern1_Click, because
            ' Pfadname already ends with a backslash.
            System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Pfadname, "Bilder"))
        Catch ex As Exception
            Pfad_zum_Speichern = Sicherung_Pfad
            bn_durchsuchen.Enabled = True
            gb_Dateien.Visible = False
            Menue_aktivieren()
            MessageBox.Show("Fragenkatalog speichern an diesem Ort nicht möglich!", ex.Message)
            Knoepfe_an()
            Exit Sub
        End Try
        Katalog_speichern(Pfadname)

        Speichern_abschliessen()
    End Sub

    ''' <summary>
    ''' The old names are captured before they are overwritten. In the prompt text only the quoted
    ''' forms are replaced, e.g. "'Test'" becomes "'Neu'", so unquoted words that happen to match
    ''' stay unchanged.
    ''' </summary>
    Public Sub Speichern_abschliessen()
        Dim altername_F As String = "'" & Fachgebiet & "'"
        Dim altername_Kat As String = "'" & Katalogname & "'"
        Dim altername_Pfad As String = lb_Aufforderung.Text

        Katalogname = Name_Fragenkatalog
        ' The subject name comes from the text box of the first save step.
        Fachgebiet = Speicherordner

        gb_Dateien.Visible = False
        altername_Pfad = altername_Pfad.Replace(altername_F, "'" & Fachgebiet & "'")
        altername_Pfad = altername_Pfad.Replace(altername_Kat, "'" & Katalogname & "'")
        lb_Aufforderung.Text = altername_Pfad
        Me.Text = "Editor, Fragenkatalog: " & Katalogname & " aus dem Fachgebiet " & Fachgebiet & "."

    End Sub

    Private Sub FragenkatalogSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FragenkatalogSpeichernToolStripMenuItem.Click

        LW = 72
        Knoepfe_weg()
        Menue_deaktivieren()

        Call FragenkatalogSpeichern()

    End Sub

    Public Sub FragenkatalogSpeichern()

        ' A catalog still carrying either placeholder name has no folder yet, so it goes through
        ' the "save as" dialog instead.
        If Fachgebiet = "kein Fachgebiet" Or Katalogname = "kein Fragenkatalog" Then
            Call FragenkatalogSpeichernUnter()
            Exit Sub
        End If
        ' Built from the current names, so a plain save writes to the folder of the last load or
        ' "save as".
        Pfadname = Pfad_zum_Speichern & "\" & Fachgebiet & "\" & Katalogname & "\"
        Call Katalog_speichern(Pfadname)
    End Sub

End Class
