<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAboutBox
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
        Me.LblTitolo = New System.Windows.Forms.Label
        Me.LblVersione = New System.Windows.Forms.Label
        Me.LblCopyright = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblTitolo
        '
        Me.LblTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitolo.Location = New System.Drawing.Point(12, 12)
        Me.LblTitolo.Name = "LblTitolo"
        Me.LblTitolo.Size = New System.Drawing.Size(300, 30)
        Me.LblTitolo.TabIndex = 0
        '
        'LblVersione
        '
        Me.LblVersione.Location = New System.Drawing.Point(12, 50)
        Me.LblVersione.Name = "LblVersione"
        Me.LblVersione.Size = New System.Drawing.Size(300, 20)
        Me.LblVersione.TabIndex = 1
        '
        'LblCopyright
        '
        Me.LblCopyright.Location = New System.Drawing.Point(12, 75)
        Me.LblCopyright.Name = "LblCopyright"
        Me.LblCopyright.Size = New System.Drawing.Size(300, 20)
        Me.LblCopyright.TabIndex = 2
        '
        'BtnOk
        '
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Location = New System.Drawing.Point(237, 105)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 25)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.Text = "OK"
        '
        'FrmAboutBox
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 142)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.LblCopyright)
        Me.Controls.Add(Me.LblVersione)
        Me.Controls.Add(Me.LblTitolo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitolo As System.Windows.Forms.Label
    Friend WithEvents LblVersione As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
