<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCerca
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
        Me.Lb1 = New System.Windows.Forms.Label
        Me.LbCerca = New System.Windows.Forms.Label
        Me.TxCerca = New System.Windows.Forms.TextBox
        Me.grid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.BtConferma = New System.Windows.Forms.Button
        Me.BtAnnulla = New System.Windows.Forms.Button
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.White
        Me.Lb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb1.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Navy
        Me.Lb1.Location = New System.Drawing.Point(12, 9)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(600, 29)
        Me.Lb1.TabIndex = 0
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbCerca
        '
        Me.LbCerca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCerca.ForeColor = System.Drawing.Color.Navy
        Me.LbCerca.Location = New System.Drawing.Point(12, 50)
        Me.LbCerca.Name = "LbCerca"
        Me.LbCerca.Size = New System.Drawing.Size(100, 16)
        Me.LbCerca.TabIndex = 1
        Me.LbCerca.Text = "Cerca"
        '
        'TxCerca
        '
        Me.TxCerca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCerca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCerca.Location = New System.Drawing.Point(118, 48)
        Me.TxCerca.Name = "TxCerca"
        Me.TxCerca.Size = New System.Drawing.Size(494, 20)
        Me.TxCerca.TabIndex = 2
        '
        'grid
        '
        Me.grid.AllowEditing = False
        Me.grid.Cols = New C1.Win.C1FlexGrid.ColumnCollection(5, 1, 0, 0, 0, 100, "0{Width:0;}" & vbTab & "1{Width:110;}" & vbTab & "2{Width:150;}" & vbTab & "3{Width:220;}")
        Me.grid.Location = New System.Drawing.Point(12, 78)
        Me.grid.Name = "grid"
        Me.grid.Rows.Count = 1
        Me.grid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grid.Size = New System.Drawing.Size(600, 300)
        Me.grid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{BackColor:White;}")
        Me.grid.TabIndex = 3
        '
        'BtConferma
        '
        Me.BtConferma.Location = New System.Drawing.Point(416, 390)
        Me.BtConferma.Name = "BtConferma"
        Me.BtConferma.Size = New System.Drawing.Size(90, 25)
        Me.BtConferma.TabIndex = 4
        Me.BtConferma.Text = "Conferma"
        '
        'BtAnnulla
        '
        Me.BtAnnulla.Location = New System.Drawing.Point(522, 390)
        Me.BtAnnulla.Name = "BtAnnulla"
        Me.BtAnnulla.Size = New System.Drawing.Size(90, 25)
        Me.BtAnnulla.TabIndex = 5
        Me.BtAnnulla.Text = "Annulla"
        '
        'FrmCerca
        '
        Me.AcceptButton = Me.BtConferma
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtAnnulla
        Me.ClientSize = New System.Drawing.Size(624, 427)
        Me.Controls.Add(Me.Lb1)
        Me.Controls.Add(Me.LbCerca)
        Me.Controls.Add(Me.TxCerca)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.BtConferma)
        Me.Controls.Add(Me.BtAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmCerca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmCerca"
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    Friend WithEvents LbCerca As System.Windows.Forms.Label
    Friend WithEvents TxCerca As System.Windows.Forms.TextBox
    Friend WithEvents grid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents BtConferma As System.Windows.Forms.Button
    Friend WithEvents BtAnnulla As System.Windows.Forms.Button
End Class
