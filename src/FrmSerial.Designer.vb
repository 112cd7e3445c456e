<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSerial
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblHardware = New System.Windows.Forms.Label
        Me.TxtHardware = New System.Windows.Forms.TextBox
        Me.LblNumero = New System.Windows.Forms.Label
        Me.TxtNumero = New System.Windows.Forms.TextBox
        Me.BtnScrivi = New System.Windows.Forms.Button
        Me.BtnEsci = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblHardware
        '
        Me.LblHardware.Location = New System.Drawing.Point(12, 15)
        Me.LblHardware.Name = "LblHardware"
        Me.LblHardware.Size = New System.Drawing.Size(130, 20)
        Me.LblHardware.TabIndex = 0
        '
        'TxtHardware
        '
        Me.TxtHardware.Location = New System.Drawing.Point(150, 12)
        Me.TxtHardware.MaxLength = 8
        Me.TxtHardware.Name = "TxtHardware"
        Me.TxtHardware.Size = New System.Drawing.Size(120, 20)
        Me.TxtHardware.TabIndex = 1
        '
        'LblNumero
        '
        Me.LblNumero.Location = New System.Drawing.Point(12, 45)
        Me.LblNumero.Name = "LblNumero"
        Me.LblNumero.Size = New System.Drawing.Size(130, 20)
        Me.LblNumero.TabIndex = 2
        '
        'TxtNumero
        '
        Me.TxtNumero.Location = New System.Drawing.Point(150, 42)
        Me.TxtNumero.Name = "TxtNumero"
        Me.TxtNumero.Size = New System.Drawing.Size(120, 20)
        Me.TxtNumero.TabIndex = 3
        '
        'BtnScrivi
        '
        Me.BtnScrivi.Location = New System.Drawing.Point(114, 80)
        Me.BtnScrivi.Name = "BtnScrivi"
        Me.BtnScrivi.Size = New System.Drawing.Size(75, 25)
        Me.BtnScrivi.TabIndex = 4
        '
        'BtnEsci
        '
        Me.BtnEsci.Location = New System.Drawing.Point(195, 80)
        Me.BtnEsci.Name = "BtnEsci"
        Me.BtnEsci.Size = New System.Drawing.Size(75, 25)
        Me.BtnEsci.TabIndex = 5
        '
        'FrmSerial
        '
        Me.AcceptButton = Me.BtnScrivi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnEsci
        Me.ClientSize = New System.Drawing.Size(284, 117)
        Me.Controls.Add(Me.BtnEsci)
        Me.Controls.Add(Me.BtnScrivi)
        Me.Controls.Add(Me.TxtNumero)
        Me.Controls.Add(Me.LblNumero)
        Me.Controls.Add(Me.TxtHardware)
        Me.Controls.Add(Me.LblHardware)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSerial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LblHardware As System.Windows.Forms.Label
    Friend WithEvents TxtHardware As System.Windows.Forms.TextBox
    Friend WithEvents LblNumero As System.Windows.Forms.Label
    Friend WithEvents TxtNumero As System.Windows.Forms.TextBox
    Friend WithEvents BtnScrivi As System.Windows.Forms.Button
    Friend WithEvents BtnEsci As System.Windows.Forms.Button
End Class
