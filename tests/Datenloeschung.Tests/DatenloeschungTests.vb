<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Das Löschprogramm: Lizenzdatei weg, auf Wunsch der ganze Datenordner
Public Class DatenloeschungTests

    ''' <summary>
    ''' Creates a fresh, unique temp folder ending in "Documents" with a license.wss in it, so each
    ''' test starts with a license file that the program is expected to remove; the parent of this
    ''' folder is what the tests pass as PUBLIC.
    ''' </summary>
    Shared Function Dokumente() As String
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "Datenloeschung.Tests", Guid.NewGuid().ToString(), "Documents")
        Directory.CreateDirectory(Ordner)
        File.WriteAllText(Path.Combine(Ordner, "license.wss"), "x")
        Return Ordner
    End Function

    <Fact>
    Sub Fragt_und_loescht_den_Datenordner()
        Dim Ordner As String = Dokumente()
        Dim Katalog As String = Path.Combine(Ordner, "Spiel des Wissens", "Fragenkataloge", "Erdkunde", "Deutschland")
        Directory.CreateDirectory(Path.Combine(Katalog, "Bilder"))
        File.WriteAllText(Path.Combine(Ordner, "Spiel des Wissens", "Editor.txt"), "4711")
        File.WriteAllText(Path.Combine(Katalog, "Fragen.inf"), "00")
        ' The read-only question file must be removed too, because the final assertion requires
        ' Ordner to be completely empty.
        File.SetAttributes(Path.Combine(Katalog, "Fragen.inf"), FileAttributes.ReadOnly)
        File.WriteAllText(Path.Combine(Katalog, "Bilder", "Karte.jpg"), "")
        ' PUBLIC must point at the parent before Show, since the license file is already expected
        ' to be gone right after showing the form.
        Environment.SetEnvironmentVariable("PUBLIC", Path.GetDirectoryName(Ordner))
        Dim Fenster As New WindowsApplication1.Form1
        Fenster.Show()
        Assert.False(File.Exists(Path.Combine(Ordner, "license.wss")))
        Assert.True(Fenster.gb_loeschen.Visible)
        Fenster.Daten_loeschen()
        ' Comparing with an empty array also requires the "Spiel des Wissens" folder itself to be
        ' gone, not just its contents.
        Assert.Equal({}, Directory.GetFileSystemEntries(Ordner))
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' Reads standard output to the end before waiting, so a child that fills the pipe buffer
    ''' cannot block WaitForExit.
    ''' </summary>
    Shared Function Ausfuehren(ByVal Befehl As String, ByVal Argumente As String) As String
        Dim Programm As Process = Process.Start(New ProcessStartInfo(Befehl, Argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Ausgabe As String = Programm.StandardOutput.ReadToEnd()
        Programm.WaitForExit()
        Return Ausgabe
    End Function

    Shared Function Programm_starten(ByVal Ordner As String) As Process
        ' PUBLIC is set only in the child's environment, so this test's own process is left
        ' unchanged.
        Dim Start As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Start.EnvironmentVariables("PUBLIC") = Path.GetDirectoryName(Ordner)
        Return Process.Start(Start)
    End Function

    <Fact>
    Sub Endet_ohne_Datenordner_sofort_und_mit_nein_ohne_zu_loeschen()
        Dim Ordner As String = Dokumente()
        Dim Programm As Process = Programm_starten(Ordner)
        Dim Sofort As Boolean = Programm.WaitForExit(60000)
        If Not Sofort Then Programm.Kill()
        Assert.True(Sofort)
        Assert.False(File.Exists(Path.Combine(Ordner, "license.wss")))
        ' mit Datenordner: die Frage, "nein" beendet und lässt die Daten stehen
        Ordner = Dokumente()
        Dim Daten As String = Path.Combine(Ordner, "Spiel des Wissens")
        Directory.CreateDirectory(Daten)
        Programm = Programm_starten(Ordner)
        Dim Vorlage As New WindowsApplication1.Form1
        ' Vorlage is a second form used only for its title and layout; the window is searched by
        ' the first 20 characters of the title.
        Dim Suche As String = "search --onlyvisible --name """ & Vorlage.Text.Substring(0, 20) & """"
        Dim Gefunden As Boolean = False
        ' Polls up to 60 times at 500 ms, about 30 seconds, for the window to appear.
        For Versuch As Integer = 1 To 60
            Gefunden = Ausfuehren("xdotool", Suche) <> ""
            If Gefunden Then Exit For
            Threading.Thread.Sleep(500)
        Next
        If Gefunden Then
            ' The shell output has X= and Y= on its second and third lines; Substring(2) strips
            ' the prefix, so "X=100" gives 100.
            Dim Lage() As String = Ausfuehren("xdotool", "getwindowgeometry --shell " & Ausfuehren("xdotool", Suche).Split(ChrW(10))(0)).Split(ChrW(10))
            Dim Nein As Drawing.Rectangle = Vorlage.bn_Nein.Bounds
            ' The button's bounds are relative to the group box, so the offset gives form
            ' coordinates: a button at (5,20) in a box at (30,40) is clicked at (45,70) from the
            ' window corner.
            Nein.Offset(Vorlage.gb_loeschen.Location)
            Ausfuehren("xdotool", "mousemove " & CInt(Lage(1).Substring(2)) + Nein.X + 10 & " " & CInt(Lage(2).Substring(2)) + Nein.Y + 10 & " click 1")
        End If
        ' If the window was never found, no click happens and the program is killed after 20
        ' seconds.
        Dim Beendet As Boolean = Programm.WaitForExit(20000)
        If Not Beendet Then Programm.Kill()
        Assert.True(Beendet)
        Assert.True(Directory.Exists(Daten))
        Assert.False(File.Exists(Path.Combine(Ordner, "license.wss")))
        Vorlage.Dispose()
    End Sub

End Class
