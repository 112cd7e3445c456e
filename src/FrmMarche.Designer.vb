<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMarche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMarche))
        Me.Griglia = New C1.Win.C1FlexGrid.C1FlexGrid
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Griglia
        '
        Me.Griglia.AllowEditing = False
        Me.Griglia.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Griglia.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.Griglia.Cols = New C1.Win.C1FlexGrid.ColumnCollection(10, 1, 0, 0, 0, 80, resources.GetString("Griglia.Cols"))
        Me.Griglia.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.Griglia.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Griglia.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.Griglia.Location = New System.Drawing.Point(1, 1)
        Me.Griglia.Name = "Griglia"
        Me.Griglia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Griglia.Size = New System.Drawing.Size(776, 570)
        Me.Griglia.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("Griglia.Styles"))
        Me.Griglia.TabIndex = 1
        Me.Griglia.Tree.LineColor = System.Drawing.Color.Transparent
        Me.Griglia.Tree.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Griglia.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.None
        '
        'FrmMarche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 566)
        Me.Controls.Add(Me.Griglia)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmMarche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMarche"
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Griglia As C1.Win.C1FlexGrid.C1FlexGrid
End Class
