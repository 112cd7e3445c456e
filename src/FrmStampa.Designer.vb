<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStampa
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Documento = New System.Drawing.Printing.PrintDocument
        Me.Anteprima = New System.Windows.Forms.PrintPreviewControl
        Me.BtStampa = New System.Windows.Forms.Button
        Me.BtChiudi = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Anteprima
        '
        Me.Anteprima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Anteprima.AutoZoom = False
        Me.Anteprima.Location = New System.Drawing.Point(12, 12)
        Me.Anteprima.Zoom = 0.65R
        Me.Anteprima.Name = "Anteprima"
        Me.Anteprima.Size = New System.Drawing.Size(560, 600)
        Me.Anteprima.TabIndex = 0
        '
        'BtStampa
        '
        Me.BtStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtStampa.Location = New System.Drawing.Point(376, 624)
        Me.BtStampa.Name = "BtStampa"
        Me.BtStampa.Size = New System.Drawing.Size(90, 25)
        Me.BtStampa.TabIndex = 1
        Me.BtStampa.Text = "Stampa"
        '
        'BtChiudi
        '
        Me.BtChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtChiudi.Location = New System.Drawing.Point(482, 624)
        Me.BtChiudi.Name = "BtChiudi"
        Me.BtChiudi.Size = New System.Drawing.Size(90, 25)
        Me.BtChiudi.TabIndex = 2
        Me.BtChiudi.Text = "Esci"
        '
        'FrmStampa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtChiudi
        Me.ClientSize = New System.Drawing.Size(584, 661)
        Me.Controls.Add(Me.Anteprima)
        Me.Controls.Add(Me.BtStampa)
        Me.Controls.Add(Me.BtChiudi)
        Me.Name = "FrmStampa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmStampa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents Anteprima As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents BtStampa As System.Windows.Forms.Button
    Friend WithEvents BtChiudi As System.Windows.Forms.Button
End Class
