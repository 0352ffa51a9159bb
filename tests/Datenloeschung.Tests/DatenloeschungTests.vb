Imports System.Diagnostics

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Das Löschprogramm: Lizenzdatei weg, auf Wunsch der ganze Datenordner
Public Class DatenloeschungTests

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
        File.SetAttributes(Path.Combine(Katalog, "Fragen.inf"), FileAttributes.ReadOnly)
        File.WriteAllText(Path.Combine(Katalog, "Bilder", "Karte.jpg"), "")
        Environment.SetEnvironmentVariable("PUBLIC", Path.GetDirectoryName(Ordner))
        Dim Fenster As New WindowsApplication1.Form1
        Fenster.Show()
        Assert.False(File.Exists(Path.Combine(Ordner, "license.wss")))
        Assert.True(Fenster.gb_loeschen.Visible)
        Fenster.Daten_loeschen()
        Assert.Equal({}, Directory.GetFileSystemEntries(Ordner))
        Fenster.Dispose()
    End Sub

    <Fact>
    Sub Ohne_Datenordner_endet_es_sofort()
        Dim Ordner As String = Dokumente()
        Dim Start As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Start.EnvironmentVariables("PUBLIC") = Path.GetDirectoryName(Ordner)
        Dim Programm As Process = Process.Start(Start)
        Assert.True(Programm.WaitForExit(60000))
        Assert.False(File.Exists(Path.Combine(Ordner, "license.wss")))
    End Sub

End Class
