<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGraficoObd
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
        Me.PicObd = New System.Windows.Forms.PictureBox
        CType(Me.PicObd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicObd
        '
        Me.PicObd.BackColor = System.Drawing.Color.White
        Me.PicObd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicObd.Location = New System.Drawing.Point(0, 0)
        Me.PicObd.Name = "PicObd"
        Me.PicObd.Size = New System.Drawing.Size(569, 344)
        Me.PicObd.TabIndex = 0
        Me.PicObd.TabStop = False
        '
        'FormGraficoObd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 344)
        Me.Controls.Add(Me.PicObd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGraficoObd"
        Me.Text = "FormGraficoObd"
        CType(Me.PicObd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents PicObd As System.Windows.Forms.PictureBox
End Class
