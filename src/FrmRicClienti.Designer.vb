<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRicClienti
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
        Me.LbCognome = New System.Windows.Forms.Label
        Me.TxCognome = New System.Windows.Forms.TextBox
        Me.LbNome = New System.Windows.Forms.Label
        Me.TxNome = New System.Windows.Forms.TextBox
        Me.BtNuovo = New System.Windows.Forms.Button
        Me.BtConferma = New System.Windows.Forms.Button
        Me.BtChiudi = New System.Windows.Forms.Button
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
        Me.Lb1.Size = New System.Drawing.Size(460, 29)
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
        Me.TxCerca.Size = New System.Drawing.Size(354, 20)
        Me.TxCerca.TabIndex = 2
        '
        'grid
        '
        Me.grid.AllowEditing = False
        Me.grid.Cols = New C1.Win.C1FlexGrid.ColumnCollection(3, 1, 0, 0, 0, 215, "0{Width:0;}")
        Me.grid.Location = New System.Drawing.Point(12, 78)
        Me.grid.Name = "grid"
        Me.grid.Rows.Count = 1
        Me.grid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grid.Size = New System.Drawing.Size(460, 250)
        Me.grid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{BackColor:White;}")
        Me.grid.TabIndex = 3
        '
        'LbCognome
        '
        Me.LbCognome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCognome.ForeColor = System.Drawing.Color.Navy
        Me.LbCognome.Location = New System.Drawing.Point(12, 340)
        Me.LbCognome.Name = "LbCognome"
        Me.LbCognome.Size = New System.Drawing.Size(160, 16)
        Me.LbCognome.TabIndex = 4
        Me.LbCognome.Text = "Cognome"
        '
        'TxCognome
        '
        Me.TxCognome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCognome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCognome.Location = New System.Drawing.Point(12, 357)
        Me.TxCognome.Name = "TxCognome"
        Me.TxCognome.Size = New System.Drawing.Size(170, 20)
        Me.TxCognome.TabIndex = 5
        '
        'LbNome
        '
        Me.LbNome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNome.ForeColor = System.Drawing.Color.Navy
        Me.LbNome.Location = New System.Drawing.Point(192, 340)
        Me.LbNome.Name = "LbNome"
        Me.LbNome.Size = New System.Drawing.Size(140, 16)
        Me.LbNome.TabIndex = 6
        Me.LbNome.Text = "Nome"
        '
        'TxNome
        '
        Me.TxNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxNome.Location = New System.Drawing.Point(192, 357)
        Me.TxNome.Name = "TxNome"
        Me.TxNome.Size = New System.Drawing.Size(150, 20)
        Me.TxNome.TabIndex = 7
        '
        'BtNuovo
        '
        Me.BtNuovo.Location = New System.Drawing.Point(352, 355)
        Me.BtNuovo.Name = "BtNuovo"
        Me.BtNuovo.Size = New System.Drawing.Size(120, 25)
        Me.BtNuovo.TabIndex = 8
        Me.BtNuovo.Text = "Nuovo cliente"
        '
        'BtConferma
        '
        Me.BtConferma.Location = New System.Drawing.Point(276, 395)
        Me.BtConferma.Name = "BtConferma"
        Me.BtConferma.Size = New System.Drawing.Size(90, 25)
        Me.BtConferma.TabIndex = 9
        Me.BtConferma.Text = "Conferma"
        '
        'BtChiudi
        '
        Me.BtChiudi.Location = New System.Drawing.Point(382, 395)
        Me.BtChiudi.Name = "BtChiudi"
        Me.BtChiudi.Size = New System.Drawing.Size(90, 25)
        Me.BtChiudi.TabIndex = 10
        Me.BtChiudi.Text = "Esci"
        '
        'FrmRicClienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtChiudi
        Me.ClientSize = New System.Drawing.Size(484, 432)
        Me.Controls.Add(Me.Lb1)
        Me.Controls.Add(Me.LbCerca)
        Me.Controls.Add(Me.TxCerca)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.LbCognome)
        Me.Controls.Add(Me.TxCognome)
        Me.Controls.Add(Me.LbNome)
        Me.Controls.Add(Me.TxNome)
        Me.Controls.Add(Me.BtNuovo)
        Me.Controls.Add(Me.BtConferma)
        Me.Controls.Add(Me.BtChiudi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmRicClienti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmRicClienti"
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    Friend WithEvents LbCerca As System.Windows.Forms.Label
    Friend WithEvents TxCerca As System.Windows.Forms.TextBox
    Friend WithEvents grid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents LbCognome As System.Windows.Forms.Label
    Friend WithEvents TxCognome As System.Windows.Forms.TextBox
    Friend WithEvents LbNome As System.Windows.Forms.Label
    Friend WithEvents TxNome As System.Windows.Forms.TextBox
    Friend WithEvents BtNuovo As System.Windows.Forms.Button
    Friend WithEvents BtConferma As System.Windows.Forms.Button
    Friend WithEvents BtChiudi As System.Windows.Forms.Button
End Class
