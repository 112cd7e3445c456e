<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScheda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmScheda))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TxMarca = New System.Windows.Forms.Label()
        Me.TxTarga = New System.Windows.Forms.Label()
        Me.LbTarga = New System.Windows.Forms.Label()
        Me.TxModello = New System.Windows.Forms.Label()
        Me.des = New System.Windows.Forms.Label()
        Me.LbDes = New System.Windows.Forms.Label()
        Me.LbModello = New System.Windows.Forms.Label()
        Me.LbMarca = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txnotacliente = New System.Windows.Forms.Label()
        Me.LbNota1 = New System.Windows.Forms.Label()
        Me.txpr = New System.Windows.Forms.Label()
        Me.txnumcivico = New System.Windows.Forms.Label()
        Me.txmail = New System.Windows.Forms.Label()
        Me.lbmail = New System.Windows.Forms.Label()
        Me.txfax = New System.Windows.Forms.Label()
        Me.lbfax = New System.Windows.Forms.Label()
        Me.txcell = New System.Windows.Forms.Label()
        Me.lbcell = New System.Windows.Forms.Label()
        Me.txtel = New System.Windows.Forms.Label()
        Me.lbtel = New System.Windows.Forms.Label()
        Me.txcom = New System.Windows.Forms.Label()
        Me.lbcomune = New System.Windows.Forms.Label()
        Me.txind = New System.Windows.Forms.Label()
        Me.lbind = New System.Windows.Forms.Label()
        Me.TxNome = New System.Windows.Forms.Label()
        Me.lbnome = New System.Windows.Forms.Label()
        Me.cli = New System.Windows.Forms.Label()
        Me.lbcognoome = New System.Windows.Forms.Label()
        Me.lbnumcivico = New System.Windows.Forms.Label()
        Me.lbprov = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TxKw = New System.Windows.Forms.Label()
        Me.LbKw = New System.Windows.Forms.Label()
        Me.TxKm = New System.Windows.Forms.Label()
        Me.Lbkm = New System.Windows.Forms.Label()
        Me.TxUgelli = New System.Windows.Forms.Label()
        Me.LbUggelli = New System.Windows.Forms.Label()
        Me.TxCEE = New System.Windows.Forms.Label()
        Me.Lbcee = New System.Windows.Forms.Label()
        Me.TxCilindri = New System.Windows.Forms.Label()
        Me.LbCilindri = New System.Windows.Forms.Label()
        Me.TxCilindrata = New System.Windows.Forms.Label()
        Me.Lbcilindrata = New System.Windows.Forms.Label()
        Me.TxMotore = New System.Windows.Forms.Label()
        Me.LbMotore = New System.Windows.Forms.Label()
        Me.TxCentralina = New System.Windows.Forms.Label()
        Me.LbNumCentralina = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxRiduttori4 = New System.Windows.Forms.Label()
        Me.TxInniettori4 = New System.Windows.Forms.Label()
        Me.txCentralina4 = New System.Windows.Forms.Label()
        Me.TxRiduttori3 = New System.Windows.Forms.Label()
        Me.TxInniettori3 = New System.Windows.Forms.Label()
        Me.TxCentralina3 = New System.Windows.Forms.Label()
        Me.TxRiduttori2 = New System.Windows.Forms.Label()
        Me.TxInniettori2 = New System.Windows.Forms.Label()
        Me.TxCentralina2 = New System.Windows.Forms.Label()
        Me.TxRiduttori1 = New System.Windows.Forms.Label()
        Me.lbriduttori = New System.Windows.Forms.Label()
        Me.TxInniettori1 = New System.Windows.Forms.Label()
        Me.lbinniettori = New System.Windows.Forms.Label()
        Me.TxCentralina1 = New System.Windows.Forms.Label()
        Me.Lbcentralina = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TXnota = New System.Windows.Forms.Label()
        Me.LbNota2 = New System.Windows.Forms.Label()
        Me.TxData2 = New System.Windows.Forms.Label()
        Me.LbData2 = New System.Windows.Forms.Label()
        Me.TxCalibrazione = New System.Windows.Forms.Label()
        Me.Txdata1 = New System.Windows.Forms.Label()
        Me.LbData1 = New System.Windows.Forms.Label()
        Me.lbcalibrazione = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TxMarca)
        Me.Panel2.Controls.Add(Me.TxTarga)
        Me.Panel2.Controls.Add(Me.LbTarga)
        Me.Panel2.Controls.Add(Me.TxModello)
        Me.Panel2.Controls.Add(Me.des)
        Me.Panel2.Controls.Add(Me.LbDes)
        Me.Panel2.Controls.Add(Me.LbModello)
        Me.Panel2.Controls.Add(Me.LbMarca)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Location = New System.Drawing.Point(6, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(591, 88)
        Me.Panel2.TabIndex = 262
        '
        'TxMarca
        '
        Me.TxMarca.BackColor = System.Drawing.Color.White
        Me.TxMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxMarca.Location = New System.Drawing.Point(10, 22)
        Me.TxMarca.Name = "TxMarca"
        Me.TxMarca.Size = New System.Drawing.Size(180, 20)
        Me.TxMarca.TabIndex = 293
        Me.TxMarca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxTarga
        '
        Me.TxTarga.BackColor = System.Drawing.Color.White
        Me.TxTarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTarga.Location = New System.Drawing.Point(403, 22)
        Me.TxTarga.Name = "TxTarga"
        Me.TxTarga.Size = New System.Drawing.Size(171, 20)
        Me.TxTarga.TabIndex = 292
        Me.TxTarga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbTarga
        '
        Me.LbTarga.BackColor = System.Drawing.Color.Transparent
        Me.LbTarga.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTarga.ForeColor = System.Drawing.Color.Navy
        Me.LbTarga.Location = New System.Drawing.Point(405, 9)
        Me.LbTarga.Name = "LbTarga"
        Me.LbTarga.Size = New System.Drawing.Size(167, 14)
        Me.LbTarga.TabIndex = 291
        Me.LbTarga.Text = "Targa"
        '
        'TxModello
        '
        Me.TxModello.BackColor = System.Drawing.Color.White
        Me.TxModello.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxModello.Location = New System.Drawing.Point(210, 22)
        Me.TxModello.Name = "TxModello"
        Me.TxModello.Size = New System.Drawing.Size(180, 20)
        Me.TxModello.TabIndex = 290
        Me.TxModello.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'des
        '
        Me.des.BackColor = System.Drawing.Color.White
        Me.des.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.des.Location = New System.Drawing.Point(10, 61)
        Me.des.Name = "des"
        Me.des.Size = New System.Drawing.Size(565, 20)
        Me.des.TabIndex = 289
        Me.des.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbDes
        '
        Me.LbDes.BackColor = System.Drawing.Color.Transparent
        Me.LbDes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDes.ForeColor = System.Drawing.Color.Navy
        Me.LbDes.Location = New System.Drawing.Point(10, 46)
        Me.LbDes.Name = "LbDes"
        Me.LbDes.Size = New System.Drawing.Size(169, 16)
        Me.LbDes.TabIndex = 288
        Me.LbDes.Text = "Descrizione"
        '
        'LbModello
        '
        Me.LbModello.BackColor = System.Drawing.Color.Transparent
        Me.LbModello.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbModello.ForeColor = System.Drawing.Color.Navy
        Me.LbModello.Location = New System.Drawing.Point(212, 9)
        Me.LbModello.Name = "LbModello"
        Me.LbModello.Size = New System.Drawing.Size(176, 16)
        Me.LbModello.TabIndex = 287
        Me.LbModello.Text = "Modello"
        '
        'LbMarca
        '
        Me.LbMarca.BackColor = System.Drawing.Color.Transparent
        Me.LbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMarca.ForeColor = System.Drawing.Color.Navy
        Me.LbMarca.Location = New System.Drawing.Point(10, 9)
        Me.LbMarca.Name = "LbMarca"
        Me.LbMarca.Size = New System.Drawing.Size(176, 16)
        Me.LbMarca.TabIndex = 286
        Me.LbMarca.Text = "Marca"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel10.Location = New System.Drawing.Point(0, 103)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(670, 1)
        Me.Panel10.TabIndex = 129
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txnotacliente)
        Me.Panel5.Controls.Add(Me.LbNota1)
        Me.Panel5.Controls.Add(Me.txpr)
        Me.Panel5.Controls.Add(Me.txnumcivico)
        Me.Panel5.Controls.Add(Me.txmail)
        Me.Panel5.Controls.Add(Me.lbmail)
        Me.Panel5.Controls.Add(Me.txfax)
        Me.Panel5.Controls.Add(Me.lbfax)
        Me.Panel5.Controls.Add(Me.txcell)
        Me.Panel5.Controls.Add(Me.lbcell)
        Me.Panel5.Controls.Add(Me.txtel)
        Me.Panel5.Controls.Add(Me.lbtel)
        Me.Panel5.Controls.Add(Me.txcom)
        Me.Panel5.Controls.Add(Me.lbcomune)
        Me.Panel5.Controls.Add(Me.txind)
        Me.Panel5.Controls.Add(Me.lbind)
        Me.Panel5.Controls.Add(Me.TxNome)
        Me.Panel5.Controls.Add(Me.lbnome)
        Me.Panel5.Controls.Add(Me.cli)
        Me.Panel5.Controls.Add(Me.lbcognoome)
        Me.Panel5.Controls.Add(Me.lbnumcivico)
        Me.Panel5.Controls.Add(Me.lbprov)
        Me.Panel5.Location = New System.Drawing.Point(6, 114)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(591, 175)
        Me.Panel5.TabIndex = 279
        '
        'txnotacliente
        '
        Me.txnotacliente.BackColor = System.Drawing.Color.White
        Me.txnotacliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txnotacliente.Location = New System.Drawing.Point(11, 144)
        Me.txnotacliente.Name = "txnotacliente"
        Me.txnotacliente.Size = New System.Drawing.Size(564, 22)
        Me.txnotacliente.TabIndex = 303
        Me.txnotacliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbNota1
        '
        Me.LbNota1.BackColor = System.Drawing.Color.Transparent
        Me.LbNota1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNota1.ForeColor = System.Drawing.Color.Navy
        Me.LbNota1.Location = New System.Drawing.Point(11, 128)
        Me.LbNota1.Name = "LbNota1"
        Me.LbNota1.Size = New System.Drawing.Size(100, 16)
        Me.LbNota1.TabIndex = 302
        Me.LbNota1.Text = "Nota"
        '
        'txpr
        '
        Me.txpr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txpr.Location = New System.Drawing.Point(540, 63)
        Me.txpr.Name = "txpr"
        Me.txpr.Size = New System.Drawing.Size(35, 20)
        Me.txpr.TabIndex = 296
        Me.txpr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txnumcivico
        '
        Me.txnumcivico.BackColor = System.Drawing.Color.White
        Me.txnumcivico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txnumcivico.Location = New System.Drawing.Point(241, 63)
        Me.txnumcivico.Name = "txnumcivico"
        Me.txnumcivico.Size = New System.Drawing.Size(44, 20)
        Me.txnumcivico.TabIndex = 295
        Me.txnumcivico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txmail
        '
        Me.txmail.BackColor = System.Drawing.Color.White
        Me.txmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txmail.Location = New System.Drawing.Point(448, 103)
        Me.txmail.Name = "txmail"
        Me.txmail.Size = New System.Drawing.Size(127, 20)
        Me.txmail.TabIndex = 293
        Me.txmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbmail
        '
        Me.lbmail.BackColor = System.Drawing.Color.Transparent
        Me.lbmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbmail.ForeColor = System.Drawing.Color.Navy
        Me.lbmail.Location = New System.Drawing.Point(450, 89)
        Me.lbmail.Name = "lbmail"
        Me.lbmail.Size = New System.Drawing.Size(125, 20)
        Me.lbmail.TabIndex = 292
        Me.lbmail.Text = "e-mail"
        '
        'txfax
        '
        Me.txfax.BackColor = System.Drawing.Color.White
        Me.txfax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txfax.Location = New System.Drawing.Point(302, 103)
        Me.txfax.Name = "txfax"
        Me.txfax.Size = New System.Drawing.Size(130, 20)
        Me.txfax.TabIndex = 291
        Me.txfax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbfax
        '
        Me.lbfax.BackColor = System.Drawing.Color.Transparent
        Me.lbfax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbfax.ForeColor = System.Drawing.Color.Navy
        Me.lbfax.Location = New System.Drawing.Point(305, 88)
        Me.lbfax.Name = "lbfax"
        Me.lbfax.Size = New System.Drawing.Size(125, 14)
        Me.lbfax.TabIndex = 290
        Me.lbfax.Text = "Fax"
        '
        'txcell
        '
        Me.txcell.BackColor = System.Drawing.Color.White
        Me.txcell.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txcell.Location = New System.Drawing.Point(153, 103)
        Me.txcell.Name = "txcell"
        Me.txcell.Size = New System.Drawing.Size(130, 20)
        Me.txcell.TabIndex = 289
        Me.txcell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcell
        '
        Me.lbcell.BackColor = System.Drawing.Color.Transparent
        Me.lbcell.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcell.ForeColor = System.Drawing.Color.Navy
        Me.lbcell.Location = New System.Drawing.Point(155, 89)
        Me.lbcell.Name = "lbcell"
        Me.lbcell.Size = New System.Drawing.Size(126, 20)
        Me.lbcell.TabIndex = 288
        Me.lbcell.Text = "Cellulare"
        '
        'txtel
        '
        Me.txtel.BackColor = System.Drawing.Color.White
        Me.txtel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtel.Location = New System.Drawing.Point(12, 103)
        Me.txtel.Name = "txtel"
        Me.txtel.Size = New System.Drawing.Size(127, 20)
        Me.txtel.TabIndex = 287
        Me.txtel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbtel
        '
        Me.lbtel.BackColor = System.Drawing.Color.Transparent
        Me.lbtel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtel.ForeColor = System.Drawing.Color.Navy
        Me.lbtel.Location = New System.Drawing.Point(9, 89)
        Me.lbtel.Name = "lbtel"
        Me.lbtel.Size = New System.Drawing.Size(122, 14)
        Me.lbtel.TabIndex = 286
        Me.lbtel.Text = "Telefono"
        '
        'txcom
        '
        Me.txcom.BackColor = System.Drawing.Color.White
        Me.txcom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txcom.Location = New System.Drawing.Point(302, 63)
        Me.txcom.Name = "txcom"
        Me.txcom.Size = New System.Drawing.Size(230, 20)
        Me.txcom.TabIndex = 285
        Me.txcom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcomune
        '
        Me.lbcomune.BackColor = System.Drawing.Color.Transparent
        Me.lbcomune.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcomune.ForeColor = System.Drawing.Color.Navy
        Me.lbcomune.Location = New System.Drawing.Point(301, 48)
        Me.lbcomune.Name = "lbcomune"
        Me.lbcomune.Size = New System.Drawing.Size(138, 16)
        Me.lbcomune.TabIndex = 284
        Me.lbcomune.Text = "Comune"
        '
        'txind
        '
        Me.txind.BackColor = System.Drawing.Color.White
        Me.txind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txind.Location = New System.Drawing.Point(11, 63)
        Me.txind.Name = "txind"
        Me.txind.Size = New System.Drawing.Size(226, 20)
        Me.txind.TabIndex = 283
        Me.txind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbind
        '
        Me.lbind.BackColor = System.Drawing.Color.Transparent
        Me.lbind.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbind.ForeColor = System.Drawing.Color.Navy
        Me.lbind.Location = New System.Drawing.Point(10, 48)
        Me.lbind.Name = "lbind"
        Me.lbind.Size = New System.Drawing.Size(138, 16)
        Me.lbind.TabIndex = 282
        Me.lbind.Text = "Indirizzo"
        '
        'TxNome
        '
        Me.TxNome.BackColor = System.Drawing.Color.White
        Me.TxNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxNome.Location = New System.Drawing.Point(301, 23)
        Me.TxNome.Name = "TxNome"
        Me.TxNome.Size = New System.Drawing.Size(274, 20)
        Me.TxNome.TabIndex = 281
        Me.TxNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbnome
        '
        Me.lbnome.BackColor = System.Drawing.Color.Transparent
        Me.lbnome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbnome.ForeColor = System.Drawing.Color.Navy
        Me.lbnome.Location = New System.Drawing.Point(300, 8)
        Me.lbnome.Name = "lbnome"
        Me.lbnome.Size = New System.Drawing.Size(138, 16)
        Me.lbnome.TabIndex = 280
        Me.lbnome.Text = "Nome"
        '
        'cli
        '
        Me.cli.BackColor = System.Drawing.Color.White
        Me.cli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cli.Location = New System.Drawing.Point(10, 23)
        Me.cli.Name = "cli"
        Me.cli.Size = New System.Drawing.Size(273, 20)
        Me.cli.TabIndex = 279
        Me.cli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcognoome
        '
        Me.lbcognoome.BackColor = System.Drawing.Color.Transparent
        Me.lbcognoome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcognoome.ForeColor = System.Drawing.Color.Navy
        Me.lbcognoome.Location = New System.Drawing.Point(9, 8)
        Me.lbcognoome.Name = "lbcognoome"
        Me.lbcognoome.Size = New System.Drawing.Size(274, 16)
        Me.lbcognoome.TabIndex = 278
        Me.lbcognoome.Text = "Ragione sociale o Cognome"
        '
        'lbnumcivico
        '
        Me.lbnumcivico.BackColor = System.Drawing.Color.Transparent
        Me.lbnumcivico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbnumcivico.ForeColor = System.Drawing.Color.Navy
        Me.lbnumcivico.Location = New System.Drawing.Point(241, 49)
        Me.lbnumcivico.Name = "lbnumcivico"
        Me.lbnumcivico.Size = New System.Drawing.Size(45, 16)
        Me.lbnumcivico.TabIndex = 297
        Me.lbnumcivico.Text = "N."
        '
        'lbprov
        '
        Me.lbprov.BackColor = System.Drawing.Color.Transparent
        Me.lbprov.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbprov.ForeColor = System.Drawing.Color.Navy
        Me.lbprov.Location = New System.Drawing.Point(537, 47)
        Me.lbprov.Name = "lbprov"
        Me.lbprov.Size = New System.Drawing.Size(22, 21)
        Me.lbprov.TabIndex = 298
        Me.lbprov.Text = "Pr."
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.TxKw)
        Me.Panel7.Controls.Add(Me.LbKw)
        Me.Panel7.Controls.Add(Me.TxKm)
        Me.Panel7.Controls.Add(Me.Lbkm)
        Me.Panel7.Controls.Add(Me.TxUgelli)
        Me.Panel7.Controls.Add(Me.LbUggelli)
        Me.Panel7.Controls.Add(Me.TxCEE)
        Me.Panel7.Controls.Add(Me.Lbcee)
        Me.Panel7.Controls.Add(Me.TxCilindri)
        Me.Panel7.Controls.Add(Me.LbCilindri)
        Me.Panel7.Controls.Add(Me.TxCilindrata)
        Me.Panel7.Controls.Add(Me.Lbcilindrata)
        Me.Panel7.Controls.Add(Me.TxMotore)
        Me.Panel7.Controls.Add(Me.LbMotore)
        Me.Panel7.Controls.Add(Me.TxCentralina)
        Me.Panel7.Controls.Add(Me.LbNumCentralina)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Location = New System.Drawing.Point(6, 289)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(591, 84)
        Me.Panel7.TabIndex = 280
        '
        'TxKw
        '
        Me.TxKw.BackColor = System.Drawing.Color.White
        Me.TxKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxKw.Location = New System.Drawing.Point(447, 59)
        Me.TxKw.Name = "TxKw"
        Me.TxKw.Size = New System.Drawing.Size(127, 20)
        Me.TxKw.TabIndex = 258
        Me.TxKw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbKw
        '
        Me.LbKw.BackColor = System.Drawing.Color.Transparent
        Me.LbKw.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbKw.ForeColor = System.Drawing.Color.Navy
        Me.LbKw.Location = New System.Drawing.Point(449, 45)
        Me.LbKw.Name = "LbKw"
        Me.LbKw.Size = New System.Drawing.Size(123, 20)
        Me.LbKw.TabIndex = 257
        Me.LbKw.Text = "KW"
        '
        'TxKm
        '
        Me.TxKm.BackColor = System.Drawing.Color.White
        Me.TxKm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxKm.Location = New System.Drawing.Point(303, 59)
        Me.TxKm.Name = "TxKm"
        Me.TxKm.Size = New System.Drawing.Size(130, 20)
        Me.TxKm.TabIndex = 256
        Me.TxKm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbkm
        '
        Me.Lbkm.BackColor = System.Drawing.Color.Transparent
        Me.Lbkm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbkm.ForeColor = System.Drawing.Color.Navy
        Me.Lbkm.Location = New System.Drawing.Point(306, 44)
        Me.Lbkm.Name = "Lbkm"
        Me.Lbkm.Size = New System.Drawing.Size(125, 14)
        Me.Lbkm.TabIndex = 255
        Me.Lbkm.Text = "Km"
        '
        'TxUgelli
        '
        Me.TxUgelli.BackColor = System.Drawing.Color.White
        Me.TxUgelli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxUgelli.Location = New System.Drawing.Point(154, 59)
        Me.TxUgelli.Name = "TxUgelli"
        Me.TxUgelli.Size = New System.Drawing.Size(130, 20)
        Me.TxUgelli.TabIndex = 254
        Me.TxUgelli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbUggelli
        '
        Me.LbUggelli.BackColor = System.Drawing.Color.Transparent
        Me.LbUggelli.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUggelli.ForeColor = System.Drawing.Color.Navy
        Me.LbUggelli.Location = New System.Drawing.Point(156, 45)
        Me.LbUggelli.Name = "LbUggelli"
        Me.LbUggelli.Size = New System.Drawing.Size(126, 20)
        Me.LbUggelli.TabIndex = 253
        Me.LbUggelli.Text = "Ugelli GPL"
        '
        'TxCEE
        '
        Me.TxCEE.BackColor = System.Drawing.Color.White
        Me.TxCEE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCEE.Location = New System.Drawing.Point(11, 59)
        Me.TxCEE.Name = "TxCEE"
        Me.TxCEE.Size = New System.Drawing.Size(127, 20)
        Me.TxCEE.TabIndex = 252
        Me.TxCEE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbcee
        '
        Me.Lbcee.BackColor = System.Drawing.Color.Transparent
        Me.Lbcee.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbcee.ForeColor = System.Drawing.Color.Navy
        Me.Lbcee.Location = New System.Drawing.Point(14, 45)
        Me.Lbcee.Name = "Lbcee"
        Me.Lbcee.Size = New System.Drawing.Size(122, 14)
        Me.Lbcee.TabIndex = 251
        Me.Lbcee.Text = "Direttiva CEE"
        '
        'TxCilindri
        '
        Me.TxCilindri.BackColor = System.Drawing.Color.White
        Me.TxCilindri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCilindri.Location = New System.Drawing.Point(447, 20)
        Me.TxCilindri.Name = "TxCilindri"
        Me.TxCilindri.Size = New System.Drawing.Size(127, 20)
        Me.TxCilindri.TabIndex = 250
        Me.TxCilindri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCilindri
        '
        Me.LbCilindri.BackColor = System.Drawing.Color.Transparent
        Me.LbCilindri.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCilindri.ForeColor = System.Drawing.Color.Navy
        Me.LbCilindri.Location = New System.Drawing.Point(449, 6)
        Me.LbCilindri.Name = "LbCilindri"
        Me.LbCilindri.Size = New System.Drawing.Size(123, 20)
        Me.LbCilindri.TabIndex = 249
        Me.LbCilindri.Text = "Cilindri"
        '
        'TxCilindrata
        '
        Me.TxCilindrata.BackColor = System.Drawing.Color.White
        Me.TxCilindrata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCilindrata.Location = New System.Drawing.Point(303, 20)
        Me.TxCilindrata.Name = "TxCilindrata"
        Me.TxCilindrata.Size = New System.Drawing.Size(130, 20)
        Me.TxCilindrata.TabIndex = 248
        Me.TxCilindrata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbcilindrata
        '
        Me.Lbcilindrata.BackColor = System.Drawing.Color.Transparent
        Me.Lbcilindrata.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbcilindrata.ForeColor = System.Drawing.Color.Navy
        Me.Lbcilindrata.Location = New System.Drawing.Point(306, 5)
        Me.Lbcilindrata.Name = "Lbcilindrata"
        Me.Lbcilindrata.Size = New System.Drawing.Size(125, 14)
        Me.Lbcilindrata.TabIndex = 247
        Me.Lbcilindrata.Text = "Cilindrata"
        '
        'TxMotore
        '
        Me.TxMotore.BackColor = System.Drawing.Color.White
        Me.TxMotore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxMotore.Location = New System.Drawing.Point(154, 20)
        Me.TxMotore.Name = "TxMotore"
        Me.TxMotore.Size = New System.Drawing.Size(130, 20)
        Me.TxMotore.TabIndex = 246
        Me.TxMotore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbMotore
        '
        Me.LbMotore.BackColor = System.Drawing.Color.Transparent
        Me.LbMotore.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMotore.ForeColor = System.Drawing.Color.Navy
        Me.LbMotore.Location = New System.Drawing.Point(156, 6)
        Me.LbMotore.Name = "LbMotore"
        Me.LbMotore.Size = New System.Drawing.Size(126, 20)
        Me.LbMotore.TabIndex = 245
        Me.LbMotore.Text = "Motore"
        '
        'TxCentralina
        '
        Me.TxCentralina.BackColor = System.Drawing.Color.White
        Me.TxCentralina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina.Location = New System.Drawing.Point(11, 20)
        Me.TxCentralina.Name = "TxCentralina"
        Me.TxCentralina.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina.TabIndex = 244
        Me.TxCentralina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbNumCentralina
        '
        Me.LbNumCentralina.BackColor = System.Drawing.Color.Transparent
        Me.LbNumCentralina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNumCentralina.ForeColor = System.Drawing.Color.Navy
        Me.LbNumCentralina.Location = New System.Drawing.Point(15, 6)
        Me.LbNumCentralina.Name = "LbNumCentralina"
        Me.LbNumCentralina.Size = New System.Drawing.Size(122, 14)
        Me.LbNumCentralina.TabIndex = 243
        Me.LbNumCentralina.Text = "Num. Centralina"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(0, 103)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(670, 1)
        Me.Panel8.TabIndex = 129
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TxRiduttori4)
        Me.Panel3.Controls.Add(Me.TxInniettori4)
        Me.Panel3.Controls.Add(Me.txCentralina4)
        Me.Panel3.Controls.Add(Me.TxRiduttori3)
        Me.Panel3.Controls.Add(Me.TxInniettori3)
        Me.Panel3.Controls.Add(Me.TxCentralina3)
        Me.Panel3.Controls.Add(Me.TxRiduttori2)
        Me.Panel3.Controls.Add(Me.TxInniettori2)
        Me.Panel3.Controls.Add(Me.TxCentralina2)
        Me.Panel3.Controls.Add(Me.TxRiduttori1)
        Me.Panel3.Controls.Add(Me.lbriduttori)
        Me.Panel3.Controls.Add(Me.TxInniettori1)
        Me.Panel3.Controls.Add(Me.lbinniettori)
        Me.Panel3.Controls.Add(Me.TxCentralina1)
        Me.Panel3.Controls.Add(Me.Lbcentralina)
        Me.Panel3.Location = New System.Drawing.Point(6, 373)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(591, 117)
        Me.Panel3.TabIndex = 282
        '
        'TxRiduttori4
        '
        Me.TxRiduttori4.BackColor = System.Drawing.Color.White
        Me.TxRiduttori4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori4.Location = New System.Drawing.Point(302, 90)
        Me.TxRiduttori4.Name = "TxRiduttori4"
        Me.TxRiduttori4.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori4.TabIndex = 274
        Me.TxRiduttori4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxInniettori4
        '
        Me.TxInniettori4.BackColor = System.Drawing.Color.White
        Me.TxInniettori4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori4.Location = New System.Drawing.Point(153, 90)
        Me.TxInniettori4.Name = "TxInniettori4"
        Me.TxInniettori4.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori4.TabIndex = 273
        Me.TxInniettori4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txCentralina4
        '
        Me.txCentralina4.BackColor = System.Drawing.Color.White
        Me.txCentralina4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txCentralina4.Location = New System.Drawing.Point(10, 90)
        Me.txCentralina4.Name = "txCentralina4"
        Me.txCentralina4.Size = New System.Drawing.Size(127, 20)
        Me.txCentralina4.TabIndex = 272
        Me.txCentralina4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxRiduttori3
        '
        Me.TxRiduttori3.BackColor = System.Drawing.Color.White
        Me.TxRiduttori3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori3.Location = New System.Drawing.Point(302, 67)
        Me.TxRiduttori3.Name = "TxRiduttori3"
        Me.TxRiduttori3.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori3.TabIndex = 271
        Me.TxRiduttori3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxInniettori3
        '
        Me.TxInniettori3.BackColor = System.Drawing.Color.White
        Me.TxInniettori3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori3.Location = New System.Drawing.Point(153, 67)
        Me.TxInniettori3.Name = "TxInniettori3"
        Me.TxInniettori3.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori3.TabIndex = 270
        Me.TxInniettori3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCentralina3
        '
        Me.TxCentralina3.BackColor = System.Drawing.Color.White
        Me.TxCentralina3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina3.Location = New System.Drawing.Point(10, 67)
        Me.TxCentralina3.Name = "TxCentralina3"
        Me.TxCentralina3.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina3.TabIndex = 269
        Me.TxCentralina3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxRiduttori2
        '
        Me.TxRiduttori2.BackColor = System.Drawing.Color.White
        Me.TxRiduttori2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori2.Location = New System.Drawing.Point(302, 44)
        Me.TxRiduttori2.Name = "TxRiduttori2"
        Me.TxRiduttori2.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori2.TabIndex = 268
        Me.TxRiduttori2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxInniettori2
        '
        Me.TxInniettori2.BackColor = System.Drawing.Color.White
        Me.TxInniettori2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori2.Location = New System.Drawing.Point(153, 44)
        Me.TxInniettori2.Name = "TxInniettori2"
        Me.TxInniettori2.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori2.TabIndex = 267
        Me.TxInniettori2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCentralina2
        '
        Me.TxCentralina2.BackColor = System.Drawing.Color.White
        Me.TxCentralina2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina2.Location = New System.Drawing.Point(10, 44)
        Me.TxCentralina2.Name = "TxCentralina2"
        Me.TxCentralina2.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina2.TabIndex = 266
        Me.TxCentralina2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxRiduttori1
        '
        Me.TxRiduttori1.BackColor = System.Drawing.Color.White
        Me.TxRiduttori1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxRiduttori1.Location = New System.Drawing.Point(302, 21)
        Me.TxRiduttori1.Name = "TxRiduttori1"
        Me.TxRiduttori1.Size = New System.Drawing.Size(130, 20)
        Me.TxRiduttori1.TabIndex = 265
        Me.TxRiduttori1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbriduttori
        '
        Me.lbriduttori.BackColor = System.Drawing.Color.Transparent
        Me.lbriduttori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbriduttori.ForeColor = System.Drawing.Color.Navy
        Me.lbriduttori.Location = New System.Drawing.Point(302, 6)
        Me.lbriduttori.Name = "lbriduttori"
        Me.lbriduttori.Size = New System.Drawing.Size(125, 14)
        Me.lbriduttori.TabIndex = 264
        Me.lbriduttori.Text = "Riduttori"
        '
        'TxInniettori1
        '
        Me.TxInniettori1.BackColor = System.Drawing.Color.White
        Me.TxInniettori1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxInniettori1.Location = New System.Drawing.Point(153, 21)
        Me.TxInniettori1.Name = "TxInniettori1"
        Me.TxInniettori1.Size = New System.Drawing.Size(130, 20)
        Me.TxInniettori1.TabIndex = 263
        Me.TxInniettori1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbinniettori
        '
        Me.lbinniettori.BackColor = System.Drawing.Color.Transparent
        Me.lbinniettori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbinniettori.ForeColor = System.Drawing.Color.Navy
        Me.lbinniettori.Location = New System.Drawing.Point(153, 7)
        Me.lbinniettori.Name = "lbinniettori"
        Me.lbinniettori.Size = New System.Drawing.Size(126, 20)
        Me.lbinniettori.TabIndex = 262
        Me.lbinniettori.Text = "Iniettori"
        '
        'TxCentralina1
        '
        Me.TxCentralina1.BackColor = System.Drawing.Color.White
        Me.TxCentralina1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCentralina1.Location = New System.Drawing.Point(10, 21)
        Me.TxCentralina1.Name = "TxCentralina1"
        Me.TxCentralina1.Size = New System.Drawing.Size(127, 20)
        Me.TxCentralina1.TabIndex = 261
        Me.TxCentralina1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbcentralina
        '
        Me.Lbcentralina.BackColor = System.Drawing.Color.Transparent
        Me.Lbcentralina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbcentralina.ForeColor = System.Drawing.Color.Navy
        Me.Lbcentralina.Location = New System.Drawing.Point(13, 7)
        Me.Lbcentralina.Name = "Lbcentralina"
        Me.Lbcentralina.Size = New System.Drawing.Size(122, 14)
        Me.Lbcentralina.TabIndex = 260
        Me.Lbcentralina.Text = " Centralina"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.TXnota)
        Me.Panel9.Controls.Add(Me.LbNota2)
        Me.Panel9.Controls.Add(Me.TxData2)
        Me.Panel9.Controls.Add(Me.LbData2)
        Me.Panel9.Controls.Add(Me.TxCalibrazione)
        Me.Panel9.Controls.Add(Me.Txdata1)
        Me.Panel9.Controls.Add(Me.LbData1)
        Me.Panel9.Controls.Add(Me.lbcalibrazione)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Location = New System.Drawing.Point(6, 490)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(591, 93)
        Me.Panel9.TabIndex = 284
        '
        'TXnota
        '
        Me.TXnota.BackColor = System.Drawing.Color.White
        Me.TXnota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXnota.Location = New System.Drawing.Point(11, 58)
        Me.TXnota.Name = "TXnota"
        Me.TXnota.Size = New System.Drawing.Size(563, 22)
        Me.TXnota.TabIndex = 301
        Me.TXnota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbNota2
        '
        Me.LbNota2.BackColor = System.Drawing.Color.Transparent
        Me.LbNota2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNota2.ForeColor = System.Drawing.Color.Navy
        Me.LbNota2.Location = New System.Drawing.Point(11, 43)
        Me.LbNota2.Name = "LbNota2"
        Me.LbNota2.Size = New System.Drawing.Size(100, 16)
        Me.LbNota2.TabIndex = 300
        Me.LbNota2.Text = "Nota"
        '
        'TxData2
        '
        Me.TxData2.BackColor = System.Drawing.Color.White
        Me.TxData2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxData2.Location = New System.Drawing.Point(303, 20)
        Me.TxData2.Name = "TxData2"
        Me.TxData2.Size = New System.Drawing.Size(72, 20)
        Me.TxData2.TabIndex = 264
        Me.TxData2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbData2
        '
        Me.LbData2.BackColor = System.Drawing.Color.Transparent
        Me.LbData2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbData2.ForeColor = System.Drawing.Color.Navy
        Me.LbData2.Location = New System.Drawing.Point(303, 7)
        Me.LbData2.Name = "LbData2"
        Me.LbData2.Size = New System.Drawing.Size(77, 20)
        Me.LbData2.TabIndex = 265
        Me.LbData2.Text = "2° Data"
        '
        'TxCalibrazione
        '
        Me.TxCalibrazione.BackColor = System.Drawing.Color.White
        Me.TxCalibrazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxCalibrazione.Location = New System.Drawing.Point(11, 20)
        Me.TxCalibrazione.Name = "TxCalibrazione"
        Me.TxCalibrazione.Size = New System.Drawing.Size(126, 20)
        Me.TxCalibrazione.TabIndex = 261
        Me.TxCalibrazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txdata1
        '
        Me.Txdata1.BackColor = System.Drawing.Color.White
        Me.Txdata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txdata1.Location = New System.Drawing.Point(154, 20)
        Me.Txdata1.Name = "Txdata1"
        Me.Txdata1.Size = New System.Drawing.Size(74, 20)
        Me.Txdata1.TabIndex = 263
        Me.Txdata1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbData1
        '
        Me.LbData1.BackColor = System.Drawing.Color.Transparent
        Me.LbData1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbData1.ForeColor = System.Drawing.Color.Navy
        Me.LbData1.Location = New System.Drawing.Point(151, 7)
        Me.LbData1.Name = "LbData1"
        Me.LbData1.Size = New System.Drawing.Size(77, 20)
        Me.LbData1.TabIndex = 262
        Me.LbData1.Text = "1° Data"
        '
        'lbcalibrazione
        '
        Me.lbcalibrazione.BackColor = System.Drawing.Color.Transparent
        Me.lbcalibrazione.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcalibrazione.ForeColor = System.Drawing.Color.Navy
        Me.lbcalibrazione.Location = New System.Drawing.Point(10, 5)
        Me.lbcalibrazione.Name = "lbcalibrazione"
        Me.lbcalibrazione.Size = New System.Drawing.Size(125, 20)
        Me.lbcalibrazione.TabIndex = 266
        Me.lbcalibrazione.Text = "Calibrazione"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(0, 103)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(670, 1)
        Me.Panel11.TabIndex = 129
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(591, 23)
        Me.Label31.TabIndex = 285
        Me.Label31.Text = "Scheda"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.Location = New System.Drawing.Point(13, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(590, 577)
        Me.Panel1.TabIndex = 286
        '
        'FrmScheda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(607, 592)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScheda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo "
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents TxMarca As System.Windows.Forms.Label
    Friend WithEvents TxTarga As System.Windows.Forms.Label
    Friend WithEvents LbTarga As System.Windows.Forms.Label
    Friend WithEvents TxModello As System.Windows.Forms.Label
    Friend WithEvents des As System.Windows.Forms.Label
    Friend WithEvents LbDes As System.Windows.Forms.Label
    Friend WithEvents LbModello As System.Windows.Forms.Label
    Friend WithEvents LbMarca As System.Windows.Forms.Label
    Friend WithEvents txmail As System.Windows.Forms.Label
    Friend WithEvents lbmail As System.Windows.Forms.Label
    Friend WithEvents txfax As System.Windows.Forms.Label
    Friend WithEvents lbfax As System.Windows.Forms.Label
    Friend WithEvents txcell As System.Windows.Forms.Label
    Friend WithEvents lbcell As System.Windows.Forms.Label
    Friend WithEvents txtel As System.Windows.Forms.Label
    Friend WithEvents lbtel As System.Windows.Forms.Label
    Friend WithEvents txcom As System.Windows.Forms.Label
    Friend WithEvents lbcomune As System.Windows.Forms.Label
    Friend WithEvents txind As System.Windows.Forms.Label
    Friend WithEvents lbind As System.Windows.Forms.Label
    Friend WithEvents TxNome As System.Windows.Forms.Label
    Friend WithEvents lbnome As System.Windows.Forms.Label
    Friend WithEvents cli As System.Windows.Forms.Label
    Friend WithEvents lbcognoome As System.Windows.Forms.Label
    Friend WithEvents TxKw As System.Windows.Forms.Label
    Friend WithEvents LbKw As System.Windows.Forms.Label
    Friend WithEvents TxKm As System.Windows.Forms.Label
    Friend WithEvents Lbkm As System.Windows.Forms.Label
    Friend WithEvents TxUgelli As System.Windows.Forms.Label
    Friend WithEvents LbUggelli As System.Windows.Forms.Label
    Friend WithEvents TxCEE As System.Windows.Forms.Label
    Friend WithEvents Lbcee As System.Windows.Forms.Label
    Friend WithEvents TxCilindri As System.Windows.Forms.Label
    Friend WithEvents LbCilindri As System.Windows.Forms.Label
    Friend WithEvents TxCilindrata As System.Windows.Forms.Label
    Friend WithEvents Lbcilindrata As System.Windows.Forms.Label
    Friend WithEvents TxMotore As System.Windows.Forms.Label
    Friend WithEvents LbMotore As System.Windows.Forms.Label
    Friend WithEvents TxCentralina As System.Windows.Forms.Label
    Friend WithEvents LbNumCentralina As System.Windows.Forms.Label
    Friend WithEvents TxRiduttori4 As System.Windows.Forms.Label
    Friend WithEvents TxInniettori4 As System.Windows.Forms.Label
    Friend WithEvents txCentralina4 As System.Windows.Forms.Label
    Friend WithEvents TxRiduttori3 As System.Windows.Forms.Label
    Friend WithEvents TxInniettori3 As System.Windows.Forms.Label
    Friend WithEvents TxCentralina3 As System.Windows.Forms.Label
    Friend WithEvents TxRiduttori2 As System.Windows.Forms.Label
    Friend WithEvents TxInniettori2 As System.Windows.Forms.Label
    Friend WithEvents TxCentralina2 As System.Windows.Forms.Label
    Friend WithEvents TxRiduttori1 As System.Windows.Forms.Label
    Friend WithEvents lbriduttori As System.Windows.Forms.Label
    Friend WithEvents TxInniettori1 As System.Windows.Forms.Label
    Friend WithEvents lbinniettori As System.Windows.Forms.Label
    Friend WithEvents TxCentralina1 As System.Windows.Forms.Label
    Friend WithEvents Lbcentralina As System.Windows.Forms.Label
    Friend WithEvents TxData2 As System.Windows.Forms.Label
    Friend WithEvents LbData2 As System.Windows.Forms.Label
    Friend WithEvents TxCalibrazione As System.Windows.Forms.Label
    Friend WithEvents Txdata1 As System.Windows.Forms.Label
    Friend WithEvents LbData1 As System.Windows.Forms.Label
    Friend WithEvents lbcalibrazione As System.Windows.Forms.Label
    Friend WithEvents txnumcivico As System.Windows.Forms.Label
    Friend WithEvents TXnota As System.Windows.Forms.Label
    Friend WithEvents LbNota2 As System.Windows.Forms.Label
    Friend WithEvents txnotacliente As System.Windows.Forms.Label
    Friend WithEvents LbNota1 As System.Windows.Forms.Label
    Friend WithEvents txpr As System.Windows.Forms.Label
    Friend WithEvents lbnumcivico As System.Windows.Forms.Label
    Friend WithEvents lbprov As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
