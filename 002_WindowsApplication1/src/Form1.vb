''' <summary>
''' Deletes a game's data folder under the public Documents directory once the user confirms. On
''' load the form builds the base path in Pfad, removes a license file there if present, and shows
''' the confirmation group only when the data folder exists; otherwise the program ends at once. Yes
''' runs Daten_loeschen and then ends the program, while No ends it without deleting. Daten_loeschen
''' relies on Pfad, which only the load handler sets.
''' </summary>
Public Class Form1
    Private Pfad As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.Manual
        ' If PUBLIC is unset, Environ returns an empty string and the base becomes "\Documents" at
        ' the current drive's root.
        Pfad = Environ("PUBLIC") & "\Documents"
        If System.IO.File.Exists(Pfad & "\license.wss") Then
            System.IO.File.Delete(Pfad & "\license.wss")
        End If
        If System.IO.Directory.Exists(Pfad & "\Spiel des Wissens") = True Then
            gb_loeschen.Visible = True
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' Directory.Delete is called without the recursive flag, so it only removes empty folders, and
    ''' each level's files are deleted before its folder. Only root files,
    ''' Fragenkataloge\&lt;catalog&gt;\&lt;version&gt;\ files and each version's Bilder folder are
    ''' covered; any other file or subfolder makes the enclosing Directory.Delete throw.
    ''' </summary>
    Sub Daten_loeschen()
        Dim file As System.IO.FileInfo
        Dim di As New System.IO.DirectoryInfo(Pfad & "\Spiel des Wissens")

        For Each file In di.GetFiles
            ' File.Delete fails on read-only files, so the attribute is reset first; setting
            ' Normal also clears Hidden and similar flags.
            If file.IsReadOnly Then
                file.Attributes = IO.FileAttributes.Normal
            End If
            System.IO.File.Delete(Pfad & "\Spiel des Wissens\" & file.Name)
        Next

        'Alle Dateien im Ordner \Fragenkataloge\<Fragenkataloge>\<Version>\  löschen
        If System.IO.Directory.Exists(Pfad & "\Spiel des Wissens\Fragenkataloge\") Then
            Dim di_1 As New System.IO.DirectoryInfo(Pfad & "\Spiel des Wissens\Fragenkataloge\")
            For Each verz_1 In di_1.GetDirectories
                Dim di_2 As New System.IO.DirectoryInfo(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name)
                For Each verz_2 In di_2.GetDirectories
                    Dim di_3 As New System.IO.DirectoryInfo(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name)
                    For Each file In di_3.GetFiles
                        If file.IsReadOnly Then
                            file.Attributes = IO.FileAttributes.Normal
                        End If
                        System.IO.File.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name & "\" & file.Name)
                    Next
                    'Bilder-Ordner löschen
                    If System.IO.Directory.Exists(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name & "\Bilder\") Then
                        Dim di_neu As New System.IO.DirectoryInfo(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name & "\Bilder\")
                        For Each datei In di_neu.GetFiles
                            If datei.IsReadOnly Then
                                datei.Attributes = IO.FileAttributes.Normal
                            End If
                            System.IO.File.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name & "\Bilder\" & datei.Name)
                        Next
                        System.IO.Directory.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name & "\Bilder\")
                    End If
                    'Version-Ordner löschen
                    System.IO.Directory.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name & "\" & verz_2.Name)
                Next
                'Fragenkatalog-Ordner löschen
                System.IO.Directory.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge\" & verz_1.Name)
            Next
            'Fragenkataloge-Ordner löschen
            System.IO.Directory.Delete(Pfad & "\Spiel des Wissens\Fragenkataloge")
        End If
        'Hauptverzeichnis "Spiel des Wissens" löschen
        System.IO.Directory.Delete(Pfad & "\Spiel des Wissens")
    End Sub


    Private Sub bn_ja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_ja.Click
        ' If deletion throws, End is never reached and the exception goes unhandled.
        Call Daten_loeschen()
        End
    End Sub

    Private Sub bn_Nein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Nein.Click
        End
    End Sub
End Class
