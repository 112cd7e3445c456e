<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmemail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmemail))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.imgConferma = New System.Windows.Forms.PictureBox
        Me.ImgChiudi = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Lb1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxFile = New System.Windows.Forms.TextBox
        Me.LbFile = New System.Windows.Forms.Label
        Me.txA = New System.Windows.Forms.TextBox
        Me.i12 = New System.Windows.Forms.PictureBox
        Me.p12 = New System.Windows.Forms.Panel
        Me.txMessaggio = New System.Windows.Forms.TextBox
        Me.LbMessaggio = New System.Windows.Forms.Label
        Me.TxOggetto = New System.Windows.Forms.TextBox
        Me.LbOggetto = New System.Windows.Forms.Label
        Me.LbDest = New System.Windows.Forms.Label
        CType(Me.imgConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgChiudi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.i12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.*"
        '
        'imgConferma
        '
        Me.imgConferma.BackColor = System.Drawing.Color.SeaShell
        Me.imgConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgConferma.ErrorImage = CType(resources.GetObject("imgConferma.ErrorImage"), System.Drawing.Image)
        Me.imgConferma.Image = CType(resources.GetObject("imgConferma.Image"), System.Drawing.Image)
        Me.imgConferma.Location = New System.Drawing.Point(373, 272)
        Me.imgConferma.Name = "imgConferma"
        Me.imgConferma.Size = New System.Drawing.Size(90, 25)
        Me.imgConferma.TabIndex = 121
        Me.imgConferma.TabStop = False
        '
        'ImgChiudi
        '
        Me.ImgChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImgChiudi.ErrorImage = CType(resources.GetObject("ImgChiudi.ErrorImage"), System.Drawing.Image)
        Me.ImgChiudi.Image = CType(resources.GetObject("ImgChiudi.Image"), System.Drawing.Image)
        Me.ImgChiudi.Location = New System.Drawing.Point(482, 272)
        Me.ImgChiudi.Name = "ImgChiudi"
        Me.ImgChiudi.Size = New System.Drawing.Size(90, 25)
        Me.ImgChiudi.TabIndex = 120
        Me.ImgChiudi.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.Lb1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.imgConferma)
        Me.Panel2.Controls.Add(Me.ImgChiudi)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.TxFile)
        Me.Panel2.Controls.Add(Me.LbFile)
        Me.Panel2.Controls.Add(Me.txA)
        Me.Panel2.Controls.Add(Me.i12)
        Me.Panel2.Controls.Add(Me.p12)
        Me.Panel2.Controls.Add(Me.txMessaggio)
        Me.Panel2.Controls.Add(Me.LbMessaggio)
        Me.Panel2.Controls.Add(Me.TxOggetto)
        Me.Panel2.Controls.Add(Me.LbOggetto)
        Me.Panel2.Controls.Add(Me.LbDest)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(588, 319)
        Me.Panel2.TabIndex = 74
        '
        'Lb1
        '
        Me.Lb1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb1.BackColor = System.Drawing.Color.White
        Me.Lb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lb1.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Navy
        Me.Lb1.Location = New System.Drawing.Point(6, 8)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(564, 29)
        Me.Lb1.TabIndex = 130
        Me.Lb1.Text = "Invia e-mail"
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(8, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(562, 1)
        Me.Panel1.TabIndex = 129
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(10, 265)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(560, 1)
        Me.Panel3.TabIndex = 128
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(522, 70)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 22)
        Me.Button2.TabIndex = 127
        Me.Button2.Text = "-"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(547, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 22)
        Me.Button1.TabIndex = 122
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxFile
        '
        Me.TxFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxFile.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxFile.Location = New System.Drawing.Point(334, 71)
        Me.TxFile.Name = "TxFile"
        Me.TxFile.ReadOnly = True
        Me.TxFile.Size = New System.Drawing.Size(187, 20)
        Me.TxFile.TabIndex = 126
        '
        'LbFile
        '
        Me.LbFile.BackColor = System.Drawing.Color.Transparent
        Me.LbFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFile.ForeColor = System.Drawing.Color.Navy
        Me.LbFile.Location = New System.Drawing.Point(333, 58)
        Me.LbFile.Name = "LbFile"
        Me.LbFile.Size = New System.Drawing.Size(201, 14)
        Me.LbFile.TabIndex = 125
        Me.LbFile.Text = "File"
        '
        'txA
        '
        Me.txA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txA.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txA.Location = New System.Drawing.Point(125, 71)
        Me.txA.Name = "txA"
        Me.txA.Size = New System.Drawing.Size(200, 20)
        Me.txA.TabIndex = 124
        '
        'i12
        '
        Me.i12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.i12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.i12.Image = CType(resources.GetObject("i12.Image"), System.Drawing.Image)
        Me.i12.Location = New System.Drawing.Point(6, 70)
        Me.i12.Name = "i12"
        Me.i12.Size = New System.Drawing.Size(104, 80)
        Me.i12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.i12.TabIndex = 122
        Me.i12.TabStop = False
        Me.i12.Tag = "MV AUGUSTA"
        '
        'p12
        '
        Me.p12.BackColor = System.Drawing.Color.Silver
        Me.p12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p12.Location = New System.Drawing.Point(10, 74)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(104, 80)
        Me.p12.TabIndex = 123
        '
        'txMessaggio
        '
        Me.txMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txMessaggio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txMessaggio.Location = New System.Drawing.Point(125, 157)
        Me.txMessaggio.Multiline = True
        Me.txMessaggio.Name = "txMessaggio"
        Me.txMessaggio.Size = New System.Drawing.Size(447, 97)
        Me.txMessaggio.TabIndex = 121
        '
        'LbMessaggio
        '
        Me.LbMessaggio.BackColor = System.Drawing.Color.Transparent
        Me.LbMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMessaggio.ForeColor = System.Drawing.Color.Navy
        Me.LbMessaggio.Location = New System.Drawing.Point(125, 143)
        Me.LbMessaggio.Name = "LbMessaggio"
        Me.LbMessaggio.Size = New System.Drawing.Size(100, 16)
        Me.LbMessaggio.TabIndex = 120
        Me.LbMessaggio.Text = "Messaggio"
        '
        'TxOggetto
        '
        Me.TxOggetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxOggetto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxOggetto.Location = New System.Drawing.Point(124, 114)
        Me.TxOggetto.Name = "TxOggetto"
        Me.TxOggetto.Size = New System.Drawing.Size(448, 20)
        Me.TxOggetto.TabIndex = 119
        '
        'LbOggetto
        '
        Me.LbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.LbOggetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOggetto.ForeColor = System.Drawing.Color.Navy
        Me.LbOggetto.Location = New System.Drawing.Point(124, 99)
        Me.LbOggetto.Name = "LbOggetto"
        Me.LbOggetto.Size = New System.Drawing.Size(100, 16)
        Me.LbOggetto.TabIndex = 116
        Me.LbOggetto.Text = "Oggetto"
        '
        'LbDest
        '
        Me.LbDest.BackColor = System.Drawing.Color.Transparent
        Me.LbDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDest.ForeColor = System.Drawing.Color.Navy
        Me.LbDest.Location = New System.Drawing.Point(124, 58)
        Me.LbDest.Name = "LbDest"
        Me.LbDest.Size = New System.Drawing.Size(201, 14)
        Me.LbDest.TabIndex = 114
        Me.LbDest.Text = "E-mail Destinatario"
        '
        'Frmemail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 320)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frmemail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frmemail"
        CType(Me.imgConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgChiudi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.i12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents i12 As System.Windows.Forms.PictureBox
    Friend WithEvents txMessaggio As System.Windows.Forms.TextBox
    Friend WithEvents LbMessaggio As System.Windows.Forms.Label
    Friend WithEvents TxOggetto As System.Windows.Forms.TextBox
    Friend WithEvents imgConferma As System.Windows.Forms.PictureBox
    Friend WithEvents ImgChiudi As System.Windows.Forms.PictureBox
    Friend WithEvents LbOggetto As System.Windows.Forms.Label
    Friend WithEvents LbDest As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txA As System.Windows.Forms.TextBox
    Friend WithEvents TxFile As System.Windows.Forms.TextBox
    Friend WithEvents LbFile As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents p12 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lb1 As System.Windows.Forms.Label
End Class
