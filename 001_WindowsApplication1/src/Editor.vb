' Declares the state of a Windows Forms editor form: control fields bound with WithEvents, a
' constructor that builds the controls, a Dispose override, and private working data for MC and LT
' question entries. Most working arrays are mirrored by a same-shaped Sicherung_ array. Every
' array indexes from 0 to its declared bound, so a bound of 50 gives 51 slots.
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls InitializeComponent before anything else touches the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' components is Nothing when no container was created, and it is only disposed on an
            ' explicit Dispose call (disposing True), not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any handler declared with Handles for one of these fields is attached
    ''' whenever the field is assigned a control.
    ''' </summary>
    Friend WithEvents bn_kopiert As System.Windows.Forms.Button
    Friend WithEvents gb_speichern As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Speichern_abbrechen As System.Windows.Forms.Button
    Friend WithEvents bn_Speichern_Nein As System.Windows.Forms.Button
    Friend WithEvents bn_Speichern_ja As System.Windows.Forms.Button
    Friend WithEvents gb_sichern As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Abbruch As System.Windows.Forms.Button
    Friend WithEvents tb_speichern As System.Windows.Forms.TextBox
    Friend WithEvents lb_speichern As System.Windows.Forms.Label
    Friend WithEvents bn_sichern As System.Windows.Forms.Button
    Friend WithEvents bn_sichern_1 As System.Windows.Forms.Button
    Friend WithEvents bn_sichern_2 As System.Windows.Forms.Button
    Friend WithEvents gb_Dateien As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Dateien As System.Windows.Forms.Label
    Friend WithEvents LB_Vorhandene_Dateien As System.Windows.Forms.ListBox
    Friend WithEvents ZugriffskennwortAendernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_Passwort As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents bn_Passwort As System.Windows.Forms.Button
    Friend WithEvents bn_Abbruch_PW As System.Windows.Forms.Button
    Friend WithEvents bn_durchsuchen As System.Windows.Forms.Button
    Friend WithEvents lb_Meldung As System.Windows.Forms.Label
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bn_Erstellen_Abbruch As System.Windows.Forms.Button

    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0, Nothing or False until code sets them.
    ''' </summary>
    Dim Fragenzaehler_MC As Short
    Dim Fragenzaehler_LT As Short
    Dim Fragenzaehler As Short
    Dim Sicherung_Fragenzaehler As Short
    Dim Anzahl_Aufgaben As Integer
    Dim Sicherung_Anzahl_Aufgaben As Integer
    Dim Fachgebiet As String
    Dim Katalogname As String
    Dim Pfad As String
    Dim CD_Laufwerke(10) As String
    Dim Pfad_zum_Speichern As String
    Dim LT_Text As String
    Dim MC_Text As String
    ''' <summary>
    ''' Bounds (50, 5) give 51 rows of 6 columns, so indices 0 to 50 by 0 to 5 are valid.
    ''' </summary>
    Dim Frage_Antwort_MC(50, 5) As String 'Fragentext, Loesung_MC, ZusatzbildPfad 
    Dim Sicherung_Frage_Antwort_MC(50, 5) As String 'Fragentext, Loesung_MC, ZusatzbildPfad 
    ''' <summary>
    ''' Bounds (50, 7) give 51 rows of 8 columns, two more per row than the MC array.
    ''' </summary>
    Dim Frage_Antwort_LT(50, 7) As String 'Fragentext_bildnummer...,Fragenkennung,ZusatzbildPfad
    Dim Sicherung_Frage_Antwort_LT(50, 7) 'Fragentext_bildnummer...,Fragenkennung,ZusatzbildPfad
    Dim Fragenummern(50, 2) As String 'MC Fragen / LT-Fragen / Zusatzfragen 
    Dim Sicherung_Fragenummern(50, 2) As String 'MC Fragen / LT-Fragen / Zusatzfragen 
    ''' <summary>
    ''' Each Bitmap slot is Nothing until an image is assigned, so readers must check before
    ''' drawing.
    ''' </summary>
    Dim Sicherung_Zusatzbilder_MC(50) As Bitmap ' Bitmaps zu den Fragen 
    Dim Sicherung_Zusatzbilder_LT(50) As Bitmap ' Bitmaps zu den Fragen 
    Dim Zusatzbilder_LT(50) As Bitmap ' Bitmaps zu den Fragen 
    Dim Zusatzbilder_MC(50) As Bitmap ' Bitmaps zu den Fragen 
    Dim Zusatzbilder_Pfad_MC(50) As String 'Alternativ_Fragenpfade 
    Dim Zusatzbilder_Pfad_LT(50) As String 'Alternativ_Fragenpfade 
    Dim Sicherung_Zusatzbilder_Pfad_MC(50) As String 'Alternativ_Fragenpfade 
    Dim Sicherung_Zusatzbilder_Pfad_LT(50) As String 'Alternativ_Fragenpfade 
    Dim Loesungsmuster(50) As String
    Dim Sicherung_Loesungsmuster(50) As String
    'Textblöcke innerhalb der Datei_Variable, zur Unterscheidung(Für Bewertung)
    Dim Bewertung_MC(50) As String
    Dim Sicherung_Bewertung(50) As String
    Dim Bewertung_LT(50) As String
    Dim Sicherung_Bewertung_LT(50) As String
    Dim Lueckenzaehler As Short
    Dim Pfad_Passwort As String
    Dim Pfadname As String
    Dim Bildpfad As String
    Dim Fragenart As String
    Dim Fragenkennung As String
    ''' <summary>
    ''' Bounds (4, 2) give a 5 by 3 table of Short values.
    ''' </summary>
    Dim Lueckenstellen(4, 2) As Short


    Dim Zielnummer As Short
    Dim Verschiebeaufforderung As String
    ''' <summary>
    ''' Bounds (50, 4) hold 5 characters for each of 51 rows.
    ''' </summary>
    Dim Anfangsbuchstabe(50, 4) As Char
    Dim Sicherung_Anfangsbuchstabe(50, 4) As Char
    ''' <summary>
    ''' Six elements, matching one row of Frage_Antwort_MC (columns 0 to 5).
    ''' </summary>
    Dim Sicherung_MC(5) As String
    ''' <summary>
    ''' Eight elements, matching one row of Frage_Antwort_LT (columns 0 to 7).
    ''' </summary>
    Dim Sicherung_LT(7) As String
    Dim Sicherung_MC_Bewertung As String
    Dim Sicherung_LT_Bewertung As String
    Dim Sicherung_MC_Loesung As String
    Dim Sicherung_FZaehler As Short
    Dim Sicherung_Z_MC As String
    Dim Sicherung_Z_LT As String
    Dim Sicherung_Zusatzbild_MC As Bitmap
    Dim Sicherung_Zusatzbild_LT As Bitmap
    ''' <summary>
    ''' Five characters, the same width as one row of Anfangsbuchstabe.
    ''' </summary>
    Dim Sicherung_Abuchstabe(4) As Char
    Dim Sicherung_Fragenkennung As String
    ''' <summary>
    ''' These Boolean flags all start False.
    ''' </summary>
    Dim Datei_gesichert As Boolean
    Dim Datei_geladen As Boolean
    Dim Katalog_entfernt As Boolean
    Dim Dateifunktion_aktiviert As Boolean
    Dim Frage_geloescht As Boolean
    Dim Frage_eingefuegt As Boolean
    Dim Aenderung As Boolean
    Dim Frage_kopiert As Boolean
    Dim Editor_beenden As Boolean
    Dim bn_abschliessen_aktiv As Boolean
    Dim bn_Einfuegen_aktiv As Boolean
    Dim bn_vorwaerts_aktiv As Boolean
    Dim bn_zurueck_aktiv As Boolean
    Dim bn_LT_Text_aktiv As Boolean
    Dim bn_MC_Text_aktiv As Boolean
    Dim Name_Fragenkatalog As String
    Dim Speicherordner As String
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string, so code that calls members on
    ''' them needs a value assigned first.
    ''' </summary>
    Dim Passworttext As String
    Dim Passwort As String
    Dim Passwort_tmp As String
    Dim Passwort_Zustand As Short
    Dim Frageninfo As String
    Dim Laufwerk_CD As Boolean
    Dim Sicherung_Pfad As String
    ''' <summary>
    ''' Eleven slots (0 to 10), the same size as CD_Laufwerke.
    ''' </summary>
    Dim Laufwerke(10) As String
    Dim Pfad_alternativ As String
    Dim LW As Short

End Class
