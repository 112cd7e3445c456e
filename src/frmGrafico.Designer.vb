<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGrafico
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WinChartViewer1 = New ChartDirector.WinChartViewer
        Me.coperta = New System.Windows.Forms.Panel
        CType(Me.WinChartViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WinChartViewer1
        '
        Me.WinChartViewer1.DefaultToolTip = ""
        Me.WinChartViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WinChartViewer1.Location = New System.Drawing.Point(0, 0)
        Me.WinChartViewer1.Name = "WinChartViewer1"
        Me.WinChartViewer1.Size = New System.Drawing.Size(569, 344)
        Me.WinChartViewer1.TabIndex = 0
        Me.WinChartViewer1.TabStop = False
        '
        'coperta
        '
        Me.coperta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.coperta.BackColor = System.Drawing.Color.White
        Me.coperta.Location = New System.Drawing.Point(1, 329)
        Me.coperta.Name = "coperta"
        Me.coperta.Size = New System.Drawing.Size(567, 15)
        Me.coperta.TabIndex = 101
        Me.coperta.Visible = False
        '
        'FrmGrafico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(569, 344)
        Me.Controls.Add(Me.coperta)
        Me.Controls.Add(Me.WinChartViewer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmGrafico"
        Me.Text = "FrmGrafico"
        CType(Me.WinChartViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WinChartViewer1 As ChartDirector.WinChartViewer
    Friend WithEvents coperta As System.Windows.Forms.Panel
End Class
