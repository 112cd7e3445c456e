<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLavoro
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLavoro))
        Me.LblNumC = New System.Windows.Forms.Label()
        Me.LblCapC = New System.Windows.Forms.Label()
        Me.LblCapHw = New System.Windows.Forms.Label()
        Me.LblHw = New System.Windows.Forms.Label()
        Me.LblCapFw = New System.Windows.Forms.Label()
        Me.LblFw = New System.Windows.Forms.Label()
        Me.LblCapCalibr = New System.Windows.Forms.Label()
        Me.LblCalibrazioni = New System.Windows.Forms.Label()
        Me.LblCapDataPrima = New System.Windows.Forms.Label()
        Me.LblDataPrima = New System.Windows.Forms.Label()
        Me.LblCapDataUltima = New System.Windows.Forms.Label()
        Me.LblDataUltima = New System.Windows.Forms.Label()
        Me.LblCapBenzina = New System.Windows.Forms.Label()
        Me.LblBenzina = New System.Windows.Forms.Label()
        Me.LblCapGpl = New System.Windows.Forms.Label()
        Me.LblGpl = New System.Windows.Forms.Label()
        Me.LblCapParziale = New System.Windows.Forms.Label()
        Me.LblParziale = New System.Windows.Forms.Label()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.grid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.BtnNuovo = New System.Windows.Forms.Button()
        Me.PanelNew = New System.Windows.Forms.Panel()
        Me.LblEditIntervento = New System.Windows.Forms.Label()
        Me.LblEditKm = New System.Windows.Forms.Label()
        Me.TxtDescr = New System.Windows.Forms.TextBox()
        Me.TxtKm = New System.Windows.Forms.TextBox()
        Me.BtnSalva = New System.Windows.Forms.Button()
        Me.btclose = New System.Windows.Forms.PictureBox()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNew.SuspendLayout()
        CType(Me.btclose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblNumC
        '
        Me.LblNumC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblNumC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblNumC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumC.ForeColor = System.Drawing.Color.Black
        Me.LblNumC.Location = New System.Drawing.Point(12, 39)
        Me.LblNumC.Name = "LblNumC"
        Me.LblNumC.Size = New System.Drawing.Size(171, 21)
        Me.LblNumC.TabIndex = 0
        '
        'LblCapC
        '
        Me.LblCapC.AutoSize = True
        Me.LblCapC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapC.Location = New System.Drawing.Point(9, 24)
        Me.LblCapC.Name = "LblCapC"
        Me.LblCapC.Size = New System.Drawing.Size(93, 15)
        Me.LblCapC.TabIndex = 1
        Me.LblCapC.Text = "N° Centralina"
        '
        'LblCapHw
        '
        Me.LblCapHw.AutoSize = True
        Me.LblCapHw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapHw.Location = New System.Drawing.Point(195, 24)
        Me.LblCapHw.Name = "LblCapHw"
        Me.LblCapHw.Size = New System.Drawing.Size(105, 15)
        Me.LblCapHw.TabIndex = 3
        Me.LblCapHw.Text = "Vers. Hardware"
        '
        'LblHw
        '
        Me.LblHw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblHw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblHw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHw.ForeColor = System.Drawing.Color.Black
        Me.LblHw.Location = New System.Drawing.Point(198, 39)
        Me.LblHw.Name = "LblHw"
        Me.LblHw.Size = New System.Drawing.Size(171, 21)
        Me.LblHw.TabIndex = 2
        '
        'LblCapFw
        '
        Me.LblCapFw.AutoSize = True
        Me.LblCapFw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapFw.Location = New System.Drawing.Point(375, 24)
        Me.LblCapFw.Name = "LblCapFw"
        Me.LblCapFw.Size = New System.Drawing.Size(103, 15)
        Me.LblCapFw.TabIndex = 5
        Me.LblCapFw.Text = "Vers. Firmware"
        '
        'LblFw
        '
        Me.LblFw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblFw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblFw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFw.ForeColor = System.Drawing.Color.Black
        Me.LblFw.Location = New System.Drawing.Point(378, 39)
        Me.LblFw.Name = "LblFw"
        Me.LblFw.Size = New System.Drawing.Size(171, 21)
        Me.LblFw.TabIndex = 4
        '
        'LblCapCalibr
        '
        Me.LblCapCalibr.AutoSize = True
        Me.LblCapCalibr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapCalibr.Location = New System.Drawing.Point(9, 79)
        Me.LblCapCalibr.Name = "LblCapCalibr"
        Me.LblCapCalibr.Size = New System.Drawing.Size(104, 15)
        Me.LblCapCalibr.TabIndex = 7
        Me.LblCapCalibr.Text = "N° Calibrazioni"
        '
        'LblCalibrazioni
        '
        Me.LblCalibrazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCalibrazioni.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCalibrazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCalibrazioni.ForeColor = System.Drawing.Color.Black
        Me.LblCalibrazioni.Location = New System.Drawing.Point(12, 94)
        Me.LblCalibrazioni.Name = "LblCalibrazioni"
        Me.LblCalibrazioni.Size = New System.Drawing.Size(171, 21)
        Me.LblCalibrazioni.TabIndex = 6
        '
        'LblCapDataPrima
        '
        Me.LblCapDataPrima.AutoSize = True
        Me.LblCapDataPrima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapDataPrima.Location = New System.Drawing.Point(195, 79)
        Me.LblCapDataPrima.Name = "LblCapDataPrima"
        Me.LblCapDataPrima.Size = New System.Drawing.Size(164, 15)
        Me.LblCapDataPrima.TabIndex = 9
        Me.LblCapDataPrima.Text = "Data Prima Calibrazione"
        '
        'LblDataPrima
        '
        Me.LblDataPrima.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDataPrima.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDataPrima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataPrima.ForeColor = System.Drawing.Color.Black
        Me.LblDataPrima.Location = New System.Drawing.Point(198, 94)
        Me.LblDataPrima.Name = "LblDataPrima"
        Me.LblDataPrima.Size = New System.Drawing.Size(171, 21)
        Me.LblDataPrima.TabIndex = 8
        '
        'LblCapDataUltima
        '
        Me.LblCapDataUltima.AutoSize = True
        Me.LblCapDataUltima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapDataUltima.Location = New System.Drawing.Point(375, 79)
        Me.LblCapDataUltima.Name = "LblCapDataUltima"
        Me.LblCapDataUltima.Size = New System.Drawing.Size(168, 15)
        Me.LblCapDataUltima.TabIndex = 11
        Me.LblCapDataUltima.Text = "Data Ultima Calibrazione"
        '
        'LblDataUltima
        '
        Me.LblDataUltima.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDataUltima.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDataUltima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataUltima.ForeColor = System.Drawing.Color.Black
        Me.LblDataUltima.Location = New System.Drawing.Point(378, 94)
        Me.LblDataUltima.Name = "LblDataUltima"
        Me.LblDataUltima.Size = New System.Drawing.Size(171, 21)
        Me.LblDataUltima.TabIndex = 10
        '
        'LblCapBenzina
        '
        Me.LblCapBenzina.AutoSize = True
        Me.LblCapBenzina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapBenzina.Location = New System.Drawing.Point(9, 137)
        Me.LblCapBenzina.Name = "LblCapBenzina"
        Me.LblCapBenzina.Size = New System.Drawing.Size(159, 15)
        Me.LblCapBenzina.TabIndex = 13
        Me.LblCapBenzina.Text = "Tempo Utilizzo Benzina"
        '
        'LblBenzina
        '
        Me.LblBenzina.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBenzina.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBenzina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenzina.ForeColor = System.Drawing.Color.Black
        Me.LblBenzina.Location = New System.Drawing.Point(12, 152)
        Me.LblBenzina.Name = "LblBenzina"
        Me.LblBenzina.Size = New System.Drawing.Size(171, 21)
        Me.LblBenzina.TabIndex = 12
        '
        'LblCapGpl
        '
        Me.LblCapGpl.AutoSize = True
        Me.LblCapGpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapGpl.Location = New System.Drawing.Point(195, 137)
        Me.LblCapGpl.Name = "LblCapGpl"
        Me.LblCapGpl.Size = New System.Drawing.Size(129, 15)
        Me.LblCapGpl.TabIndex = 15
        Me.LblCapGpl.Text = "Tempo Utilizzo Gpl"
        '
        'LblGpl
        '
        Me.LblGpl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblGpl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblGpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGpl.ForeColor = System.Drawing.Color.Black
        Me.LblGpl.Location = New System.Drawing.Point(198, 152)
        Me.LblGpl.Name = "LblGpl"
        Me.LblGpl.Size = New System.Drawing.Size(171, 21)
        Me.LblGpl.TabIndex = 14
        '
        'LblCapParziale
        '
        Me.LblCapParziale.AutoSize = True
        Me.LblCapParziale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCapParziale.Location = New System.Drawing.Point(375, 137)
        Me.LblCapParziale.Name = "LblCapParziale"
        Me.LblCapParziale.Size = New System.Drawing.Size(160, 15)
        Me.LblCapParziale.TabIndex = 17
        Me.LblCapParziale.Text = "Tempo Utilizzo Parziale"
        '
        'LblParziale
        '
        Me.LblParziale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblParziale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblParziale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParziale.ForeColor = System.Drawing.Color.Black
        Me.LblParziale.Location = New System.Drawing.Point(378, 152)
        Me.LblParziale.Name = "LblParziale"
        Me.LblParziale.Size = New System.Drawing.Size(94, 21)
        Me.LblParziale.TabIndex = 16
        '
        'BtnReset
        '
        Me.BtnReset.AutoEllipsis = True
        Me.BtnReset.Location = New System.Drawing.Point(477, 151)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(72, 21)
        Me.BtnReset.TabIndex = 18
        Me.BtnReset.Text = "Reset Parziale"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'grid
        '
        Me.grid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.grid.Cols = New C1.Win.C1FlexGrid.ColumnCollection(5, 1, 0, 0, 0, 80, resources.GetString("grid.Cols"))
        Me.grid.Location = New System.Drawing.Point(12, 285)
        Me.grid.Name = "grid"
        Me.grid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grid.Size = New System.Drawing.Size(583, 196)
        Me.grid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("grid.Styles"))
        Me.grid.TabIndex = 73
        '
        'BtnNuovo
        '
        Me.BtnNuovo.Location = New System.Drawing.Point(12, 180)
        Me.BtnNuovo.Name = "BtnNuovo"
        Me.BtnNuovo.Size = New System.Drawing.Size(83, 23)
        Me.BtnNuovo.TabIndex = 74
        Me.BtnNuovo.Text = "Nuovo"
        Me.BtnNuovo.UseVisualStyleBackColor = True
        '
        'PanelNew
        '
        Me.PanelNew.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelNew.Controls.Add(Me.LblEditIntervento)
        Me.PanelNew.Controls.Add(Me.LblEditKm)
        Me.PanelNew.Controls.Add(Me.TxtDescr)
        Me.PanelNew.Controls.Add(Me.TxtKm)
        Me.PanelNew.Location = New System.Drawing.Point(12, 209)
        Me.PanelNew.Name = "PanelNew"
        Me.PanelNew.Size = New System.Drawing.Size(576, 62)
        Me.PanelNew.TabIndex = 75
        Me.PanelNew.Visible = False
        '
        'LblEditIntervento
        '
        Me.LblEditIntervento.AutoSize = True
        Me.LblEditIntervento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEditIntervento.Location = New System.Drawing.Point(73, 8)
        Me.LblEditIntervento.Name = "LblEditIntervento"
        Me.LblEditIntervento.Size = New System.Drawing.Size(150, 15)
        Me.LblEditIntervento.TabIndex = 3
        Me.LblEditIntervento.Text = "Descrizione Intervento"
        '
        'LblEditKm
        '
        Me.LblEditKm.AutoSize = True
        Me.LblEditKm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEditKm.Location = New System.Drawing.Point(3, 8)
        Me.LblEditKm.Name = "LblEditKm"
        Me.LblEditKm.Size = New System.Drawing.Size(28, 15)
        Me.LblEditKm.TabIndex = 2
        Me.LblEditKm.Text = "Km"
        '
        'TxtDescr
        '
        Me.TxtDescr.Location = New System.Drawing.Point(73, 24)
        Me.TxtDescr.MaxLength = 255
        Me.TxtDescr.Name = "TxtDescr"
        Me.TxtDescr.Size = New System.Drawing.Size(496, 20)
        Me.TxtDescr.TabIndex = 1
        '
        'TxtKm
        '
        Me.TxtKm.Location = New System.Drawing.Point(3, 24)
        Me.TxtKm.MaxLength = 6
        Me.TxtKm.Name = "TxtKm"
        Me.TxtKm.Size = New System.Drawing.Size(64, 20)
        Me.TxtKm.TabIndex = 0
        '
        'BtnSalva
        '
        Me.BtnSalva.Location = New System.Drawing.Point(101, 180)
        Me.BtnSalva.Name = "BtnSalva"
        Me.BtnSalva.Size = New System.Drawing.Size(83, 23)
        Me.BtnSalva.TabIndex = 76
        Me.BtnSalva.Text = "Salva"
        Me.BtnSalva.UseVisualStyleBackColor = True
        '
        'btclose
        '
        Me.btclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclose.Image = CType(resources.GetObject("btclose.Image"), System.Drawing.Image)
        Me.btclose.InitialImage = CType(resources.GetObject("btclose.InitialImage"), System.Drawing.Image)
        Me.btclose.Location = New System.Drawing.Point(497, 180)
        Me.btclose.Name = "btclose"
        Me.btclose.Size = New System.Drawing.Size(91, 25)
        Me.btclose.TabIndex = 115
        Me.btclose.TabStop = False
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.Location = New System.Drawing.Point(190, 180)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(83, 23)
        Me.BtnAnnulla.TabIndex = 116
        Me.BtnAnnulla.Text = "Annulla"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'FrmLavoro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 493)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.Controls.Add(Me.btclose)
        Me.Controls.Add(Me.BtnSalva)
        Me.Controls.Add(Me.PanelNew)
        Me.Controls.Add(Me.BtnNuovo)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.LblCapParziale)
        Me.Controls.Add(Me.LblParziale)
        Me.Controls.Add(Me.LblCapGpl)
        Me.Controls.Add(Me.LblGpl)
        Me.Controls.Add(Me.LblCapBenzina)
        Me.Controls.Add(Me.LblBenzina)
        Me.Controls.Add(Me.LblCapDataUltima)
        Me.Controls.Add(Me.LblDataUltima)
        Me.Controls.Add(Me.LblCapDataPrima)
        Me.Controls.Add(Me.LblDataPrima)
        Me.Controls.Add(Me.LblCapCalibr)
        Me.Controls.Add(Me.LblCalibrazioni)
        Me.Controls.Add(Me.LblCapFw)
        Me.Controls.Add(Me.LblFw)
        Me.Controls.Add(Me.LblCapHw)
        Me.Controls.Add(Me.LblHw)
        Me.Controls.Add(Me.LblCapC)
        Me.Controls.Add(Me.LblNumC)
        Me.Name = "FrmLavoro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda  Interventi"
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNew.ResumeLayout(False)
        Me.PanelNew.PerformLayout()
        CType(Me.btclose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNumC As System.Windows.Forms.Label
    Friend WithEvents LblCapC As System.Windows.Forms.Label
    Friend WithEvents LblCapHw As System.Windows.Forms.Label
    Friend WithEvents LblHw As System.Windows.Forms.Label
    Friend WithEvents LblCapFw As System.Windows.Forms.Label
    Friend WithEvents LblFw As System.Windows.Forms.Label
    Friend WithEvents LblCapCalibr As System.Windows.Forms.Label
    Friend WithEvents LblCalibrazioni As System.Windows.Forms.Label
    Friend WithEvents LblCapDataPrima As System.Windows.Forms.Label
    Friend WithEvents LblDataPrima As System.Windows.Forms.Label
    Friend WithEvents LblCapDataUltima As System.Windows.Forms.Label
    Friend WithEvents LblDataUltima As System.Windows.Forms.Label
    Friend WithEvents LblCapBenzina As System.Windows.Forms.Label
    Friend WithEvents LblBenzina As System.Windows.Forms.Label
    Friend WithEvents LblCapGpl As System.Windows.Forms.Label
    Friend WithEvents LblGpl As System.Windows.Forms.Label
    Friend WithEvents LblCapParziale As System.Windows.Forms.Label
    Friend WithEvents LblParziale As System.Windows.Forms.Label
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents grid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents BtnNuovo As System.Windows.Forms.Button
    Friend WithEvents PanelNew As System.Windows.Forms.Panel
    Friend WithEvents LblEditIntervento As System.Windows.Forms.Label
    Friend WithEvents LblEditKm As System.Windows.Forms.Label
    Friend WithEvents TxtDescr As System.Windows.Forms.TextBox
    Friend WithEvents TxtKm As System.Windows.Forms.TextBox
    Friend WithEvents BtnSalva As System.Windows.Forms.Button
    Friend WithEvents btclose As System.Windows.Forms.PictureBox
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
End Class
