<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.gb_loeschen = New System.Windows.Forms.GroupBox
        Me.bn_Nein = New System.Windows.Forms.Button
        Me.bn_ja = New System.Windows.Forms.Button
        Me.lb_loeschen = New System.Windows.Forms.Label
        Me.gb_loeschen.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_loeschen
        '
        Me.gb_loeschen.BackColor = System.Drawing.Color.PowderBlue
        Me.gb_loeschen.Controls.Add(Me.bn_Nein)
        Me.gb_loeschen.Controls.Add(Me.bn_ja)
        Me.gb_loeschen.Controls.Add(Me.lb_loeschen)
        Me.gb_loeschen.ForeColor = System.Drawing.Color.Black
        Me.gb_loeschen.Location = New System.Drawing.Point(0, 0)
        Me.gb_loeschen.Name = "gb_loeschen"
        Me.gb_loeschen.Size = New System.Drawing.Size(390, 125)
        Me.gb_loeschen.TabIndex = 0
        Me.gb_loeschen.TabStop = False
        Me.gb_loeschen.Text = "Fragenkataloge löschen"
        Me.gb_loeschen.Visible = False
        '
        'bn_Nein
        '
        Me.bn_Nein.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Nein.Location = New System.Drawing.Point(325, 71)
        Me.bn_Nein.Name = "bn_Nein"
        Me.bn_Nein.Size = New System.Drawing.Size(50, 35)
        Me.bn_Nein.TabIndex = 2
        Me.bn_Nein.Text = "nein"
        Me.bn_Nein.UseVisualStyleBackColor = True
        '
        'bn_ja
        '
        Me.bn_ja.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_ja.Location = New System.Drawing.Point(325, 28)
        Me.bn_ja.Name = "bn_ja"
        Me.bn_ja.Size = New System.Drawing.Size(50, 35)
        Me.bn_ja.TabIndex = 1
        Me.bn_ja.Text = "ja"
        Me.bn_ja.UseVisualStyleBackColor = True
        '
        'lb_loeschen
        '
        Me.lb_loeschen.BackColor = System.Drawing.Color.White
        Me.lb_loeschen.Location = New System.Drawing.Point(17, 28)
        Me.lb_loeschen.Name = "lb_loeschen"
        Me.lb_loeschen.Size = New System.Drawing.Size(302, 77)
        Me.lb_loeschen.TabIndex = 0
        Me.lb_loeschen.Text = "Sollen alle Fragenkataloge und alle anderen Daten des Lernprogrammes im Ordner ""Ö" & _
            "ffentliche Dokumente"" ebenfalls gelöscht werden?"
        Me.lb_loeschen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(392, 260)
        Me.Controls.Add(Me.gb_loeschen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fragenkataloge werden gelöscht!"
        Me.TopMost = True
        Me.gb_loeschen.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb_loeschen As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Nein As System.Windows.Forms.Button
    Friend WithEvents bn_ja As System.Windows.Forms.Button
    Friend WithEvents lb_loeschen As System.Windows.Forms.Label

End Class
