<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalibr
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalibr))
        Me.TimerEventi = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btexit = New System.Windows.Forms.PictureBox
        Me.btstop = New System.Windows.Forms.PictureBox
        Me.btstart = New System.Windows.Forms.PictureBox
        Me.LblTimeCycle = New System.Windows.Forms.Label
        Me.TimeCycle = New System.Windows.Forms.NumericUpDown
        Me.FrmCorr = New System.Windows.Forms.GroupBox
        Me.TxtStart = New System.Windows.Forms.TextBox
        Me.RadValue = New System.Windows.Forms.RadioButton
        Me.RadAttuale = New System.Windows.Forms.RadioButton
        Me.RadMappa = New System.Windows.Forms.RadioButton
        Me.LblMesg = New System.Windows.Forms.Label
        Me.LblTG = New System.Windows.Forms.Label
        Me.LblTB = New System.Windows.Forms.Label
        Me.LblP = New System.Windows.Forms.Label
        Me.LblT = New System.Windows.Forms.Label
        Me.LblL2 = New System.Windows.Forms.Label
        Me.LblL1 = New System.Windows.Forms.Label
        Me.FrmTipo = New System.Windows.Forms.GroupBox
        Me.RadAll = New System.Windows.Forms.RadioButton
        Me.RadGiri = New System.Windows.Forms.RadioButton
        Me.RadMin = New System.Windows.Forms.RadioButton
        Me.LblLambda2 = New System.Windows.Forms.Label
        Me.LblLambda1 = New System.Windows.Forms.Label
        Me.LblPress = New System.Windows.Forms.Label
        Me.LblTemp = New System.Windows.Forms.Label
        Me.PicBarInjG = New System.Windows.Forms.PictureBox
        Me.TjGpl = New System.Windows.Forms.Label
        Me.PicBarInjB = New System.Windows.Forms.PictureBox
        Me.TjBenz = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Lb1 = New System.Windows.Forms.Label
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.Panel2.SuspendLayout()
        CType(Me.btexit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btstop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCorr.SuspendLayout()
        Me.FrmTipo.SuspendLayout()
        CType(Me.PicBarInjG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerEventi
        '
        Me.TimerEventi.Interval = 1000
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btexit)
        Me.Panel2.Controls.Add(Me.btstop)
        Me.Panel2.Controls.Add(Me.btstart)
        Me.Panel2.Controls.Add(Me.LblTimeCycle)
        Me.Panel2.Controls.Add(Me.TimeCycle)
        Me.Panel2.Controls.Add(Me.FrmCorr)
        Me.Panel2.Controls.Add(Me.LblMesg)
        Me.Panel2.Controls.Add(Me.LblTG)
        Me.Panel2.Controls.Add(Me.LblTB)
        Me.Panel2.Controls.Add(Me.LblP)
        Me.Panel2.Controls.Add(Me.LblT)
        Me.Panel2.Controls.Add(Me.LblL2)
        Me.Panel2.Controls.Add(Me.LblL1)
        Me.Panel2.Controls.Add(Me.FrmTipo)
        Me.Panel2.Controls.Add(Me.LblLambda2)
        Me.Panel2.Controls.Add(Me.LblLambda1)
        Me.Panel2.Controls.Add(Me.LblPress)
        Me.Panel2.Controls.Add(Me.LblTemp)
        Me.Panel2.Controls.Add(Me.PicBarInjG)
        Me.Panel2.Controls.Add(Me.TjGpl)
        Me.Panel2.Controls.Add(Me.PicBarInjB)
        Me.Panel2.Controls.Add(Me.TjBenz)
        Me.Panel2.Controls.Add(Me.Barra)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Lb1)
        Me.Panel2.Location = New System.Drawing.Point(-35, -53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(673, 461)
        Me.Panel2.TabIndex = 139
        '
        'btexit
        '
        Me.btexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btexit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btexit.Image = CType(resources.GetObject("btexit.Image"), System.Drawing.Image)
        Me.btexit.InitialImage = CType(resources.GetObject("btexit.InitialImage"), System.Drawing.Image)
        Me.btexit.Location = New System.Drawing.Point(560, 418)
        Me.btexit.Name = "btexit"
        Me.btexit.Size = New System.Drawing.Size(90, 25)
        Me.btexit.TabIndex = 161
        Me.btexit.TabStop = False
        '
        'btstop
        '
        Me.btstop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btstop.Enabled = False
        Me.btstop.Image = CType(resources.GetObject("btstop.Image"), System.Drawing.Image)
        Me.btstop.InitialImage = CType(resources.GetObject("btstop.InitialImage"), System.Drawing.Image)
        Me.btstop.Location = New System.Drawing.Point(463, 418)
        Me.btstop.Name = "btstop"
        Me.btstop.Size = New System.Drawing.Size(91, 25)
        Me.btstop.TabIndex = 159
        Me.btstop.TabStop = False
        '
        'btstart
        '
        Me.btstart.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btstart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btstart.Image = CType(resources.GetObject("btstart.Image"), System.Drawing.Image)
        Me.btstart.InitialImage = CType(resources.GetObject("btstart.InitialImage"), System.Drawing.Image)
        Me.btstart.Location = New System.Drawing.Point(367, 418)
        Me.btstart.Name = "btstart"
        Me.btstart.Size = New System.Drawing.Size(90, 25)
        Me.btstart.TabIndex = 160
        Me.btstart.TabStop = False
        '
        'LblTimeCycle
        '
        Me.LblTimeCycle.AutoSize = True
        Me.LblTimeCycle.BackColor = System.Drawing.Color.Transparent
        Me.LblTimeCycle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTimeCycle.Location = New System.Drawing.Point(109, 301)
        Me.LblTimeCycle.Name = "LblTimeCycle"
        Me.LblTimeCycle.Size = New System.Drawing.Size(165, 13)
        Me.LblTimeCycle.TabIndex = 158
        Me.LblTimeCycle.Text = "Tempo singola misura (sec.)"
        Me.LblTimeCycle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TimeCycle
        '
        Me.TimeCycle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeCycle.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TimeCycle.Location = New System.Drawing.Point(52, 297)
        Me.TimeCycle.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.TimeCycle.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TimeCycle.Name = "TimeCycle"
        Me.TimeCycle.Size = New System.Drawing.Size(51, 21)
        Me.TimeCycle.TabIndex = 157
        Me.TimeCycle.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'FrmCorr
        '
        Me.FrmCorr.BackColor = System.Drawing.Color.Transparent
        Me.FrmCorr.Controls.Add(Me.TxtStart)
        Me.FrmCorr.Controls.Add(Me.RadValue)
        Me.FrmCorr.Controls.Add(Me.RadAttuale)
        Me.FrmCorr.Controls.Add(Me.RadMappa)
        Me.FrmCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmCorr.ForeColor = System.Drawing.Color.Black
        Me.FrmCorr.Location = New System.Drawing.Point(52, 223)
        Me.FrmCorr.Name = "FrmCorr"
        Me.FrmCorr.Size = New System.Drawing.Size(598, 56)
        Me.FrmCorr.TabIndex = 156
        Me.FrmCorr.TabStop = False
        Me.FrmCorr.Text = " Tipo Correzione "
        '
        'TxtStart
        '
        Me.TxtStart.Location = New System.Drawing.Point(549, 27)
        Me.TxtStart.Name = "TxtStart"
        Me.TxtStart.Size = New System.Drawing.Size(39, 21)
        Me.TxtStart.TabIndex = 3
        '
        'RadValue
        '
        Me.RadValue.AutoSize = True
        Me.RadValue.Location = New System.Drawing.Point(392, 27)
        Me.RadValue.Name = "RadValue"
        Me.RadValue.Size = New System.Drawing.Size(146, 19)
        Me.RadValue.TabIndex = 2
        Me.RadValue.Text = "Correzione Iniziale"
        Me.RadValue.UseVisualStyleBackColor = True
        '
        'RadAttuale
        '
        Me.RadAttuale.AutoSize = True
        Me.RadAttuale.Location = New System.Drawing.Point(209, 27)
        Me.RadAttuale.Name = "RadAttuale"
        Me.RadAttuale.Size = New System.Drawing.Size(176, 19)
        Me.RadAttuale.TabIndex = 1
        Me.RadAttuale.Text = "Correggi mappa attuale"
        Me.RadAttuale.UseVisualStyleBackColor = True
        '
        'RadMappa
        '
        Me.RadMappa.AutoSize = True
        Me.RadMappa.Checked = True
        Me.RadMappa.Location = New System.Drawing.Point(21, 27)
        Me.RadMappa.Name = "RadMappa"
        Me.RadMappa.Size = New System.Drawing.Size(162, 19)
        Me.RadMappa.TabIndex = 0
        Me.RadMappa.TabStop = True
        Me.RadMappa.Text = "Ignora mappa attuale"
        Me.RadMappa.UseVisualStyleBackColor = True
        '
        'LblMesg
        '
        Me.LblMesg.BackColor = System.Drawing.Color.Yellow
        Me.LblMesg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMesg.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMesg.ForeColor = System.Drawing.Color.Blue
        Me.LblMesg.Location = New System.Drawing.Point(50, 351)
        Me.LblMesg.Name = "LblMesg"
        Me.LblMesg.Size = New System.Drawing.Size(601, 49)
        Me.LblMesg.TabIndex = 155
        Me.LblMesg.Text = "Regolare motore a 3000 giri"
        Me.LblMesg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblMesg.Visible = False
        '
        'LblTG
        '
        Me.LblTG.AutoSize = True
        Me.LblTG.BackColor = System.Drawing.Color.Transparent
        Me.LblTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTG.Location = New System.Drawing.Point(46, 103)
        Me.LblTG.Name = "LblTG"
        Me.LblTG.Size = New System.Drawing.Size(57, 20)
        Me.LblTG.TabIndex = 154
        Me.LblTG.Text = "T. Gpl"
        '
        'LblTB
        '
        Me.LblTB.AutoSize = True
        Me.LblTB.BackColor = System.Drawing.Color.Transparent
        Me.LblTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTB.Location = New System.Drawing.Point(46, 67)
        Me.LblTB.Name = "LblTB"
        Me.LblTB.Size = New System.Drawing.Size(70, 20)
        Me.LblTB.TabIndex = 153
        Me.LblTB.Text = "T. Benz"
        '
        'LblP
        '
        Me.LblP.AutoSize = True
        Me.LblP.BackColor = System.Drawing.Color.Transparent
        Me.LblP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblP.Location = New System.Drawing.Point(378, 103)
        Me.LblP.Name = "LblP"
        Me.LblP.Size = New System.Drawing.Size(59, 20)
        Me.LblP.TabIndex = 152
        Me.LblP.Text = "Press."
        '
        'LblT
        '
        Me.LblT.AutoSize = True
        Me.LblT.BackColor = System.Drawing.Color.Transparent
        Me.LblT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblT.Location = New System.Drawing.Point(378, 65)
        Me.LblT.Name = "LblT"
        Me.LblT.Size = New System.Drawing.Size(53, 20)
        Me.LblT.TabIndex = 151
        Me.LblT.Text = "Temp"
        '
        'LblL2
        '
        Me.LblL2.AutoSize = True
        Me.LblL2.BackColor = System.Drawing.Color.Transparent
        Me.LblL2.Font = New System.Drawing.Font("Symbol", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.LblL2.Location = New System.Drawing.Point(531, 98)
        Me.LblL2.Name = "LblL2"
        Me.LblL2.Size = New System.Drawing.Size(41, 30)
        Me.LblL2.TabIndex = 150
        Me.LblL2.Text = "l2"
        '
        'LblL1
        '
        Me.LblL1.AutoSize = True
        Me.LblL1.BackColor = System.Drawing.Color.Transparent
        Me.LblL1.Font = New System.Drawing.Font("Symbol", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.LblL1.Location = New System.Drawing.Point(531, 62)
        Me.LblL1.Name = "LblL1"
        Me.LblL1.Size = New System.Drawing.Size(41, 30)
        Me.LblL1.TabIndex = 149
        Me.LblL1.Text = "l1"
        '
        'FrmTipo
        '
        Me.FrmTipo.BackColor = System.Drawing.Color.Transparent
        Me.FrmTipo.Controls.Add(Me.RadAll)
        Me.FrmTipo.Controls.Add(Me.RadGiri)
        Me.FrmTipo.Controls.Add(Me.RadMin)
        Me.FrmTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmTipo.ForeColor = System.Drawing.Color.Black
        Me.FrmTipo.Location = New System.Drawing.Point(50, 144)
        Me.FrmTipo.Name = "FrmTipo"
        Me.FrmTipo.Size = New System.Drawing.Size(601, 52)
        Me.FrmTipo.TabIndex = 148
        Me.FrmTipo.TabStop = False
        Me.FrmTipo.Text = " Tipo Calibrazione "
        '
        'RadAll
        '
        Me.RadAll.AutoSize = True
        Me.RadAll.Location = New System.Drawing.Point(392, 26)
        Me.RadAll.Name = "RadAll"
        Me.RadAll.Size = New System.Drawing.Size(148, 19)
        Me.RadAll.TabIndex = 2
        Me.RadAll.Text = "Minimo + 3000 Giri"
        Me.RadAll.UseVisualStyleBackColor = True
        '
        'RadGiri
        '
        Me.RadGiri.AutoSize = True
        Me.RadGiri.Location = New System.Drawing.Point(211, 26)
        Me.RadGiri.Name = "RadGiri"
        Me.RadGiri.Size = New System.Drawing.Size(84, 19)
        Me.RadGiri.TabIndex = 1
        Me.RadGiri.Text = "3000 Giri"
        Me.RadGiri.UseVisualStyleBackColor = True
        '
        'RadMin
        '
        Me.RadMin.AutoSize = True
        Me.RadMin.Checked = True
        Me.RadMin.Location = New System.Drawing.Point(15, 26)
        Me.RadMin.Name = "RadMin"
        Me.RadMin.Size = New System.Drawing.Size(73, 19)
        Me.RadMin.TabIndex = 0
        Me.RadMin.TabStop = True
        Me.RadMin.Text = "Minimo"
        Me.RadMin.UseVisualStyleBackColor = True
        '
        'LblLambda2
        '
        Me.LblLambda2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLambda2.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLambda2.ForeColor = System.Drawing.Color.Cyan
        Me.LblLambda2.Location = New System.Drawing.Point(578, 98)
        Me.LblLambda2.Name = "LblLambda2"
        Me.LblLambda2.Size = New System.Drawing.Size(73, 27)
        Me.LblLambda2.TabIndex = 147
        Me.LblLambda2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLambda1
        '
        Me.LblLambda1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLambda1.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLambda1.ForeColor = System.Drawing.Color.Cyan
        Me.LblLambda1.Location = New System.Drawing.Point(578, 62)
        Me.LblLambda1.Name = "LblLambda1"
        Me.LblLambda1.Size = New System.Drawing.Size(73, 27)
        Me.LblLambda1.TabIndex = 146
        Me.LblLambda1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPress
        '
        Me.LblPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblPress.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPress.ForeColor = System.Drawing.Color.Cyan
        Me.LblPress.Location = New System.Drawing.Point(440, 98)
        Me.LblPress.Name = "LblPress"
        Me.LblPress.Size = New System.Drawing.Size(86, 27)
        Me.LblPress.TabIndex = 145
        Me.LblPress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTemp
        '
        Me.LblTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTemp.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemp.ForeColor = System.Drawing.Color.Cyan
        Me.LblTemp.Location = New System.Drawing.Point(440, 62)
        Me.LblTemp.Name = "LblTemp"
        Me.LblTemp.Size = New System.Drawing.Size(86, 27)
        Me.LblTemp.TabIndex = 144
        Me.LblTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjG
        '
        Me.PicBarInjG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG.Image = CType(resources.GetObject("PicBarInjG.Image"), System.Drawing.Image)
        Me.PicBarInjG.Location = New System.Drawing.Point(192, 98)
        Me.PicBarInjG.Name = "PicBarInjG"
        Me.PicBarInjG.Size = New System.Drawing.Size(183, 30)
        Me.PicBarInjG.TabIndex = 143
        Me.PicBarInjG.TabStop = False
        '
        'TjGpl
        '
        Me.TjGpl.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TjGpl.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl.ForeColor = System.Drawing.Color.Cyan
        Me.TjGpl.Location = New System.Drawing.Point(127, 98)
        Me.TjGpl.Name = "TjGpl"
        Me.TjGpl.Size = New System.Drawing.Size(59, 28)
        Me.TjGpl.TabIndex = 142
        Me.TjGpl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB
        '
        Me.PicBarInjB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB.Image = CType(resources.GetObject("PicBarInjB.Image"), System.Drawing.Image)
        Me.PicBarInjB.Location = New System.Drawing.Point(192, 62)
        Me.PicBarInjB.Name = "PicBarInjB"
        Me.PicBarInjB.Size = New System.Drawing.Size(183, 30)
        Me.PicBarInjB.TabIndex = 141
        Me.PicBarInjB.TabStop = False
        '
        'TjBenz
        '
        Me.TjBenz.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TjBenz.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz.ForeColor = System.Drawing.Color.Cyan
        Me.TjBenz.Location = New System.Drawing.Point(127, 62)
        Me.TjBenz.Name = "TjBenz"
        Me.TjBenz.Size = New System.Drawing.Size(59, 27)
        Me.TjBenz.TabIndex = 140
        Me.TjBenz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(50, 323)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(601, 21)
        Me.Barra.TabIndex = 139
        '
        'FrmCalibr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 406)
        Me.Controls.Add(Me.Panel2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalibr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calibrazione Automatica"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btexit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btstop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeCycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCorr.ResumeLayout(False)
        Me.FrmCorr.PerformLayout()
        Me.FrmTipo.ResumeLayout(False)
        Me.FrmTipo.PerformLayout()
        CType(Me.PicBarInjG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerEventi As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    Friend WithEvents btexit As System.Windows.Forms.PictureBox
    Friend WithEvents btstop As System.Windows.Forms.PictureBox
    Friend WithEvents btstart As System.Windows.Forms.PictureBox
    Friend WithEvents LblTimeCycle As System.Windows.Forms.Label
    Friend WithEvents TimeCycle As System.Windows.Forms.NumericUpDown
    Friend WithEvents FrmCorr As System.Windows.Forms.GroupBox
    Friend WithEvents TxtStart As System.Windows.Forms.TextBox
    Friend WithEvents RadValue As System.Windows.Forms.RadioButton
    Friend WithEvents RadAttuale As System.Windows.Forms.RadioButton
    Friend WithEvents RadMappa As System.Windows.Forms.RadioButton
    Friend WithEvents LblMesg As System.Windows.Forms.Label
    Friend WithEvents LblTG As System.Windows.Forms.Label
    Friend WithEvents LblTB As System.Windows.Forms.Label
    Friend WithEvents LblP As System.Windows.Forms.Label
    Friend WithEvents LblT As System.Windows.Forms.Label
    Friend WithEvents LblL2 As System.Windows.Forms.Label
    Friend WithEvents LblL1 As System.Windows.Forms.Label
    Friend WithEvents FrmTipo As System.Windows.Forms.GroupBox
    Friend WithEvents RadAll As System.Windows.Forms.RadioButton
    Friend WithEvents RadGiri As System.Windows.Forms.RadioButton
    Friend WithEvents RadMin As System.Windows.Forms.RadioButton
    Friend WithEvents LblLambda2 As System.Windows.Forms.Label
    Friend WithEvents LblLambda1 As System.Windows.Forms.Label
    Friend WithEvents LblPress As System.Windows.Forms.Label
    Friend WithEvents LblTemp As System.Windows.Forms.Label
    Friend WithEvents PicBarInjG As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz As System.Windows.Forms.Label
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar

End Class
