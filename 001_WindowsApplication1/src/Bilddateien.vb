''' <summary>
''' Bilder werden über System.IO gelesen und geschrieben, so bleibt die Datei nicht gesperrt.
''' </summary>
Module Bilddateien

    Function Bild_laden(ByVal Dateiname As String) As Bitmap
        Return New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Dateiname)))
    End Function

    Sub Bild_speichern(ByVal Bild As Image, ByVal Dateiname As String)
        Using Speicher As New IO.MemoryStream
            Bild.Save(Speicher, Imaging.ImageFormat.Jpeg)
            IO.File.WriteAllBytes(Dateiname, Speicher.ToArray())
        End Using
    End Sub

End Module
