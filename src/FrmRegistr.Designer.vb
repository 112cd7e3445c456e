<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistr
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegistr))
        Me.btstart = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LbTitle = New System.Windows.Forms.Label
        Me.TxtUtente = New System.Windows.Forms.TextBox
        Me.LbUtente = New System.Windows.Forms.Label
        Me.LbNazione = New System.Windows.Forms.Label
        Me.LbProvincia = New System.Windows.Forms.Label
        Me.LbComune = New System.Windows.Forms.Label
        Me.TxtCap = New System.Windows.Forms.TextBox
        Me.LbCap = New System.Windows.Forms.Label
        Me.TxtIndirizzo = New System.Windows.Forms.TextBox
        Me.LbIndirizzo = New System.Windows.Forms.Label
        Me.TxtTelefono = New System.Windows.Forms.TextBox
        Me.LbTelefono = New System.Windows.Forms.Label
        Me.TxtEMail = New System.Windows.Forms.TextBox
        Me.LbEmail = New System.Windows.Forms.Label
        Me.LbDistributore = New System.Windows.Forms.Label
        Me.LblCdKey = New System.Windows.Forms.Label
        Me.TxtCd1 = New System.Windows.Forms.TextBox
        Me.TxtCd2 = New System.Windows.Forms.TextBox
        Me.TxtCd3 = New System.Windows.Forms.TextBox
        Me.TxtCd4 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkAutorizzo = New System.Windows.Forms.CheckBox
        Me.LbAutorizzazione = New System.Windows.Forms.Label
        Me.wb1 = New System.Windows.Forms.WebBrowser
        Me.TxtDistributore = New System.Windows.Forms.TextBox
        Me.btexit = New System.Windows.Forms.PictureBox
        Me.TxtNazione = New System.Windows.Forms.TextBox
        Me.TxtComune = New System.Windows.Forms.TextBox
        Me.TxtProvincia = New System.Windows.Forms.TextBox
        Me.CmbLanguage = New System.Windows.Forms.ComboBox
        CType(Me.btstart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btexit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btstart
        '
        Me.btstart.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btstart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btstart.Image = CType(resources.GetObject("btstart.Image"), System.Drawing.Image)
        Me.btstart.InitialImage = CType(resources.GetObject("btstart.InitialImage"), System.Drawing.Image)
        Me.btstart.Location = New System.Drawing.Point(406, 431)
        Me.btstart.Name = "btstart"
        Me.btstart.Size = New System.Drawing.Size(90, 25)
        Me.btstart.TabIndex = 163
        Me.btstart.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(-6, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(651, 1)
        Me.Panel3.TabIndex = 166
        '
        'LbTitle
        '
        Me.LbTitle.BackColor = System.Drawing.Color.White
        Me.LbTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbTitle.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.Navy
        Me.LbTitle.Location = New System.Drawing.Point(11, 6)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(625, 29)
        Me.LbTitle.TabIndex = 165
        Me.LbTitle.Text = "Salva Mappa"
        Me.LbTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtUtente
        '
        Me.TxtUtente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUtente.Location = New System.Drawing.Point(12, 79)
        Me.TxtUtente.MaxLength = 50
        Me.TxtUtente.Name = "TxtUtente"
        Me.TxtUtente.Size = New System.Drawing.Size(218, 22)
        Me.TxtUtente.TabIndex = 0
        '
        'LbUtente
        '
        Me.LbUtente.BackColor = System.Drawing.Color.Transparent
        Me.LbUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUtente.ForeColor = System.Drawing.Color.Navy
        Me.LbUtente.Location = New System.Drawing.Point(12, 56)
        Me.LbUtente.Name = "LbUtente"
        Me.LbUtente.Size = New System.Drawing.Size(127, 20)
        Me.LbUtente.TabIndex = 168
        Me.LbUtente.Text = "Utente"
        Me.LbUtente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbNazione
        '
        Me.LbNazione.BackColor = System.Drawing.Color.Transparent
        Me.LbNazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNazione.ForeColor = System.Drawing.Color.Navy
        Me.LbNazione.Location = New System.Drawing.Point(256, 56)
        Me.LbNazione.Name = "LbNazione"
        Me.LbNazione.Size = New System.Drawing.Size(128, 20)
        Me.LbNazione.TabIndex = 170
        Me.LbNazione.Text = "Nazione"
        Me.LbNazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbProvincia
        '
        Me.LbProvincia.BackColor = System.Drawing.Color.Transparent
        Me.LbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProvincia.ForeColor = System.Drawing.Color.Navy
        Me.LbProvincia.Location = New System.Drawing.Point(12, 118)
        Me.LbProvincia.Name = "LbProvincia"
        Me.LbProvincia.Size = New System.Drawing.Size(128, 20)
        Me.LbProvincia.TabIndex = 172
        Me.LbProvincia.Text = "Provincia"
        '
        'LbComune
        '
        Me.LbComune.BackColor = System.Drawing.Color.Transparent
        Me.LbComune.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbComune.ForeColor = System.Drawing.Color.Navy
        Me.LbComune.Location = New System.Drawing.Point(256, 120)
        Me.LbComune.Name = "LbComune"
        Me.LbComune.Size = New System.Drawing.Size(128, 20)
        Me.LbComune.TabIndex = 174
        Me.LbComune.Text = "Comune"
        Me.LbComune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCap
        '
        Me.TxtCap.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCap.Location = New System.Drawing.Point(16, 205)
        Me.TxtCap.MaxLength = 5
        Me.TxtCap.Name = "TxtCap"
        Me.TxtCap.Size = New System.Drawing.Size(95, 22)
        Me.TxtCap.TabIndex = 4
        '
        'LbCap
        '
        Me.LbCap.BackColor = System.Drawing.Color.Transparent
        Me.LbCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCap.ForeColor = System.Drawing.Color.Navy
        Me.LbCap.Location = New System.Drawing.Point(16, 182)
        Me.LbCap.Name = "LbCap"
        Me.LbCap.Size = New System.Drawing.Size(127, 20)
        Me.LbCap.TabIndex = 176
        Me.LbCap.Text = "CAP"
        Me.LbCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIndirizzo
        '
        Me.TxtIndirizzo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIndirizzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIndirizzo.Location = New System.Drawing.Point(260, 207)
        Me.TxtIndirizzo.MaxLength = 50
        Me.TxtIndirizzo.Name = "TxtIndirizzo"
        Me.TxtIndirizzo.Size = New System.Drawing.Size(342, 22)
        Me.TxtIndirizzo.TabIndex = 5
        '
        'LbIndirizzo
        '
        Me.LbIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.LbIndirizzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIndirizzo.ForeColor = System.Drawing.Color.Navy
        Me.LbIndirizzo.Location = New System.Drawing.Point(260, 184)
        Me.LbIndirizzo.Name = "LbIndirizzo"
        Me.LbIndirizzo.Size = New System.Drawing.Size(127, 20)
        Me.LbIndirizzo.TabIndex = 178
        Me.LbIndirizzo.Text = "Indirizzo"
        Me.LbIndirizzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelefono
        '
        Me.TxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.Location = New System.Drawing.Point(16, 267)
        Me.TxtTelefono.MaxLength = 50
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.Size = New System.Drawing.Size(218, 22)
        Me.TxtTelefono.TabIndex = 6
        '
        'LbTelefono
        '
        Me.LbTelefono.BackColor = System.Drawing.Color.Transparent
        Me.LbTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTelefono.ForeColor = System.Drawing.Color.Navy
        Me.LbTelefono.Location = New System.Drawing.Point(16, 244)
        Me.LbTelefono.Name = "LbTelefono"
        Me.LbTelefono.Size = New System.Drawing.Size(127, 20)
        Me.LbTelefono.TabIndex = 180
        Me.LbTelefono.Text = "Telefono"
        Me.LbTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEMail
        '
        Me.TxtEMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEMail.Location = New System.Drawing.Point(260, 269)
        Me.TxtEMail.MaxLength = 50
        Me.TxtEMail.Name = "TxtEMail"
        Me.TxtEMail.Size = New System.Drawing.Size(342, 22)
        Me.TxtEMail.TabIndex = 7
        '
        'LbEmail
        '
        Me.LbEmail.BackColor = System.Drawing.Color.Transparent
        Me.LbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEmail.ForeColor = System.Drawing.Color.Navy
        Me.LbEmail.Location = New System.Drawing.Point(260, 246)
        Me.LbEmail.Name = "LbEmail"
        Me.LbEmail.Size = New System.Drawing.Size(127, 20)
        Me.LbEmail.TabIndex = 182
        Me.LbEmail.Text = "E-Mail"
        Me.LbEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbDistributore
        '
        Me.LbDistributore.BackColor = System.Drawing.Color.Transparent
        Me.LbDistributore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDistributore.ForeColor = System.Drawing.Color.Navy
        Me.LbDistributore.Location = New System.Drawing.Point(16, 310)
        Me.LbDistributore.Name = "LbDistributore"
        Me.LbDistributore.Size = New System.Drawing.Size(128, 20)
        Me.LbDistributore.TabIndex = 184
        Me.LbDistributore.Text = "Distributore"
        '
        'LblCdKey
        '
        Me.LblCdKey.BackColor = System.Drawing.Color.Transparent
        Me.LblCdKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCdKey.ForeColor = System.Drawing.Color.Navy
        Me.LblCdKey.Location = New System.Drawing.Point(260, 310)
        Me.LblCdKey.Name = "LblCdKey"
        Me.LblCdKey.Size = New System.Drawing.Size(128, 20)
        Me.LblCdKey.TabIndex = 185
        Me.LblCdKey.Text = "CD-Key"
        '
        'TxtCd1
        '
        Me.TxtCd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCd1.Location = New System.Drawing.Point(260, 333)
        Me.TxtCd1.MaxLength = 5
        Me.TxtCd1.Name = "TxtCd1"
        Me.TxtCd1.Size = New System.Drawing.Size(83, 22)
        Me.TxtCd1.TabIndex = 9
        '
        'TxtCd2
        '
        Me.TxtCd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCd2.Location = New System.Drawing.Point(346, 333)
        Me.TxtCd2.MaxLength = 5
        Me.TxtCd2.Name = "TxtCd2"
        Me.TxtCd2.Size = New System.Drawing.Size(83, 22)
        Me.TxtCd2.TabIndex = 10
        '
        'TxtCd3
        '
        Me.TxtCd3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCd3.Location = New System.Drawing.Point(433, 333)
        Me.TxtCd3.MaxLength = 5
        Me.TxtCd3.Name = "TxtCd3"
        Me.TxtCd3.Size = New System.Drawing.Size(83, 22)
        Me.TxtCd3.TabIndex = 11
        '
        'TxtCd4
        '
        Me.TxtCd4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCd4.Location = New System.Drawing.Point(520, 333)
        Me.TxtCd4.MaxLength = 5
        Me.TxtCd4.Name = "TxtCd4"
        Me.TxtCd4.Size = New System.Drawing.Size(83, 22)
        Me.TxtCd4.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ChkAutorizzo)
        Me.GroupBox1.Controls.Add(Me.LbAutorizzazione)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 361)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 95)
        Me.GroupBox1.TabIndex = 190
        Me.GroupBox1.TabStop = False
        '
        'ChkAutorizzo
        '
        Me.ChkAutorizzo.AutoSize = True
        Me.ChkAutorizzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutorizzo.Location = New System.Drawing.Point(9, 70)
        Me.ChkAutorizzo.Name = "ChkAutorizzo"
        Me.ChkAutorizzo.Size = New System.Drawing.Size(78, 17)
        Me.ChkAutorizzo.TabIndex = 13
        Me.ChkAutorizzo.Text = "Autorizzo"
        Me.ChkAutorizzo.UseVisualStyleBackColor = True
        '
        'LbAutorizzazione
        '
        Me.LbAutorizzazione.Location = New System.Drawing.Point(6, 16)
        Me.LbAutorizzazione.Name = "LbAutorizzazione"
        Me.LbAutorizzazione.Size = New System.Drawing.Size(189, 51)
        Me.LbAutorizzazione.TabIndex = 0
        Me.LbAutorizzazione.Text = "Ai sensi della legge 675/96 sulla tutela delle persone autorizzo al trattamento d" & _
            "ei miei dati per fini di archiviazione dati"
        '
        'wb1
        '
        Me.wb1.Location = New System.Drawing.Point(446, 431)
        Me.wb1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb1.Name = "wb1"
        Me.wb1.Size = New System.Drawing.Size(50, 20)
        Me.wb1.TabIndex = 191
        '
        'TxtDistributore
        '
        Me.TxtDistributore.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDistributore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDistributore.Location = New System.Drawing.Point(19, 333)
        Me.TxtDistributore.MaxLength = 50
        Me.TxtDistributore.Name = "TxtDistributore"
        Me.TxtDistributore.Size = New System.Drawing.Size(218, 22)
        Me.TxtDistributore.TabIndex = 8
        '
        'btexit
        '
        Me.btexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btexit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btexit.Image = CType(resources.GetObject("btexit.Image"), System.Drawing.Image)
        Me.btexit.InitialImage = CType(resources.GetObject("btexit.InitialImage"), System.Drawing.Image)
        Me.btexit.Location = New System.Drawing.Point(513, 431)
        Me.btexit.Name = "btexit"
        Me.btexit.Size = New System.Drawing.Size(90, 25)
        Me.btexit.TabIndex = 164
        Me.btexit.TabStop = False
        '
        'TxtNazione
        '
        Me.TxtNazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNazione.Location = New System.Drawing.Point(259, 79)
        Me.TxtNazione.MaxLength = 50
        Me.TxtNazione.Name = "TxtNazione"
        Me.TxtNazione.Size = New System.Drawing.Size(342, 22)
        Me.TxtNazione.TabIndex = 1
        '
        'TxtComune
        '
        Me.TxtComune.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtComune.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComune.Location = New System.Drawing.Point(259, 141)
        Me.TxtComune.MaxLength = 50
        Me.TxtComune.Name = "TxtComune"
        Me.TxtComune.Size = New System.Drawing.Size(342, 22)
        Me.TxtComune.TabIndex = 3
        '
        'TxtProvincia
        '
        Me.TxtProvincia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvincia.Location = New System.Drawing.Point(15, 141)
        Me.TxtProvincia.MaxLength = 50
        Me.TxtProvincia.Name = "TxtProvincia"
        Me.TxtProvincia.Size = New System.Drawing.Size(215, 22)
        Me.TxtProvincia.TabIndex = 2
        '
        'CmbLanguage
        '
        Me.CmbLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Location = New System.Drawing.Point(454, 8)
        Me.CmbLanguage.Name = "CmbLanguage"
        Me.CmbLanguage.Size = New System.Drawing.Size(147, 23)
        Me.CmbLanguage.TabIndex = 192
        '
        'FrmRegistr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(614, 468)
        Me.Controls.Add(Me.CmbLanguage)
        Me.Controls.Add(Me.TxtProvincia)
        Me.Controls.Add(Me.TxtComune)
        Me.Controls.Add(Me.TxtNazione)
        Me.Controls.Add(Me.TxtDistributore)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxtCd4)
        Me.Controls.Add(Me.TxtCd3)
        Me.Controls.Add(Me.TxtCd2)
        Me.Controls.Add(Me.TxtCd1)
        Me.Controls.Add(Me.LblCdKey)
        Me.Controls.Add(Me.LbDistributore)
        Me.Controls.Add(Me.TxtEMail)
        Me.Controls.Add(Me.LbEmail)
        Me.Controls.Add(Me.TxtTelefono)
        Me.Controls.Add(Me.LbTelefono)
        Me.Controls.Add(Me.TxtIndirizzo)
        Me.Controls.Add(Me.LbIndirizzo)
        Me.Controls.Add(Me.TxtCap)
        Me.Controls.Add(Me.LbCap)
        Me.Controls.Add(Me.LbComune)
        Me.Controls.Add(Me.LbProvincia)
        Me.Controls.Add(Me.LbNazione)
        Me.Controls.Add(Me.TxtUtente)
        Me.Controls.Add(Me.LbUtente)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LbTitle)
        Me.Controls.Add(Me.btexit)
        Me.Controls.Add(Me.btstart)
        Me.Controls.Add(Me.wb1)
        Me.Name = "FrmRegistr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmRegistr"
        CType(Me.btstart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btexit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btstart As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents TxtUtente As System.Windows.Forms.TextBox
    Friend WithEvents LbUtente As System.Windows.Forms.Label
    Friend WithEvents LbNazione As System.Windows.Forms.Label
    Friend WithEvents LbProvincia As System.Windows.Forms.Label
    Friend WithEvents LbComune As System.Windows.Forms.Label
    Friend WithEvents TxtCap As System.Windows.Forms.TextBox
    Friend WithEvents LbCap As System.Windows.Forms.Label
    Friend WithEvents TxtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents LbIndirizzo As System.Windows.Forms.Label
    Friend WithEvents TxtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents LbTelefono As System.Windows.Forms.Label
    Friend WithEvents TxtEMail As System.Windows.Forms.TextBox
    Friend WithEvents LbEmail As System.Windows.Forms.Label
    Friend WithEvents LbDistributore As System.Windows.Forms.Label
    Friend WithEvents LblCdKey As System.Windows.Forms.Label
    Friend WithEvents TxtCd1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCd2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCd3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCd4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LbAutorizzazione As System.Windows.Forms.Label
    Friend WithEvents ChkAutorizzo As System.Windows.Forms.CheckBox
    Friend WithEvents wb1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TxtDistributore As System.Windows.Forms.TextBox
    Friend WithEvents btexit As System.Windows.Forms.PictureBox
    Friend WithEvents TxtNazione As System.Windows.Forms.TextBox
    Friend WithEvents TxtComune As System.Windows.Forms.TextBox
    Friend WithEvents TxtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents CmbLanguage As System.Windows.Forms.ComboBox
End Class
