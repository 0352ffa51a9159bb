' Hilfen für die Tests: Die Formulare sprechen über ihre Standardinstanzen (My.Forms) miteinander,
' deshalb gehen die Tests denselben Weg.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test drives the same process-wide state: the My.Forms default instances, the shared
''' Waechter timer and the PUBLIC environment variable. For that reason, the assembly attribute
''' above runs the tests one after another.
''' </summary>
Module Testhilfen

    ''' <summary>
    ''' Reading a property of this collection creates the form if it is Nothing, and assigning
    ''' Nothing disposes it. Start and Blatt therefore always return the current default instance.
    ''' </summary>
    Function Formulare() As WindowsApplication1.My.MyProject.MyForms
        Return WindowsApplication1.My.MyProject.Forms
    End Function

    Function Start() As Form_Start
        Return Formulare.Form_Start
    End Function

    Function Blatt() As Uebungsblatt
        Return Formulare.Uebungsblatt
    End Function

    ' Ein Klick, wie ihn der Anwender auslöst
    Sub Klick(ByVal Element As Control)
        ' OnClick is protected, so it is called through reflection. It raises Click directly,
        ' which also works for labels and picture boxes that have no PerformClick, and it does not
        ' check Enabled or Visible.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Element, New Object() {EventArgs.Empty})
    End Sub

    Function Element(ByVal f As Form, ByVal Name As String) As Control
        ' Searches nested containers as well and takes the first match. An unknown name yields an
        ' empty array, so the call fails with an IndexOutOfRangeException.
        Return f.Controls.Find(Name, True)(0)
    End Function

    ''' <summary>
    ''' The condition is checked before the timeout, so a condition that already holds returns True
    ''' at once. DoEvents pumps the message loop of this thread, which lets the forms' timers and
    ''' events keep running while the test waits.
    ''' </summary>
    Function Warten_bis(ByVal Bedingung As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim Uhr As Stopwatch = Stopwatch.StartNew()
        Do Until Bedingung()
            If Uhr.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Function Feldinfo(ByVal Typ As Type, ByVal Name As String) As FieldInfo
        Dim Info As FieldInfo = Typ.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        ' GetField does not return private fields declared on a base class, so the search moves up
        ' the hierarchy. A name found nowhere ends with BaseType = Nothing and a
        ' NullReferenceException.
        If Info Is Nothing Then Return Feldinfo(Typ.BaseType, Name)
        Return Info
    End Function

    Function Feld(ByVal Objekt As Object, ByVal Name As String) As Object
        Return Feldinfo(Objekt.GetType(), Name).GetValue(Objekt)
    End Function

    ''' <summary>
    ''' At most one watcher timer is active at a time; each Dialog_beantworten call replaces the
    ''' previous one.
    ''' </summary>
    Private Waechter As Timer

    ' Die nächsten modalen Dialoge (MessageBox, Datei-, Ordner- oder Druckdialog) werden der Reihe
    ' nach an die Antworten übergeben; ein Dialog darüber hinaus wird geschlossen und gemerkt, damit
    ' kein Test an ihm hängen bleibt.
    Sub Dialog_beantworten(ByVal ParamArray Antworten() As Action(Of Form))
        ' Stopping the old timer keeps an earlier answer list from also handling the next dialog.
        If Waechter IsNot Nothing Then Waechter.Stop()
        Dim Uhr As New Timer With {.Interval = 100}
        ' Handled dialogs are remembered so that a dialog still open on the next tick is not
        ' answered twice. The answer used is the dialog's position in this list, so the second new
        ' modal form gets Antworten(1).
        Dim Erledigt As New List(Of Form)
        AddHandler Uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Modal AndAlso Not Erledigt.Contains(f) Then
                                         Erledigt.Add(f)
                                         ' When there are no answers, as when Spiel_starten calls
                                         ' this, every modal form is closed and recorded in
                                         ' Letzte_Meldung.
                                         If Erledigt.Count <= Antworten.Length Then
                                             Antworten(Erledigt.Count - 1)(f)
                                         Else
                                             Letzte_Meldung = "unerwartet: " & f.Text
                                             f.Close()
                                         End If
                                         ' At most one new dialog is handled per 100 ms tick.
                                         ' Enumeration stops after the answer, because the answer
                                         ' may have opened or closed forms.
                                         Exit For
                                     End If
                                 Next
                             End Sub
        Waechter = Uhr
        Uhr.Start()
    End Sub

    ' Wahl im Ordnerdialog bzw. Eingabe des Dateinamens im Dateidialog, dann OK
    Sub Dialogwahl(ByVal f As Form, ByVal Pfad As String)
        ' The dialog form holds its dialog component in the private field "owner". A file dialog
        ' gets the name typed into its combo box, and its own Open/Save handler then processes the
        ' name.
        Dim Dialog As Object = Feld(f, "owner")
        If TypeOf Dialog Is FolderBrowserDialog Then
            CType(Dialog, FolderBrowserDialog).SelectedPath = Pfad
            f.DialogResult = DialogResult.OK
        Else
            CType(Feld(Dialog, "fileNameComboBox"), ComboBox).Text = Pfad
            GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})
        End If
    End Sub

    ' OK im Druckdialog
    Sub Dialog_OK(ByVal f As Form)
        ' The OK handler is looked up on the runtime type of the dialog component, not on
        ' FileDialog.
        Dim Dialog As Object = Feld(f, "owner")
        Dialog.GetType().GetMethod("OnClickOkButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Holds the page count of the last preview read by Vorschau_lesen; Spiel_starten does not
    ''' reset it.
    ''' </summary>
    Public Vorschauseiten As Integer

    ' Die Druckvorschau wird abgewartet, ihre Seiten gezählt und geschlossen.
    Sub Vorschau_lesen(ByVal f As Form)
        Dim Anzeige As PrintPreviewControl = CType(f, PrintPreviewDialog).PrintPreviewControl
        ' Waits up to the default 10 s for the private page array to exist before its length is
        ' taken as the page count.
        Assert.True(Warten_bis(Function() Feld(Anzeige, "page_infos") IsNot Nothing))
        Vorschauseiten = CType(Feld(Anzeige, "page_infos"), Array).Length
        f.Close()
    End Sub

    ''' <summary>
    ''' Holds either a MessageBox text or "unerwartet: " followed by the title of a modal form
    ''' closed by the watcher. Spiel_starten resets it to "".
    ''' </summary>
    Public Letzte_Meldung As String

    ' Eine MessageBox wird gelesen und mit OK geschlossen.
    Sub Meldung_schliessen(ByVal f As Form)
        Letzte_Meldung = CStr(Feld(f, "msgbox_text"))
        f.Close()
    End Sub


    ' Frischer Programmstart auf leerem PUBLIC-Ordner; die Einleitung wird übersprungen,
    ' der Rest ist das, was Timer_Startbild an ihrem Ende aufruft.
    Sub Spiel_starten()
        ' OpenForms is copied first because disposing a form removes it from that collection
        ' during the loop.
        For Each f As Form In New Collections.ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        ' Clearing the default instances makes the next access build fresh forms, so no state
        ' carries over from a previous test.
        Formulare.Form_Start = Nothing
        Formulare.Uebungsblatt = Nothing
        Formulare.Editor = Nothing
        Formulare.Lernspielhilfe = Nothing
        Formulare.Spielbrett = Nothing
        Letzte_Meldung = ""
        ' The answerless watcher closes any modal dialog that appears during start-up so it cannot
        ' block the test.
        Dialog_beantworten()
        ' The Guid gives each start its own folder. The current directory is set to the test
        ' binaries so that relative paths such as Anweisungen/ resolve.
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "Lernspiel.Tests", Guid.NewGuid().ToString())
        Directory.CreateDirectory(Ordner)
        Environment.SetEnvironmentVariable("PUBLIC", Ordner)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Start.Show()
        Start.Timer_Start.Enabled = False
        Start.MenuStrip1.Enabled = True
        Start.Programmstart()
        Start.restaurieren()
        Start.gb_Spieler_Bild.Visible = True
    End Sub

    Function Datenordner() As String
        Return Environ("PUBLIC") & "\Documents"
    End Function

    Sub Spieler_waehlen(ByVal ParamArray Figuren() As PictureBox)
        For Each Figur As PictureBox In Figuren
            Klick(Figur)
        Next
        ' The figures are clicked in the given order. In
        ' Mehrere_Spieler_kommen_der_Reihe_nach_dran, pb_m_2 then pb_w_4 yields Mr. Big before
        ' Lara.
        Klick(Start.bn_Spielerzahl_Bild)
    End Sub

    Sub Katalog_oeffnen(Optional ByVal Fachgebiet As String = "Erdkunde", Optional ByVal Katalog As String = "Deutschland")
        ' The same list box is used twice: first the subject is selected and opened with
        ' bn_Ordner, then the catalog is selected and confirmed with bn_FK_Wahl.
        Start.FragenkatalogÖffnenToolStripMenuItem.PerformClick()
        Start.LB_Vorhandene_Dateien.SelectedItem = Fachgebiet
        Klick(Start.bn_Ordner)
        Start.LB_Vorhandene_Dateien.SelectedItem = Katalog
        Klick(Start.bn_FK_Wahl)
    End Sub

    ' Der Lückentext der 2. Frage, von Hand so geändert, dass seine Lücke bis ans Textende reicht
    Sub Luecke_am_Textende()
        ' The path is built with '/' separators. "B_____ ." becomes "B_____", so the gap ends the
        ' text. This must run after the player setup and before Katalog_oeffnen so that the
        ' catalog is loaded with the change.
        Dim Datei As String = Start.Pfad_zum_Speichern.Replace("\", "/") & "/Erdkunde/Deutschland/L_Texte.txt"
        File.WriteAllText(Datei, File.ReadAllText(Datei).Replace("B_____ .", "B_____"))
    End Sub

    ' Spieler nach Figuren (ohne Angabe Mr. Big), Grundeinstellungen bestätigt
    Sub Spiel_mit_Spielern(ByVal ParamArray Figuren() As String)
        Spiel_starten()
        If Figuren.Length = 0 Then Figuren = {"pb_m_2"}
        ' The names are resolved with Element, so an unknown figure name fails here.
        Spieler_waehlen(Array.ConvertAll(Figuren, Function(n) CType(Element(Start, n), PictureBox)))
        Klick(Start.bn_Grundeinstellungen_OK)
    End Sub

    ' dazu der Beispielkatalog
    Sub Spiel_mit_Katalog(ByVal ParamArray Figuren() As String)
        Spiel_mit_Spielern(Figuren)
        Katalog_oeffnen()
    End Sub

    ' Beantwortet die aktuelle Frage mit der Lösung, die das Blatt selbst kennt, oder lässt sich
    ' die Lösung zeigen (richtig = False).
    Sub Frage_beantworten(ByVal richtig As Boolean)
        Dim b As Uebungsblatt = Blatt()
        ' Column 2 of the current row in Fragenummern holds the question number, which indexes
        ' Loesungsmuster.
        Dim Nummern(,) As String = CType(Feld(b, "Fragenummern"), String(,))
        Dim Nummer As Integer = CInt(Nummern(CShort(Feld(b, "Fragenzaehler")), 2))
        If Not richtig Then
            Klick(b.bn_Antwort)
        ElseIf CStr(Feld(b, "Fragenart")) = "MC" Then
            Dim Muster As String = CType(Feld(b, "Loesungsmuster"), String())(Nummer)
            Dim Kreuze() As Label = {b.lb_Kreuz1, b.lb_Kreuz2, b.lb_Kreuz3, b.lb_Kreuz4}
            Dim Felder() As TextBox = {b.tb_Kreuz1, b.tb_Kreuz2, b.tb_Kreuz3, b.tb_Kreuz4}
            For i As Integer = 0 To 3
                ' A pattern without X belongs to an assignment question, so each character is
                ' typed into its box; for example, "CADB" puts C into tb_Kreuz1. Otherwise each X
                ' marks a box whose label is clicked.
                If Not Muster.Contains("X") Then
                    Felder(i).Text = Muster(i)
                ElseIf Muster(i) = "X"c Then
                    Klick(Kreuze(i))
                End If
            Next
            Klick(b.bn_Loesung)
        Else
            Dim Woerter() As String = CType(Feld(b, "Loesungsmuster_LT"), String())
            Dim Eingaben() As TextBox = {b.tb_Lueckenwort_1, b.tb_Lueckenwort_2, b.tb_Lueckenwort_3, b.tb_Lueckenwort_4}
            Dim Woertliste() As Label = {b.lb_Lueckenwort_1, b.lb_Lueckenwort_2, b.lb_Lueckenwort_3, b.lb_Lueckenwort_4, b.lb_Lueckenwort_5, b.lb_Lueckenwort_6}
            ' Loesungsmuster_LT is read from index 1, so gap k gets Woerter(k). In typing mode
            ' each word is entered and checked on its own; in clicking mode the first enabled
            ' label showing the word is clicked. Timer4 must stop before the next gap, though the
            ' wait's result is not asserted.
            For k As Integer = 1 To CShort(Feld(b, "Lueckenzahl"))
                If Start.Luecke_schreiben Then
                    Eingaben(k - 1).Text = Woerter(k)
                    Klick(b.bn_Loesung)
                Else
                    Klick(Array.Find(Woertliste, Function(l) l.Text = Woerter(k) AndAlso l.Enabled))
                End If
                Warten_bis(Function() Not b.Timer4.Enabled)
            Next
        End If
        ' A visible and enabled bn_weiter is taken as the sign that the question is finished.
        Assert.True(Warten_bis(Function() b.bn_weiter.Visible AndAlso b.bn_weiter.Enabled))
    End Sub

    ' Druckt auf dem PDF-Drucker (CUPS) und gibt den Text der entstandenen PDF-Datei zurück.
    Function Gedruckt(ByVal Drucken As Action) As String
        Dim Ablage As String = Path.Combine(Environ("HOME"), "PDF")
        Directory.CreateDirectory(Ablage)
        ' A file counts as new if it was written after one second before the print started.
        Dim Beginn As DateTime = DateTime.Now.AddSeconds(-1)
        Drucken()
        Dim Neu As String = Nothing
        Assert.True(Warten_bis(Function()
                                   Neu = Array.Find(Directory.GetFiles(Ablage), Function(d) File.GetLastWriteTime(d) > Beginn)
                                   Return Neu IsNot Nothing
                               End Function, 30000))
        ' The extra second gives the printer time to finish writing before pdftotext reads the
        ' file.
        Threading.Thread.Sleep(1000)
        ' -layout keeps the column layout, and "-" sends the text to standard output. The path is
        ' quoted because it may contain spaces.
        Return Ausfuehren("pdftotext", "-layout """ & Neu & """ -")
    End Function

    Function Ausfuehren(ByVal Befehl As String, ByVal Argumente As String) As String
        Dim Programm As Process = Process.Start(New ProcessStartInfo(Befehl, Argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Standard output is read to the end before WaitForExit, so a full pipe buffer cannot
        ' stall the child process.
        Dim Ausgabe As String = Programm.StandardOutput.ReadToEnd()
        Programm.WaitForExit()
        Return Ausgabe
    End Function

End Module
