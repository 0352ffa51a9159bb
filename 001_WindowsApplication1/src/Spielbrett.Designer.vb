<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Spielbrett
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pb_Brett = New System.Windows.Forms.PictureBox
        Me.lb_Spielstand = New System.Windows.Forms.Label
        Me.pb_Am_Zug = New System.Windows.Forms.PictureBox
        Me.lb_Am_Zug = New System.Windows.Forms.Label
        Me.lb_Wurf = New System.Windows.Forms.Label
        Me.bn_Wuerfeln = New System.Windows.Forms.Button
        Me.lb_Meldung = New System.Windows.Forms.Label
        Me.bn_Hilfe = New System.Windows.Forms.Button
        CType(Me.pb_Brett, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Am_Zug, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_Brett
        '
        Me.pb_Brett.BackColor = System.Drawing.Color.White
        Me.pb_Brett.Location = New System.Drawing.Point(12, 12)
        Me.pb_Brett.Name = "pb_Brett"
        Me.pb_Brett.Size = New System.Drawing.Size(560, 470)
        Me.pb_Brett.TabStop = False
        '
        'lb_Spielstand
        '
        Me.lb_Spielstand.Location = New System.Drawing.Point(590, 12)
        Me.lb_Spielstand.Name = "lb_Spielstand"
        Me.lb_Spielstand.Size = New System.Drawing.Size(188, 70)
        '
        'pb_Am_Zug
        '
        Me.pb_Am_Zug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Am_Zug.Location = New System.Drawing.Point(630, 90)
        Me.pb_Am_Zug.Name = "pb_Am_Zug"
        Me.pb_Am_Zug.Size = New System.Drawing.Size(100, 120)
        Me.pb_Am_Zug.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Am_Zug.TabStop = False
        '
        'lb_Am_Zug
        '
        Me.lb_Am_Zug.Location = New System.Drawing.Point(590, 215)
        Me.lb_Am_Zug.Name = "lb_Am_Zug"
        Me.lb_Am_Zug.Size = New System.Drawing.Size(188, 20)
        Me.lb_Am_Zug.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Wurf
        '
        Me.lb_Wurf.Location = New System.Drawing.Point(590, 240)
        Me.lb_Wurf.Name = "lb_Wurf"
        Me.lb_Wurf.Size = New System.Drawing.Size(188, 20)
        Me.lb_Wurf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Wuerfeln
        '
        Me.bn_Wuerfeln.Location = New System.Drawing.Point(630, 265)
        Me.bn_Wuerfeln.Name = "bn_Wuerfeln"
        Me.bn_Wuerfeln.Size = New System.Drawing.Size(100, 35)
        Me.bn_Wuerfeln.TabIndex = 0
        Me.bn_Wuerfeln.Text = "Würfeln"
        Me.bn_Wuerfeln.UseVisualStyleBackColor = True
        '
        'lb_Meldung
        '
        Me.lb_Meldung.BackColor = System.Drawing.Color.White
        Me.lb_Meldung.Location = New System.Drawing.Point(590, 310)
        Me.lb_Meldung.Name = "lb_Meldung"
        Me.lb_Meldung.Size = New System.Drawing.Size(188, 130)
        '
        'bn_Hilfe
        '
        Me.bn_Hilfe.Location = New System.Drawing.Point(630, 447)
        Me.bn_Hilfe.Name = "bn_Hilfe"
        Me.bn_Hilfe.Size = New System.Drawing.Size(100, 35)
        Me.bn_Hilfe.TabIndex = 1
        Me.bn_Hilfe.Text = "Hilfe"
        Me.bn_Hilfe.UseVisualStyleBackColor = True
        '
        'Spielbrett
        '
        Me.AcceptButton = Me.bn_Wuerfeln
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(790, 494)
        Me.Controls.Add(Me.pb_Brett)
        Me.Controls.Add(Me.lb_Spielstand)
        Me.Controls.Add(Me.pb_Am_Zug)
        Me.Controls.Add(Me.lb_Am_Zug)
        Me.Controls.Add(Me.lb_Wurf)
        Me.Controls.Add(Me.bn_Wuerfeln)
        Me.Controls.Add(Me.lb_Meldung)
        Me.Controls.Add(Me.bn_Hilfe)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Spielbrett"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Würfelspiel"
        CType(Me.pb_Brett, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Am_Zug, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb_Brett As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Spielstand As System.Windows.Forms.Label
    Friend WithEvents pb_Am_Zug As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Am_Zug As System.Windows.Forms.Label
    Friend WithEvents lb_Wurf As System.Windows.Forms.Label
    Friend WithEvents bn_Wuerfeln As System.Windows.Forms.Button
    Friend WithEvents lb_Meldung As System.Windows.Forms.Label
    Friend WithEvents bn_Hilfe As System.Windows.Forms.Button
End Class
