<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProgress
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
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.LblInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(12, 44)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(360, 23)
        Me.Barra.TabIndex = 0
        '
        'LblInfo
        '
        Me.LblInfo.Location = New System.Drawing.Point(12, 12)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(360, 23)
        Me.LblInfo.TabIndex = 1
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 81)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.Barra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmProgress"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents LblInfo As System.Windows.Forms.Label
End Class
