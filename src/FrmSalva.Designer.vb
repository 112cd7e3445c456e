<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalva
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalva))
        Me.LbData2 = New System.Windows.Forms.Label
        Me.LbMarca = New System.Windows.Forms.Label
        Me.LbModello = New System.Windows.Forms.Label
        Me.LbDes = New System.Windows.Forms.Label
        Me.CbMarca = New System.Windows.Forms.ComboBox
        Me.des = New System.Windows.Forms.TextBox
        Me.LbNota = New System.Windows.Forms.Label
        Me.TXnota = New System.Windows.Forms.TextBox
        Me.ImgChiudi = New System.Windows.Forms.PictureBox
        Me.p12 = New System.Windows.Forms.Panel
        Me.imgConferma = New System.Windows.Forms.PictureBox
        Me.i12 = New System.Windows.Forms.PictureBox
        Me.Lb1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LbCliente = New System.Windows.Forms.Label
        Me.cli = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxModello = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.TxCalibrazione = New System.Windows.Forms.TextBox
        Me.LbData1 = New System.Windows.Forms.Label
        Me.Txdata1 = New System.Windows.Forms.TextBox
        Me.TxData2 = New System.Windows.Forms.TextBox
        Me.LbNumCentralina = New System.Windows.Forms.Label
        Me.TxCentralina = New System.Windows.Forms.TextBox
        Me.LbMotore = New System.Windows.Forms.Label
        Me.TxMotore = New System.Windows.Forms.TextBox
        Me.LbTarga = New System.Windows.Forms.Label
        Me.TxTarga = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.TxRiduttori4 = New System.Windows.Forms.TextBox
        Me.TxInniettori4 = New System.Windows.Forms.TextBox
        Me.txCentralina4 = New System.Windows.Forms.TextBox
        Me.TxRiduttori3 = New System.Windows.Forms.TextBox
        Me.TxInniettori3 = New System.Windows.Forms.TextBox
        Me.TxCentralina3 = New System.Windows.Forms.TextBox
        Me.TxRiduttori2 = New System.Windows.Forms.TextBox
        Me.TxInniettori2 = New System.Windows.Forms.TextBox
        Me.TxCentralina2 = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.TxRiduttori1 = New System.Windows.Forms.TextBox
        Me.lbriduttori = New System.Windows.Forms.Label
        Me.TxInniettori1 = New System.Windows.Forms.TextBox
        Me.lbinniettori = New System.Windows.Forms.Label
        Me.TxCentralina1 = New System.Windows.Forms.TextBox
        Me.lbcentralina = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TxKw = New System.Windows.Forms.TextBox
        Me.lbkw = New System.Windows.Forms.Label
        Me.TxKm = New System.Windows.Forms.TextBox
        Me.lbkm = New System.Windows.Forms.Label
        Me.TxUgelli = New System.Windows.Forms.TextBox
        Me.Lbuggelli = New System.Windows.Forms.Label
        Me.TxCEE = New System.Windows.Forms.TextBox
        Me.lbcee = New System.Windows.Forms.Label
        Me.TxCilindri = New System.Windows.Forms.TextBox
        Me.LbCilindri = New System.Windows.Forms.Label
        Me.TxCilindrata = New System.Windows.Forms.TextBox
        Me.lbCilindrata = New System.Windows.Forms.Label
        Me.lbcalibrazione = New System.Windows.Forms.Label
        CType(Me.ImgChiudi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.i12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'LbData2
        '
        Me.LbData2.BackColor = System.Drawing.Color.Transparent
        Me.LbData2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbData2.ForeColor = System.Drawing.Color.Navy
        Me.LbData2.Location = New System.Drawing.Point(412, 343)
        Me.LbData2.Name = "LbData2"
        Me.LbData2.Size = New System.Drawing.Size(77, 20)
        Me.LbData2.TabIndex = 151
        Me.LbData2.Text = "2° Data"
        '
        'LbMarca
        '
        Me.LbMarca.BackColor = System.Drawing.Color.Transparent
        Me.LbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMarca.ForeColor = System.Drawing.Color.Navy
        Me.LbMarca.Location = New System.Drawing.Point(128, 57)
        Me.LbMarca.Name = "LbMarca"
        Me.LbMarca.Size = New System.Drawing.Size(176, 16)
        Me.LbMarca.TabIndex = 114
        Me.LbMarca.Text = "Marca"
        '
        'LbModello
        '
        Me.LbModello.BackColor = System.Drawing.Color.Transparent
        Me.LbModello.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbModello.ForeColor = System.Drawing.Color.Navy
        Me.LbModello.Location = New System.Drawing.Point(323, 57)
        Me.LbModello.Name = "LbModello"
        Me.LbModello.Size = New System.Drawing.Size(176, 16)
        Me.LbModello.TabIndex = 115
        Me.LbModello.Text = "Modello"
        '
        'LbDes
        '
        Me.LbDes.BackColor = System.Drawing.Color.Transparent
        Me.LbDes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDes.ForeColor = System.Drawing.Color.Navy
        Me.LbDes.Location = New System.Drawing.Point(128, 97)
        Me.LbDes.Name = "LbDes"
        Me.LbDes.Size = New System.Drawing.Size(169, 16)
        Me.LbDes.TabIndex = 116
        Me.LbDes.Text = "Descrizione"
        '
        'CbMarca
        '
        Me.CbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbMarca.FormattingEnabled = True
        Me.CbMarca.Location = New System.Drawing.Point(126, 70)
        Me.CbMarca.Name = "CbMarca"
        Me.CbMarca.Size = New System.Drawing.Size(180, 21)
        Me.CbMarca.TabIndex = 0
        '
        'des
        '
        Me.des.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.des.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.des.Location = New System.Drawing.Point(126, 112)
        Me.des.Name = "des"
        Me.des.Size = New System.Drawing.Size(273, 20)
        Me.des.TabIndex = 3
        '
        'LbNota
        '
        Me.LbNota.BackColor = System.Drawing.Color.Transparent
        Me.LbNota.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNota.ForeColor = System.Drawing.Color.Navy
        Me.LbNota.Location = New System.Drawing.Point(126, 387)
        Me.LbNota.Name = "LbNota"
        Me.LbNota.Size = New System.Drawing.Size(100, 16)
        Me.LbNota.TabIndex = 120
        Me.LbNota.Text = "Nota"
        '
        'TXnota
        '
        Me.TXnota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXnota.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXnota.Location = New System.Drawing.Point(126, 402)
        Me.TXnota.Multiline = True
        Me.TXnota.Name = "TXnota"
        Me.TXnota.Size = New System.Drawing.Size(560, 61)
        Me.TXnota.TabIndex = 121
        '
        'ImgChiudi
        '
        Me.ImgChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImgChiudi.ErrorImage = CType(resources.GetObject("ImgChiudi.ErrorImage"), System.Drawing.Image)
        Me.ImgChiudi.Image = CType(resources.GetObject("ImgChiudi.Image"), System.Drawing.Image)
        Me.ImgChiudi.Location = New System.Drawing.Point(594, 479)
        Me.ImgChiudi.Name = "ImgChiudi"
        Me.ImgChiudi.Size = New System.Drawing.Size(90, 25)
        Me.ImgChiudi.TabIndex = 120
        Me.ImgChiudi.TabStop = False
        '
        'p12
        '
        Me.p12.BackColor = System.Drawing.Color.Silver
        Me.p12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p12.Location = New System.Drawing.Point(15, 61)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(102, 78)
        Me.p12.TabIndex = 125
        '
        'imgConferma
        '
        Me.imgConferma.BackColor = System.Drawing.Color.SeaShell
        Me.imgConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgConferma.ErrorImage = CType(resources.GetObject("imgConferma.ErrorImage"), System.Drawing.Image)
        Me.imgConferma.Image = CType(resources.GetObject("imgConferma.Image"), System.Drawing.Image)
        Me.imgConferma.Location = New System.Drawing.Point(486, 479)
        Me.imgConferma.Name = "imgConferma"
        Me.imgConferma.Size = New System.Drawing.Size(90, 25)
        Me.imgConferma.TabIndex = 121
        Me.imgConferma.TabStop = False
        '
        'i12
        '
        Me.i12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.i12.Image = CType(resources.GetObject("i12.Image"), System.Drawing.Image)
        Me.i12.Location = New System.Drawing.Point(11, 57)
        Me.i12.Name = "i12"
        Me.i12.Size = New System.Drawing.Size(101, 77)
        Me.i12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.i12.TabIndex = 124
        Me.i12.TabStop = False
        Me.i12.Tag = "MV AUGUSTA"
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.White
        Me.Lb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lb1.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Navy
        Me.Lb1.Location = New System.Drawing.Point(12, 9)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(674, 29)
        Me.Lb1.TabIndex = 126
        Me.Lb1.Text = "Salva"
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(11, 472)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 1)
        Me.Panel1.TabIndex = 127
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(13, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(670, 1)
        Me.Panel3.TabIndex = 128
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(0, 103)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(670, 1)
        Me.Panel4.TabIndex = 129
        '
        'LbCliente
        '
        Me.LbCliente.BackColor = System.Drawing.Color.Transparent
        Me.LbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCliente.ForeColor = System.Drawing.Color.Navy
        Me.LbCliente.Location = New System.Drawing.Point(410, 97)
        Me.LbCliente.Name = "LbCliente"
        Me.LbCliente.Size = New System.Drawing.Size(138, 16)
        Me.LbCliente.TabIndex = 129
        Me.LbCliente.Text = "Cliente"
        '
        'cli
        '
        Me.cli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cli.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cli.Location = New System.Drawing.Point(411, 112)
        Me.cli.Name = "cli"
        Me.cli.ReadOnly = True
        Me.cli.Size = New System.Drawing.Size(234, 20)
        Me.cli.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(664, 111)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 22)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxModello
        '
        Me.TxModello.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxModello.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxModello.Location = New System.Drawing.Point(321, 70)
        Me.TxModello.Name = "TxModello"
        Me.TxModello.Size = New System.Drawing.Size(180, 20)
        Me.TxModello.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(643, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 22)
        Me.Button2.TabIndex = 133
        Me.Button2.Text = "-"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TxCalibrazione
        '
        Me.TxCalibrazione.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TxCalibrazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCalibrazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCalibrazione.Location = New System.Drawing.Point(127, 356)
        Me.TxCalibrazione.Name = "TxCalibrazione"
        Me.TxCalibrazione.ReadOnly = True
        Me.TxCalibrazione.Size = New System.Drawing.Size(126, 20)
        Me.TxCalibrazione.TabIndex = 146
        '
        'LbData1
        '
        Me.LbData1.BackColor = System.Drawing.Color.Transparent
        Me.LbData1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbData1.ForeColor = System.Drawing.Color.Navy
        Me.LbData1.Location = New System.Drawing.Point(267, 343)
        Me.LbData1.Name = "LbData1"
        Me.LbData1.Size = New System.Drawing.Size(77, 20)
        Me.LbData1.TabIndex = 147
        Me.LbData1.Text = "1° Data"
        '
        'Txdata1
        '
        Me.Txdata1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Txdata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txdata1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txdata1.Location = New System.Drawing.Point(270, 356)
        Me.Txdata1.MaxLength = 10
        Me.Txdata1.Name = "Txdata1"
        Me.Txdata1.ReadOnly = True
        Me.Txdata1.Size = New System.Drawing.Size(74, 20)
        Me.Txdata1.TabIndex = 148
        '
        'TxData2
        '
        Me.TxData2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TxData2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxData2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxData2.Location = New System.Drawing.Point(412, 356)
        Me.TxData2.Name = "TxData2"
        Me.TxData2.ReadOnly = True
        Me.TxData2.Size = New System.Drawing.Size(72, 20)
        Me.TxData2.TabIndex = 150
        '
        'LbNumCentralina
        '
        Me.LbNumCentralina.BackColor = System.Drawing.Color.Transparent
        Me.LbNumCentralina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNumCentralina.ForeColor = System.Drawing.Color.Navy
        Me.LbNumCentralina.Location = New System.Drawing.Point(130, 149)
        Me.LbNumCentralina.Name = "LbNumCentralina"
        Me.LbNumCentralina.Size = New System.Drawing.Size(122, 14)
        Me.LbNumCentralina.TabIndex = 152
        Me.LbNumCentralina.Text = "Num. Centralina"
        '
        'TxCentralina
        '
        Me.TxCentralina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCentralina.Location = New System.Drawing.Point(126, 163)
        Me.TxCentralina.Name = "TxCentralina"
        Me.TxCentralina.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina.TabIndex = 5
        '
        'LbMotore
        '
        Me.LbMotore.BackColor = System.Drawing.Color.Transparent
        Me.LbMotore.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMotore.ForeColor = System.Drawing.Color.Navy
        Me.LbMotore.Location = New System.Drawing.Point(271, 149)
        Me.LbMotore.Name = "LbMotore"
        Me.LbMotore.Size = New System.Drawing.Size(126, 20)
        Me.LbMotore.TabIndex = 154
        Me.LbMotore.Text = "Motore"
        '
        'TxMotore
        '
        Me.TxMotore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxMotore.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxMotore.Location = New System.Drawing.Point(269, 163)
        Me.TxMotore.Name = "TxMotore"
        Me.TxMotore.Size = New System.Drawing.Size(130, 20)
        Me.TxMotore.TabIndex = 6
        '
        'LbTarga
        '
        Me.LbTarga.BackColor = System.Drawing.Color.Transparent
        Me.LbTarga.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTarga.ForeColor = System.Drawing.Color.Navy
        Me.LbTarga.Location = New System.Drawing.Point(516, 57)
        Me.LbTarga.Name = "LbTarga"
        Me.LbTarga.Size = New System.Drawing.Size(167, 14)
        Me.LbTarga.TabIndex = 156
        Me.LbTarga.Text = "Targa"
        '
        'TxTarga
        '
        Me.TxTarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTarga.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxTarga.Location = New System.Drawing.Point(514, 70)
        Me.TxTarga.Name = "TxTarga"
        Me.TxTarga.Size = New System.Drawing.Size(171, 20)
        Me.TxTarga.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.TxRiduttori4)
        Me.Panel2.Controls.Add(Me.TxInniettori4)
        Me.Panel2.Controls.Add(Me.txCentralina4)
        Me.Panel2.Controls.Add(Me.TxRiduttori3)
        Me.Panel2.Controls.Add(Me.TxInniettori3)
        Me.Panel2.Controls.Add(Me.TxCentralina3)
        Me.Panel2.Controls.Add(Me.TxRiduttori2)
        Me.Panel2.Controls.Add(Me.TxInniettori2)
        Me.Panel2.Controls.Add(Me.TxCentralina2)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.TxRiduttori1)
        Me.Panel2.Controls.Add(Me.lbriduttori)
        Me.Panel2.Controls.Add(Me.TxInniettori1)
        Me.Panel2.Controls.Add(Me.lbinniettori)
        Me.Panel2.Controls.Add(Me.TxCentralina1)
        Me.Panel2.Controls.Add(Me.lbcentralina)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.TxKw)
        Me.Panel2.Controls.Add(Me.lbkw)
        Me.Panel2.Controls.Add(Me.TxKm)
        Me.Panel2.Controls.Add(Me.lbkm)
        Me.Panel2.Controls.Add(Me.TxUgelli)
        Me.Panel2.Controls.Add(Me.Lbuggelli)
        Me.Panel2.Controls.Add(Me.TxCEE)
        Me.Panel2.Controls.Add(Me.lbcee)
        Me.Panel2.Controls.Add(Me.TxCilindri)
        Me.Panel2.Controls.Add(Me.LbCilindri)
        Me.Panel2.Controls.Add(Me.TxCilindrata)
        Me.Panel2.Controls.Add(Me.lbCilindrata)
        Me.Panel2.Controls.Add(Me.TxData2)
        Me.Panel2.Controls.Add(Me.LbData2)
        Me.Panel2.Controls.Add(Me.TxCalibrazione)
        Me.Panel2.Controls.Add(Me.TxTarga)
        Me.Panel2.Controls.Add(Me.Txdata1)
        Me.Panel2.Controls.Add(Me.LbTarga)
        Me.Panel2.Controls.Add(Me.TxMotore)
        Me.Panel2.Controls.Add(Me.LbMotore)
        Me.Panel2.Controls.Add(Me.TxCentralina)
        Me.Panel2.Controls.Add(Me.LbNumCentralina)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.TxModello)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.cli)
        Me.Panel2.Controls.Add(Me.LbCliente)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Lb1)
        Me.Panel2.Controls.Add(Me.i12)
        Me.Panel2.Controls.Add(Me.imgConferma)
        Me.Panel2.Controls.Add(Me.p12)
        Me.Panel2.Controls.Add(Me.ImgChiudi)
        Me.Panel2.Controls.Add(Me.TXnota)
        Me.Panel2.Controls.Add(Me.LbNota)
        Me.Panel2.Controls.Add(Me.des)
        Me.Panel2.Controls.Add(Me.CbMarca)
        Me.Panel2.Controls.Add(Me.LbDes)
        Me.Panel2.Controls.Add(Me.LbModello)
        Me.Panel2.Controls.Add(Me.LbMarca)
        Me.Panel2.Controls.Add(Me.LbData1)
        Me.Panel2.Controls.Add(Me.lbcalibrazione)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 519)
        Me.Panel2.TabIndex = 73
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(15, 383)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(669, 1)
        Me.Panel9.TabIndex = 202
        '
        'TxRiduttori4
        '
        Me.TxRiduttori4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxRiduttori4.Location = New System.Drawing.Point(412, 313)
        Me.TxRiduttori4.Name = "TxRiduttori4"
        Me.TxRiduttori4.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori4.TabIndex = 23
        '
        'TxInniettori4
        '
        Me.TxInniettori4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxInniettori4.Location = New System.Drawing.Point(270, 313)
        Me.TxInniettori4.Name = "TxInniettori4"
        Me.TxInniettori4.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori4.TabIndex = 22
        '
        'txCentralina4
        '
        Me.txCentralina4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txCentralina4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txCentralina4.Location = New System.Drawing.Point(127, 313)
        Me.txCentralina4.Name = "txCentralina4"
        Me.txCentralina4.Size = New System.Drawing.Size(127, 20)
        Me.txCentralina4.TabIndex = 21
        '
        'TxRiduttori3
        '
        Me.TxRiduttori3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxRiduttori3.Location = New System.Drawing.Point(412, 290)
        Me.TxRiduttori3.Name = "TxRiduttori3"
        Me.TxRiduttori3.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori3.TabIndex = 20
        '
        'TxInniettori3
        '
        Me.TxInniettori3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxInniettori3.Location = New System.Drawing.Point(270, 290)
        Me.TxInniettori3.Name = "TxInniettori3"
        Me.TxInniettori3.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori3.TabIndex = 19
        '
        'TxCentralina3
        '
        Me.TxCentralina3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCentralina3.Location = New System.Drawing.Point(127, 290)
        Me.TxCentralina3.Name = "TxCentralina3"
        Me.TxCentralina3.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina3.TabIndex = 18
        '
        'TxRiduttori2
        '
        Me.TxRiduttori2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxRiduttori2.Location = New System.Drawing.Point(412, 267)
        Me.TxRiduttori2.Name = "TxRiduttori2"
        Me.TxRiduttori2.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori2.TabIndex = 17
        '
        'TxInniettori2
        '
        Me.TxInniettori2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxInniettori2.Location = New System.Drawing.Point(270, 267)
        Me.TxInniettori2.Name = "TxInniettori2"
        Me.TxInniettori2.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori2.TabIndex = 16
        '
        'TxCentralina2
        '
        Me.TxCentralina2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCentralina2.Location = New System.Drawing.Point(127, 267)
        Me.TxCentralina2.Name = "TxCentralina2"
        Me.TxCentralina2.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina2.TabIndex = 15
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Location = New System.Drawing.Point(13, 226)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(670, 1)
        Me.Panel7.TabIndex = 191
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(0, 103)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(670, 1)
        Me.Panel8.TabIndex = 129
        '
        'TxRiduttori1
        '
        Me.TxRiduttori1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxRiduttori1.Location = New System.Drawing.Point(412, 244)
        Me.TxRiduttori1.Name = "TxRiduttori1"
        Me.TxRiduttori1.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori1.TabIndex = 14
        '
        'lbriduttori
        '
        Me.lbriduttori.BackColor = System.Drawing.Color.Transparent
        Me.lbriduttori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbriduttori.ForeColor = System.Drawing.Color.Navy
        Me.lbriduttori.Location = New System.Drawing.Point(412, 229)
        Me.lbriduttori.Name = "lbriduttori"
        Me.lbriduttori.Size = New System.Drawing.Size(125, 14)
        Me.lbriduttori.TabIndex = 179
        Me.lbriduttori.Text = "Riduttori"
        '
        'TxInniettori1
        '
        Me.TxInniettori1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxInniettori1.Location = New System.Drawing.Point(270, 244)
        Me.TxInniettori1.Name = "TxInniettori1"
        Me.TxInniettori1.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori1.TabIndex = 13
        '
        'lbinniettori
        '
        Me.lbinniettori.BackColor = System.Drawing.Color.Transparent
        Me.lbinniettori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbinniettori.ForeColor = System.Drawing.Color.Navy
        Me.lbinniettori.Location = New System.Drawing.Point(270, 230)
        Me.lbinniettori.Name = "lbinniettori"
        Me.lbinniettori.Size = New System.Drawing.Size(126, 20)
        Me.lbinniettori.TabIndex = 177
        Me.lbinniettori.Text = "Iniettori"
        '
        'TxCentralina1
        '
        Me.TxCentralina1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TxCentralina1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCentralina1.Location = New System.Drawing.Point(127, 244)
        Me.TxCentralina1.Name = "TxCentralina1"
        Me.TxCentralina1.ReadOnly = True
        Me.TxCentralina1.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina1.TabIndex = 176
        '
        'lbcentralina
        '
        Me.lbcentralina.BackColor = System.Drawing.Color.Transparent
        Me.lbcentralina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcentralina.ForeColor = System.Drawing.Color.Navy
        Me.lbcentralina.Location = New System.Drawing.Point(130, 230)
        Me.lbcentralina.Name = "lbcentralina"
        Me.lbcentralina.Size = New System.Drawing.Size(122, 14)
        Me.lbcentralina.TabIndex = 175
        Me.lbcentralina.Text = " Centralina"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(13, 145)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(670, 1)
        Me.Panel5.TabIndex = 174
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(0, 103)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(670, 1)
        Me.Panel6.TabIndex = 129
        '
        'TxKw
        '
        Me.TxKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxKw.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxKw.Location = New System.Drawing.Point(557, 202)
        Me.TxKw.Name = "TxKw"
        Me.TxKw.Size = New System.Drawing.Size(130, 20)
        Me.TxKw.TabIndex = 12
        '
        'lbkw
        '
        Me.lbkw.BackColor = System.Drawing.Color.Transparent
        Me.lbkw.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbkw.ForeColor = System.Drawing.Color.Navy
        Me.lbkw.Location = New System.Drawing.Point(559, 188)
        Me.lbkw.Name = "lbkw"
        Me.lbkw.Size = New System.Drawing.Size(125, 20)
        Me.lbkw.TabIndex = 172
        Me.lbkw.Text = "KW"
        '
        'TxKm
        '
        Me.TxKm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxKm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxKm.Location = New System.Drawing.Point(411, 202)
        Me.TxKm.Name = "TxKm"
        Me.TxKm.Size = New System.Drawing.Size(130, 20)
        Me.TxKm.TabIndex = 11
        '
        'lbkm
        '
        Me.lbkm.BackColor = System.Drawing.Color.Transparent
        Me.lbkm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbkm.ForeColor = System.Drawing.Color.Navy
        Me.lbkm.Location = New System.Drawing.Point(414, 187)
        Me.lbkm.Name = "lbkm"
        Me.lbkm.Size = New System.Drawing.Size(125, 14)
        Me.lbkm.TabIndex = 170
        Me.lbkm.Text = "Km"
        '
        'TxUgelli
        '
        Me.TxUgelli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxUgelli.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxUgelli.Location = New System.Drawing.Point(269, 202)
        Me.TxUgelli.Name = "TxUgelli"
        Me.TxUgelli.Size = New System.Drawing.Size(130, 20)
        Me.TxUgelli.TabIndex = 10
        '
        'Lbuggelli
        '
        Me.Lbuggelli.BackColor = System.Drawing.Color.Transparent
        Me.Lbuggelli.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbuggelli.ForeColor = System.Drawing.Color.Navy
        Me.Lbuggelli.Location = New System.Drawing.Point(271, 188)
        Me.Lbuggelli.Name = "Lbuggelli"
        Me.Lbuggelli.Size = New System.Drawing.Size(126, 20)
        Me.Lbuggelli.TabIndex = 168
        Me.Lbuggelli.Text = "Ugelli GPL"
        '
        'TxCEE
        '
        Me.TxCEE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCEE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCEE.Location = New System.Drawing.Point(126, 202)
        Me.TxCEE.Name = "TxCEE"
        Me.TxCEE.Size = New System.Drawing.Size(127, 20)
        Me.TxCEE.TabIndex = 9
        '
        'lbcee
        '
        Me.lbcee.BackColor = System.Drawing.Color.Transparent
        Me.lbcee.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcee.ForeColor = System.Drawing.Color.Navy
        Me.lbcee.Location = New System.Drawing.Point(129, 188)
        Me.lbcee.Name = "lbcee"
        Me.lbcee.Size = New System.Drawing.Size(122, 14)
        Me.lbcee.TabIndex = 166
        Me.lbcee.Text = "Direttiva CEE"
        '
        'TxCilindri
        '
        Me.TxCilindri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCilindri.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCilindri.Location = New System.Drawing.Point(557, 163)
        Me.TxCilindri.Name = "TxCilindri"
        Me.TxCilindri.Size = New System.Drawing.Size(130, 20)
        Me.TxCilindri.TabIndex = 8
        '
        'LbCilindri
        '
        Me.LbCilindri.BackColor = System.Drawing.Color.Transparent
        Me.LbCilindri.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCilindri.ForeColor = System.Drawing.Color.Navy
        Me.LbCilindri.Location = New System.Drawing.Point(559, 149)
        Me.LbCilindri.Name = "LbCilindri"
        Me.LbCilindri.Size = New System.Drawing.Size(125, 20)
        Me.LbCilindri.TabIndex = 164
        Me.LbCilindri.Text = "Cilindri"
        '
        'TxCilindrata
        '
        Me.TxCilindrata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCilindrata.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxCilindrata.Location = New System.Drawing.Point(411, 163)
        Me.TxCilindrata.Name = "TxCilindrata"
        Me.TxCilindrata.Size = New System.Drawing.Size(130, 20)
        Me.TxCilindrata.TabIndex = 7
        '
        'lbCilindrata
        '
        Me.lbCilindrata.BackColor = System.Drawing.Color.Transparent
        Me.lbCilindrata.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCilindrata.ForeColor = System.Drawing.Color.Navy
        Me.lbCilindrata.Location = New System.Drawing.Point(414, 148)
        Me.lbCilindrata.Name = "lbCilindrata"
        Me.lbCilindrata.Size = New System.Drawing.Size(125, 14)
        Me.lbCilindrata.TabIndex = 162
        Me.lbCilindrata.Text = "Cilindrata"
        '
        'lbcalibrazione
        '
        Me.lbcalibrazione.BackColor = System.Drawing.Color.Transparent
        Me.lbcalibrazione.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcalibrazione.ForeColor = System.Drawing.Color.Navy
        Me.lbcalibrazione.Location = New System.Drawing.Point(126, 341)
        Me.lbcalibrazione.Name = "lbcalibrazione"
        Me.lbcalibrazione.Size = New System.Drawing.Size(125, 20)
        Me.lbcalibrazione.TabIndex = 201
        Me.lbcalibrazione.Text = "Calibrazione"
        '
        'FrmSalva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 513)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FrmSalva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmSalva"
        CType(Me.ImgChiudi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.i12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LbData2 As System.Windows.Forms.Label
    Friend WithEvents LbMarca As System.Windows.Forms.Label
    Friend WithEvents LbModello As System.Windows.Forms.Label
    Friend WithEvents LbDes As System.Windows.Forms.Label
    Friend WithEvents CbMarca As System.Windows.Forms.ComboBox
    Friend WithEvents des As System.Windows.Forms.TextBox
    Friend WithEvents LbNota As System.Windows.Forms.Label
    Friend WithEvents TXnota As System.Windows.Forms.TextBox
    Friend WithEvents ImgChiudi As System.Windows.Forms.PictureBox
    Friend WithEvents p12 As System.Windows.Forms.Panel
    Friend WithEvents imgConferma As System.Windows.Forms.PictureBox
    Friend WithEvents i12 As System.Windows.Forms.PictureBox
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LbCliente As System.Windows.Forms.Label
    Friend WithEvents cli As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxModello As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TxCalibrazione As System.Windows.Forms.TextBox
    Friend WithEvents LbData1 As System.Windows.Forms.Label
    Friend WithEvents Txdata1 As System.Windows.Forms.TextBox
    Friend WithEvents TxData2 As System.Windows.Forms.TextBox
    Friend WithEvents LbNumCentralina As System.Windows.Forms.Label
    Friend WithEvents TxCentralina As System.Windows.Forms.TextBox
    Friend WithEvents LbMotore As System.Windows.Forms.Label
    Friend WithEvents TxMotore As System.Windows.Forms.TextBox
    Friend WithEvents LbTarga As System.Windows.Forms.Label
    Friend WithEvents TxTarga As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxCilindrata As System.Windows.Forms.TextBox
    Friend WithEvents lbCilindrata As System.Windows.Forms.Label
    Friend WithEvents TxCilindri As System.Windows.Forms.TextBox
    Friend WithEvents LbCilindri As System.Windows.Forms.Label
    Friend WithEvents TxKw As System.Windows.Forms.TextBox
    Friend WithEvents lbkw As System.Windows.Forms.Label
    Friend WithEvents TxKm As System.Windows.Forms.TextBox
    Friend WithEvents lbkm As System.Windows.Forms.Label
    Friend WithEvents TxUgelli As System.Windows.Forms.TextBox
    Friend WithEvents Lbuggelli As System.Windows.Forms.Label
    Friend WithEvents TxCEE As System.Windows.Forms.TextBox
    Friend WithEvents lbcee As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TxRiduttori1 As System.Windows.Forms.TextBox
    Friend WithEvents lbriduttori As System.Windows.Forms.Label
    Friend WithEvents TxInniettori1 As System.Windows.Forms.TextBox
    Friend WithEvents lbinniettori As System.Windows.Forms.Label
    Friend WithEvents TxCentralina1 As System.Windows.Forms.TextBox
    Friend WithEvents lbcentralina As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TxRiduttori3 As System.Windows.Forms.TextBox
    Friend WithEvents TxInniettori3 As System.Windows.Forms.TextBox
    Friend WithEvents TxCentralina3 As System.Windows.Forms.TextBox
    Friend WithEvents TxRiduttori2 As System.Windows.Forms.TextBox
    Friend WithEvents TxInniettori2 As System.Windows.Forms.TextBox
    Friend WithEvents TxCentralina2 As System.Windows.Forms.TextBox
    Friend WithEvents TxRiduttori4 As System.Windows.Forms.TextBox
    Friend WithEvents TxInniettori4 As System.Windows.Forms.TextBox
    Friend WithEvents txCentralina4 As System.Windows.Forms.TextBox
    Friend WithEvents lbcalibrazione As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
End Class
