<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIniettori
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIniettori))
        Me.ListBtnInj = New System.Windows.Forms.ImageList(Me.components)
        Me.ListLed = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelIniettori = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LblEle1 = New System.Windows.Forms.Label
        Me.LedEle1 = New System.Windows.Forms.PictureBox
        Me.LblValEle1 = New System.Windows.Forms.Label
        Me.PicBtnEle1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblEle2 = New System.Windows.Forms.Label
        Me.LedEle2 = New System.Windows.Forms.PictureBox
        Me.LblValEle2 = New System.Windows.Forms.Label
        Me.PicBtnEle2 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj5 = New System.Windows.Forms.Panel
        Me.LblSingCorr5 = New System.Windows.Forms.Label
        Me.LedInj5 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG5 = New System.Windows.Forms.PictureBox
        Me.TjGpl5 = New System.Windows.Forms.Label
        Me.PicBarInjB5 = New System.Windows.Forms.PictureBox
        Me.TjBenz5 = New System.Windows.Forms.Label
        Me.PicBtnInj5 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj4 = New System.Windows.Forms.Panel
        Me.LblSingCorr4 = New System.Windows.Forms.Label
        Me.TjGpl4 = New System.Windows.Forms.Label
        Me.TjBenz4 = New System.Windows.Forms.Label
        Me.PicBtnInj4 = New System.Windows.Forms.PictureBox
        Me.LedInj4 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG4 = New System.Windows.Forms.PictureBox
        Me.PicBarInjB4 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj7 = New System.Windows.Forms.Panel
        Me.LblSingCorr7 = New System.Windows.Forms.Label
        Me.LedInj7 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG7 = New System.Windows.Forms.PictureBox
        Me.TjGpl7 = New System.Windows.Forms.Label
        Me.PicBarInjB7 = New System.Windows.Forms.PictureBox
        Me.TjBenz7 = New System.Windows.Forms.Label
        Me.PicBtnInj7 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj6 = New System.Windows.Forms.Panel
        Me.LblSingCorr6 = New System.Windows.Forms.Label
        Me.LedInj6 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG6 = New System.Windows.Forms.PictureBox
        Me.TjGpl6 = New System.Windows.Forms.Label
        Me.PicBarInjB6 = New System.Windows.Forms.PictureBox
        Me.TjBenz6 = New System.Windows.Forms.Label
        Me.PicBtnInj6 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj3 = New System.Windows.Forms.Panel
        Me.LblSingCorr3 = New System.Windows.Forms.Label
        Me.LedInj3 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG3 = New System.Windows.Forms.PictureBox
        Me.TjGpl3 = New System.Windows.Forms.Label
        Me.PicBarInjB3 = New System.Windows.Forms.PictureBox
        Me.TjBenz3 = New System.Windows.Forms.Label
        Me.PicBtnInj3 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj2 = New System.Windows.Forms.Panel
        Me.LblSingCorr2 = New System.Windows.Forms.Label
        Me.LedInj2 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG2 = New System.Windows.Forms.PictureBox
        Me.TjGpl2 = New System.Windows.Forms.Label
        Me.PicBarInjB2 = New System.Windows.Forms.PictureBox
        Me.TjBenz2 = New System.Windows.Forms.Label
        Me.PicBtnInj2 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj1 = New System.Windows.Forms.Panel
        Me.LblSingCorr1 = New System.Windows.Forms.Label
        Me.LedInj1 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG1 = New System.Windows.Forms.PictureBox
        Me.TjGpl1 = New System.Windows.Forms.Label
        Me.PicBarInjB1 = New System.Windows.Forms.PictureBox
        Me.TjBenz1 = New System.Windows.Forms.Label
        Me.PicBtnInj1 = New System.Windows.Forms.PictureBox
        Me.PanelSubInj0 = New System.Windows.Forms.Panel
        Me.LblSingCorr0 = New System.Windows.Forms.Label
        Me.LedInj0 = New System.Windows.Forms.PictureBox
        Me.PicBarInjG0 = New System.Windows.Forms.PictureBox
        Me.TjGpl0 = New System.Windows.Forms.Label
        Me.PicBarInjB0 = New System.Windows.Forms.PictureBox
        Me.TjBenz0 = New System.Windows.Forms.Label
        Me.PicBtnInj0 = New System.Windows.Forms.PictureBox
        Me.PanelBordo = New System.Windows.Forms.Panel
        Me.PanelIniettori.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.LedEle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnEle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.LedEle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnEle2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj5.SuspendLayout()
        CType(Me.LedInj5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj4.SuspendLayout()
        CType(Me.PicBtnInj4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedInj4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj7.SuspendLayout()
        CType(Me.LedInj7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj6.SuspendLayout()
        CType(Me.LedInj6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj3.SuspendLayout()
        CType(Me.LedInj3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj2.SuspendLayout()
        CType(Me.LedInj2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj1.SuspendLayout()
        CType(Me.LedInj1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubInj0.SuspendLayout()
        CType(Me.LedInj0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjG0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBtnInj0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBordo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBtnInj
        '
        Me.ListBtnInj.ImageStream = CType(resources.GetObject("ListBtnInj.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ListBtnInj.TransparentColor = System.Drawing.Color.Transparent
        Me.ListBtnInj.Images.SetKeyName(0, "Button2OFF.bmp")
        Me.ListBtnInj.Images.SetKeyName(1, "Button2ON.bmp")
        '
        'ListLed
        '
        Me.ListLed.ImageStream = CType(resources.GetObject("ListLed.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ListLed.TransparentColor = System.Drawing.Color.Transparent
        Me.ListLed.Images.SetKeyName(0, "LedNero.bmp")
        Me.ListLed.Images.SetKeyName(1, "LedRosso.bmp")
        Me.ListLed.Images.SetKeyName(2, "LedVerde.bmp")
        '
        'PanelIniettori
        '
        Me.PanelIniettori.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.PanelIniettori.Controls.Add(Me.Panel7)
        Me.PanelIniettori.Controls.Add(Me.Panel2)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj5)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj4)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj7)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj6)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj3)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj2)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj1)
        Me.PanelIniettori.Controls.Add(Me.PanelSubInj0)
        Me.PanelIniettori.Location = New System.Drawing.Point(2, 0)
        Me.PanelIniettori.Name = "PanelIniettori"
        Me.PanelIniettori.Size = New System.Drawing.Size(564, 341)
        Me.PanelIniettori.TabIndex = 18
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.LblEle1)
        Me.Panel7.Controls.Add(Me.LedEle1)
        Me.Panel7.Controls.Add(Me.LblValEle1)
        Me.Panel7.Controls.Add(Me.PicBtnEle1)
        Me.Panel7.Location = New System.Drawing.Point(2, 281)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(280, 55)
        Me.Panel7.TabIndex = 77
        '
        'LblEle1
        '
        Me.LblEle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEle1.Location = New System.Drawing.Point(1, 6)
        Me.LblEle1.Name = "LblEle1"
        Me.LblEle1.Size = New System.Drawing.Size(106, 38)
        Me.LblEle1.TabIndex = 74
        Me.LblEle1.Text = "Prima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elettrovalvola" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblEle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LedEle1
        '
        Me.LedEle1.Image = CType(resources.GetObject("LedEle1.Image"), System.Drawing.Image)
        Me.LedEle1.Location = New System.Drawing.Point(113, 26)
        Me.LedEle1.Name = "LedEle1"
        Me.LedEle1.Size = New System.Drawing.Size(46, 22)
        Me.LedEle1.TabIndex = 73
        Me.LedEle1.TabStop = False
        '
        'LblValEle1
        '
        Me.LblValEle1.BackColor = System.Drawing.Color.Black
        Me.LblValEle1.Font = New System.Drawing.Font("LcdD", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValEle1.ForeColor = System.Drawing.Color.Lime
        Me.LblValEle1.Location = New System.Drawing.Point(167, 3)
        Me.LblValEle1.Name = "LblValEle1"
        Me.LblValEle1.Size = New System.Drawing.Size(107, 43)
        Me.LblValEle1.TabIndex = 72
        Me.LblValEle1.Text = "12.34 V"
        Me.LblValEle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnEle1
        '
        Me.PicBtnEle1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnEle1.Location = New System.Drawing.Point(109, 3)
        Me.PicBtnEle1.Name = "PicBtnEle1"
        Me.PicBtnEle1.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnEle1.TabIndex = 71
        Me.PicBtnEle1.TabStop = False
        Me.PicBtnEle1.Tag = "0"
        Me.PicBtnEle1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LblEle2)
        Me.Panel2.Controls.Add(Me.LedEle2)
        Me.Panel2.Controls.Add(Me.LblValEle2)
        Me.Panel2.Controls.Add(Me.PicBtnEle2)
        Me.Panel2.Location = New System.Drawing.Point(286, 281)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(276, 55)
        Me.Panel2.TabIndex = 75
        '
        'LblEle2
        '
        Me.LblEle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEle2.Location = New System.Drawing.Point(4, 8)
        Me.LblEle2.Name = "LblEle2"
        Me.LblEle2.Size = New System.Drawing.Size(104, 32)
        Me.LblEle2.TabIndex = 78
        Me.LblEle2.Text = "Seconda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elettrovalvola" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblEle2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LedEle2
        '
        Me.LedEle2.Image = CType(resources.GetObject("LedEle2.Image"), System.Drawing.Image)
        Me.LedEle2.Location = New System.Drawing.Point(116, 27)
        Me.LedEle2.Name = "LedEle2"
        Me.LedEle2.Size = New System.Drawing.Size(46, 22)
        Me.LedEle2.TabIndex = 77
        Me.LedEle2.TabStop = False
        '
        'LblValEle2
        '
        Me.LblValEle2.BackColor = System.Drawing.Color.Black
        Me.LblValEle2.Font = New System.Drawing.Font("LcdD", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValEle2.ForeColor = System.Drawing.Color.Lime
        Me.LblValEle2.Location = New System.Drawing.Point(170, 4)
        Me.LblValEle2.Name = "LblValEle2"
        Me.LblValEle2.Size = New System.Drawing.Size(99, 43)
        Me.LblValEle2.TabIndex = 76
        Me.LblValEle2.Text = "12.34 V"
        Me.LblValEle2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnEle2
        '
        Me.PicBtnEle2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnEle2.Location = New System.Drawing.Point(112, 4)
        Me.PicBtnEle2.Name = "PicBtnEle2"
        Me.PicBtnEle2.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnEle2.TabIndex = 75
        Me.PicBtnEle2.TabStop = False
        Me.PicBtnEle2.Tag = "0"
        Me.PicBtnEle2.Visible = False
        '
        'PanelSubInj5
        '
        Me.PanelSubInj5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj5.Controls.Add(Me.LblSingCorr5)
        Me.PanelSubInj5.Controls.Add(Me.LedInj5)
        Me.PanelSubInj5.Controls.Add(Me.PicBarInjG5)
        Me.PanelSubInj5.Controls.Add(Me.TjGpl5)
        Me.PanelSubInj5.Controls.Add(Me.PicBarInjB5)
        Me.PanelSubInj5.Controls.Add(Me.TjBenz5)
        Me.PanelSubInj5.Controls.Add(Me.PicBtnInj5)
        Me.PanelSubInj5.Location = New System.Drawing.Point(285, 74)
        Me.PanelSubInj5.Name = "PanelSubInj5"
        Me.PanelSubInj5.Size = New System.Drawing.Size(277, 65)
        Me.PanelSubInj5.TabIndex = 60
        '
        'LblSingCorr5
        '
        Me.LblSingCorr5.AutoSize = True
        Me.LblSingCorr5.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr5.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr5.Location = New System.Drawing.Point(232, 13)
        Me.LblSingCorr5.Name = "LblSingCorr5"
        Me.LblSingCorr5.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr5.TabIndex = 46
        Me.LblSingCorr5.Text = "0"
        '
        'LedInj5
        '
        Me.LedInj5.Image = CType(resources.GetObject("LedInj5.Image"), System.Drawing.Image)
        Me.LedInj5.Location = New System.Drawing.Point(14, 31)
        Me.LedInj5.Name = "LedInj5"
        Me.LedInj5.Size = New System.Drawing.Size(46, 22)
        Me.LedInj5.TabIndex = 48
        Me.LedInj5.TabStop = False
        '
        'PicBarInjG5
        '
        Me.PicBarInjG5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG5.Image = CType(resources.GetObject("PicBarInjG5.Image"), System.Drawing.Image)
        Me.PicBarInjG5.Location = New System.Drawing.Point(133, 32)
        Me.PicBarInjG5.Name = "PicBarInjG5"
        Me.PicBarInjG5.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG5.TabIndex = 47
        Me.PicBarInjG5.TabStop = False
        '
        'TjGpl5
        '
        Me.TjGpl5.BackColor = System.Drawing.Color.Black
        Me.TjGpl5.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl5.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl5.Location = New System.Drawing.Point(68, 32)
        Me.TjGpl5.Name = "TjGpl5"
        Me.TjGpl5.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl5.TabIndex = 46
        Me.TjGpl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB5
        '
        Me.PicBarInjB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB5.Image = CType(resources.GetObject("PicBarInjB5.Image"), System.Drawing.Image)
        Me.PicBarInjB5.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB5.Name = "PicBarInjB5"
        Me.PicBarInjB5.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB5.TabIndex = 45
        Me.PicBarInjB5.TabStop = False
        '
        'TjBenz5
        '
        Me.TjBenz5.BackColor = System.Drawing.Color.Black
        Me.TjBenz5.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz5.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz5.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz5.Name = "TjBenz5"
        Me.TjBenz5.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz5.TabIndex = 44
        Me.TjBenz5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj5
        '
        Me.PicBtnInj5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj5.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj5.Name = "PicBtnInj5"
        Me.PicBtnInj5.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj5.TabIndex = 43
        Me.PicBtnInj5.TabStop = False
        Me.PicBtnInj5.Tag = "5"
        '
        'PanelSubInj4
        '
        Me.PanelSubInj4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj4.Controls.Add(Me.LblSingCorr4)
        Me.PanelSubInj4.Controls.Add(Me.TjGpl4)
        Me.PanelSubInj4.Controls.Add(Me.TjBenz4)
        Me.PanelSubInj4.Controls.Add(Me.PicBtnInj4)
        Me.PanelSubInj4.Controls.Add(Me.LedInj4)
        Me.PanelSubInj4.Controls.Add(Me.PicBarInjG4)
        Me.PanelSubInj4.Controls.Add(Me.PicBarInjB4)
        Me.PanelSubInj4.Location = New System.Drawing.Point(285, 5)
        Me.PanelSubInj4.Name = "PanelSubInj4"
        Me.PanelSubInj4.Size = New System.Drawing.Size(277, 65)
        Me.PanelSubInj4.TabIndex = 60
        '
        'LblSingCorr4
        '
        Me.LblSingCorr4.AutoSize = True
        Me.LblSingCorr4.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr4.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr4.Location = New System.Drawing.Point(232, 16)
        Me.LblSingCorr4.Name = "LblSingCorr4"
        Me.LblSingCorr4.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr4.TabIndex = 45
        Me.LblSingCorr4.Text = "0"
        '
        'TjGpl4
        '
        Me.TjGpl4.BackColor = System.Drawing.Color.Black
        Me.TjGpl4.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl4.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl4.Location = New System.Drawing.Point(68, 33)
        Me.TjGpl4.Name = "TjGpl4"
        Me.TjGpl4.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl4.TabIndex = 41
        Me.TjGpl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TjBenz4
        '
        Me.TjBenz4.BackColor = System.Drawing.Color.Black
        Me.TjBenz4.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz4.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz4.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz4.Name = "TjBenz4"
        Me.TjBenz4.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz4.TabIndex = 39
        Me.TjBenz4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj4
        '
        Me.PicBtnInj4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj4.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj4.Name = "PicBtnInj4"
        Me.PicBtnInj4.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj4.TabIndex = 38
        Me.PicBtnInj4.TabStop = False
        Me.PicBtnInj4.Tag = "4"
        '
        'LedInj4
        '
        Me.LedInj4.Image = CType(resources.GetObject("LedInj4.Image"), System.Drawing.Image)
        Me.LedInj4.Location = New System.Drawing.Point(14, 31)
        Me.LedInj4.Name = "LedInj4"
        Me.LedInj4.Size = New System.Drawing.Size(46, 22)
        Me.LedInj4.TabIndex = 43
        Me.LedInj4.TabStop = False
        '
        'PicBarInjG4
        '
        Me.PicBarInjG4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG4.Image = CType(resources.GetObject("PicBarInjG4.Image"), System.Drawing.Image)
        Me.PicBarInjG4.Location = New System.Drawing.Point(133, 33)
        Me.PicBarInjG4.Name = "PicBarInjG4"
        Me.PicBarInjG4.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG4.TabIndex = 42
        Me.PicBarInjG4.TabStop = False
        '
        'PicBarInjB4
        '
        Me.PicBarInjB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB4.Image = CType(resources.GetObject("PicBarInjB4.Image"), System.Drawing.Image)
        Me.PicBarInjB4.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB4.Name = "PicBarInjB4"
        Me.PicBarInjB4.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB4.TabIndex = 40
        Me.PicBarInjB4.TabStop = False
        '
        'PanelSubInj7
        '
        Me.PanelSubInj7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj7.Controls.Add(Me.LblSingCorr7)
        Me.PanelSubInj7.Controls.Add(Me.LedInj7)
        Me.PanelSubInj7.Controls.Add(Me.PicBarInjG7)
        Me.PanelSubInj7.Controls.Add(Me.TjGpl7)
        Me.PanelSubInj7.Controls.Add(Me.PicBarInjB7)
        Me.PanelSubInj7.Controls.Add(Me.TjBenz7)
        Me.PanelSubInj7.Controls.Add(Me.PicBtnInj7)
        Me.PanelSubInj7.Location = New System.Drawing.Point(285, 212)
        Me.PanelSubInj7.Name = "PanelSubInj7"
        Me.PanelSubInj7.Size = New System.Drawing.Size(277, 65)
        Me.PanelSubInj7.TabIndex = 59
        '
        'LblSingCorr7
        '
        Me.LblSingCorr7.AutoSize = True
        Me.LblSingCorr7.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr7.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr7.Location = New System.Drawing.Point(232, 11)
        Me.LblSingCorr7.Name = "LblSingCorr7"
        Me.LblSingCorr7.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr7.TabIndex = 56
        Me.LblSingCorr7.Text = "0"
        '
        'LedInj7
        '
        Me.LedInj7.Image = CType(resources.GetObject("LedInj7.Image"), System.Drawing.Image)
        Me.LedInj7.Location = New System.Drawing.Point(14, 31)
        Me.LedInj7.Name = "LedInj7"
        Me.LedInj7.Size = New System.Drawing.Size(46, 22)
        Me.LedInj7.TabIndex = 60
        Me.LedInj7.TabStop = False
        '
        'PicBarInjG7
        '
        Me.PicBarInjG7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG7.Image = CType(resources.GetObject("PicBarInjG7.Image"), System.Drawing.Image)
        Me.PicBarInjG7.Location = New System.Drawing.Point(133, 32)
        Me.PicBarInjG7.Name = "PicBarInjG7"
        Me.PicBarInjG7.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG7.TabIndex = 59
        Me.PicBarInjG7.TabStop = False
        '
        'TjGpl7
        '
        Me.TjGpl7.BackColor = System.Drawing.Color.Black
        Me.TjGpl7.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl7.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl7.Location = New System.Drawing.Point(68, 32)
        Me.TjGpl7.Name = "TjGpl7"
        Me.TjGpl7.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl7.TabIndex = 58
        Me.TjGpl7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB7
        '
        Me.PicBarInjB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB7.Image = CType(resources.GetObject("PicBarInjB7.Image"), System.Drawing.Image)
        Me.PicBarInjB7.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB7.Name = "PicBarInjB7"
        Me.PicBarInjB7.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB7.TabIndex = 57
        Me.PicBarInjB7.TabStop = False
        '
        'TjBenz7
        '
        Me.TjBenz7.BackColor = System.Drawing.Color.Black
        Me.TjBenz7.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz7.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz7.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz7.Name = "TjBenz7"
        Me.TjBenz7.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz7.TabIndex = 56
        Me.TjBenz7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj7
        '
        Me.PicBtnInj7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj7.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj7.Name = "PicBtnInj7"
        Me.PicBtnInj7.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj7.TabIndex = 55
        Me.PicBtnInj7.TabStop = False
        Me.PicBtnInj7.Tag = "7"
        '
        'PanelSubInj6
        '
        Me.PanelSubInj6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj6.Controls.Add(Me.LblSingCorr6)
        Me.PanelSubInj6.Controls.Add(Me.LedInj6)
        Me.PanelSubInj6.Controls.Add(Me.PicBarInjG6)
        Me.PanelSubInj6.Controls.Add(Me.TjGpl6)
        Me.PanelSubInj6.Controls.Add(Me.PicBarInjB6)
        Me.PanelSubInj6.Controls.Add(Me.TjBenz6)
        Me.PanelSubInj6.Controls.Add(Me.PicBtnInj6)
        Me.PanelSubInj6.Location = New System.Drawing.Point(285, 142)
        Me.PanelSubInj6.Name = "PanelSubInj6"
        Me.PanelSubInj6.Size = New System.Drawing.Size(277, 65)
        Me.PanelSubInj6.TabIndex = 59
        '
        'LblSingCorr6
        '
        Me.LblSingCorr6.AutoSize = True
        Me.LblSingCorr6.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr6.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr6.Location = New System.Drawing.Point(232, 11)
        Me.LblSingCorr6.Name = "LblSingCorr6"
        Me.LblSingCorr6.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr6.TabIndex = 50
        Me.LblSingCorr6.Text = "0"
        '
        'LedInj6
        '
        Me.LedInj6.Image = CType(resources.GetObject("LedInj6.Image"), System.Drawing.Image)
        Me.LedInj6.Location = New System.Drawing.Point(14, 31)
        Me.LedInj6.Name = "LedInj6"
        Me.LedInj6.Size = New System.Drawing.Size(46, 22)
        Me.LedInj6.TabIndex = 54
        Me.LedInj6.TabStop = False
        '
        'PicBarInjG6
        '
        Me.PicBarInjG6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG6.Image = CType(resources.GetObject("PicBarInjG6.Image"), System.Drawing.Image)
        Me.PicBarInjG6.Location = New System.Drawing.Point(133, 32)
        Me.PicBarInjG6.Name = "PicBarInjG6"
        Me.PicBarInjG6.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG6.TabIndex = 53
        Me.PicBarInjG6.TabStop = False
        '
        'TjGpl6
        '
        Me.TjGpl6.BackColor = System.Drawing.Color.Black
        Me.TjGpl6.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl6.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl6.Location = New System.Drawing.Point(68, 32)
        Me.TjGpl6.Name = "TjGpl6"
        Me.TjGpl6.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl6.TabIndex = 52
        Me.TjGpl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB6
        '
        Me.PicBarInjB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB6.Image = CType(resources.GetObject("PicBarInjB6.Image"), System.Drawing.Image)
        Me.PicBarInjB6.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB6.Name = "PicBarInjB6"
        Me.PicBarInjB6.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB6.TabIndex = 51
        Me.PicBarInjB6.TabStop = False
        '
        'TjBenz6
        '
        Me.TjBenz6.BackColor = System.Drawing.Color.Black
        Me.TjBenz6.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz6.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz6.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz6.Name = "TjBenz6"
        Me.TjBenz6.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz6.TabIndex = 50
        Me.TjBenz6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj6
        '
        Me.PicBtnInj6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj6.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj6.Name = "PicBtnInj6"
        Me.PicBtnInj6.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj6.TabIndex = 49
        Me.PicBtnInj6.TabStop = False
        Me.PicBtnInj6.Tag = "6"
        '
        'PanelSubInj3
        '
        Me.PanelSubInj3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj3.Controls.Add(Me.LblSingCorr3)
        Me.PanelSubInj3.Controls.Add(Me.LedInj3)
        Me.PanelSubInj3.Controls.Add(Me.PicBarInjG3)
        Me.PanelSubInj3.Controls.Add(Me.TjGpl3)
        Me.PanelSubInj3.Controls.Add(Me.PicBarInjB3)
        Me.PanelSubInj3.Controls.Add(Me.TjBenz3)
        Me.PanelSubInj3.Controls.Add(Me.PicBtnInj3)
        Me.PanelSubInj3.Location = New System.Drawing.Point(2, 212)
        Me.PanelSubInj3.Name = "PanelSubInj3"
        Me.PanelSubInj3.Size = New System.Drawing.Size(280, 65)
        Me.PanelSubInj3.TabIndex = 57
        '
        'LblSingCorr3
        '
        Me.LblSingCorr3.AutoSize = True
        Me.LblSingCorr3.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr3.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr3.Location = New System.Drawing.Point(233, 13)
        Me.LblSingCorr3.Name = "LblSingCorr3"
        Me.LblSingCorr3.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr3.TabIndex = 31
        Me.LblSingCorr3.Text = "0"
        '
        'LedInj3
        '
        Me.LedInj3.Image = CType(resources.GetObject("LedInj3.Image"), System.Drawing.Image)
        Me.LedInj3.Location = New System.Drawing.Point(14, 31)
        Me.LedInj3.Name = "LedInj3"
        Me.LedInj3.Size = New System.Drawing.Size(46, 22)
        Me.LedInj3.TabIndex = 36
        Me.LedInj3.TabStop = False
        '
        'PicBarInjG3
        '
        Me.PicBarInjG3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG3.Image = CType(resources.GetObject("PicBarInjG3.Image"), System.Drawing.Image)
        Me.PicBarInjG3.Location = New System.Drawing.Point(133, 33)
        Me.PicBarInjG3.Name = "PicBarInjG3"
        Me.PicBarInjG3.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG3.TabIndex = 35
        Me.PicBarInjG3.TabStop = False
        '
        'TjGpl3
        '
        Me.TjGpl3.BackColor = System.Drawing.Color.Black
        Me.TjGpl3.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl3.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl3.Location = New System.Drawing.Point(68, 33)
        Me.TjGpl3.Name = "TjGpl3"
        Me.TjGpl3.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl3.TabIndex = 34
        Me.TjGpl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB3
        '
        Me.PicBarInjB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB3.Image = CType(resources.GetObject("PicBarInjB3.Image"), System.Drawing.Image)
        Me.PicBarInjB3.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB3.Name = "PicBarInjB3"
        Me.PicBarInjB3.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB3.TabIndex = 33
        Me.PicBarInjB3.TabStop = False
        '
        'TjBenz3
        '
        Me.TjBenz3.BackColor = System.Drawing.Color.Black
        Me.TjBenz3.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz3.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz3.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz3.Name = "TjBenz3"
        Me.TjBenz3.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz3.TabIndex = 32
        Me.TjBenz3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj3
        '
        Me.PicBtnInj3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj3.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj3.Name = "PicBtnInj3"
        Me.PicBtnInj3.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj3.TabIndex = 31
        Me.PicBtnInj3.TabStop = False
        Me.PicBtnInj3.Tag = "3"
        '
        'PanelSubInj2
        '
        Me.PanelSubInj2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj2.Controls.Add(Me.LblSingCorr2)
        Me.PanelSubInj2.Controls.Add(Me.LedInj2)
        Me.PanelSubInj2.Controls.Add(Me.PicBarInjG2)
        Me.PanelSubInj2.Controls.Add(Me.TjGpl2)
        Me.PanelSubInj2.Controls.Add(Me.PicBarInjB2)
        Me.PanelSubInj2.Controls.Add(Me.TjBenz2)
        Me.PanelSubInj2.Controls.Add(Me.PicBtnInj2)
        Me.PanelSubInj2.Location = New System.Drawing.Point(2, 142)
        Me.PanelSubInj2.Name = "PanelSubInj2"
        Me.PanelSubInj2.Size = New System.Drawing.Size(280, 65)
        Me.PanelSubInj2.TabIndex = 56
        '
        'LblSingCorr2
        '
        Me.LblSingCorr2.AutoSize = True
        Me.LblSingCorr2.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr2.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr2.Location = New System.Drawing.Point(233, 14)
        Me.LblSingCorr2.Name = "LblSingCorr2"
        Me.LblSingCorr2.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr2.TabIndex = 27
        Me.LblSingCorr2.Text = "0"
        '
        'LedInj2
        '
        Me.LedInj2.Image = CType(resources.GetObject("LedInj2.Image"), System.Drawing.Image)
        Me.LedInj2.Location = New System.Drawing.Point(14, 31)
        Me.LedInj2.Name = "LedInj2"
        Me.LedInj2.Size = New System.Drawing.Size(46, 22)
        Me.LedInj2.TabIndex = 30
        Me.LedInj2.TabStop = False
        '
        'PicBarInjG2
        '
        Me.PicBarInjG2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG2.Image = CType(resources.GetObject("PicBarInjG2.Image"), System.Drawing.Image)
        Me.PicBarInjG2.Location = New System.Drawing.Point(133, 33)
        Me.PicBarInjG2.Name = "PicBarInjG2"
        Me.PicBarInjG2.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG2.TabIndex = 29
        Me.PicBarInjG2.TabStop = False
        '
        'TjGpl2
        '
        Me.TjGpl2.BackColor = System.Drawing.Color.Black
        Me.TjGpl2.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl2.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl2.Location = New System.Drawing.Point(68, 33)
        Me.TjGpl2.Name = "TjGpl2"
        Me.TjGpl2.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl2.TabIndex = 28
        Me.TjGpl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB2
        '
        Me.PicBarInjB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB2.Image = CType(resources.GetObject("PicBarInjB2.Image"), System.Drawing.Image)
        Me.PicBarInjB2.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB2.Name = "PicBarInjB2"
        Me.PicBarInjB2.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB2.TabIndex = 27
        Me.PicBarInjB2.TabStop = False
        '
        'TjBenz2
        '
        Me.TjBenz2.BackColor = System.Drawing.Color.Black
        Me.TjBenz2.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz2.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz2.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz2.Name = "TjBenz2"
        Me.TjBenz2.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz2.TabIndex = 26
        Me.TjBenz2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj2
        '
        Me.PicBtnInj2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj2.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj2.Name = "PicBtnInj2"
        Me.PicBtnInj2.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj2.TabIndex = 25
        Me.PicBtnInj2.TabStop = False
        Me.PicBtnInj2.Tag = "2"
        '
        'PanelSubInj1
        '
        Me.PanelSubInj1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj1.Controls.Add(Me.LblSingCorr1)
        Me.PanelSubInj1.Controls.Add(Me.LedInj1)
        Me.PanelSubInj1.Controls.Add(Me.PicBarInjG1)
        Me.PanelSubInj1.Controls.Add(Me.TjGpl1)
        Me.PanelSubInj1.Controls.Add(Me.PicBarInjB1)
        Me.PanelSubInj1.Controls.Add(Me.TjBenz1)
        Me.PanelSubInj1.Controls.Add(Me.PicBtnInj1)
        Me.PanelSubInj1.Location = New System.Drawing.Point(2, 74)
        Me.PanelSubInj1.Name = "PanelSubInj1"
        Me.PanelSubInj1.Size = New System.Drawing.Size(280, 65)
        Me.PanelSubInj1.TabIndex = 56
        '
        'LblSingCorr1
        '
        Me.LblSingCorr1.AutoSize = True
        Me.LblSingCorr1.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr1.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr1.Location = New System.Drawing.Point(233, 13)
        Me.LblSingCorr1.Name = "LblSingCorr1"
        Me.LblSingCorr1.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr1.TabIndex = 26
        Me.LblSingCorr1.Text = "0"
        '
        'LedInj1
        '
        Me.LedInj1.Image = CType(resources.GetObject("LedInj1.Image"), System.Drawing.Image)
        Me.LedInj1.Location = New System.Drawing.Point(14, 31)
        Me.LedInj1.Name = "LedInj1"
        Me.LedInj1.Size = New System.Drawing.Size(46, 22)
        Me.LedInj1.TabIndex = 24
        Me.LedInj1.TabStop = False
        '
        'PicBarInjG1
        '
        Me.PicBarInjG1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG1.Image = CType(resources.GetObject("PicBarInjG1.Image"), System.Drawing.Image)
        Me.PicBarInjG1.Location = New System.Drawing.Point(133, 33)
        Me.PicBarInjG1.Name = "PicBarInjG1"
        Me.PicBarInjG1.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG1.TabIndex = 23
        Me.PicBarInjG1.TabStop = False
        '
        'TjGpl1
        '
        Me.TjGpl1.BackColor = System.Drawing.Color.Black
        Me.TjGpl1.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl1.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl1.Location = New System.Drawing.Point(68, 33)
        Me.TjGpl1.Name = "TjGpl1"
        Me.TjGpl1.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl1.TabIndex = 22
        Me.TjGpl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB1
        '
        Me.PicBarInjB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB1.Image = CType(resources.GetObject("PicBarInjB1.Image"), System.Drawing.Image)
        Me.PicBarInjB1.Location = New System.Drawing.Point(133, 8)
        Me.PicBarInjB1.Name = "PicBarInjB1"
        Me.PicBarInjB1.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB1.TabIndex = 21
        Me.PicBarInjB1.TabStop = False
        '
        'TjBenz1
        '
        Me.TjBenz1.BackColor = System.Drawing.Color.Black
        Me.TjBenz1.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz1.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz1.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz1.Name = "TjBenz1"
        Me.TjBenz1.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz1.TabIndex = 20
        Me.TjBenz1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj1
        '
        Me.PicBtnInj1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj1.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj1.Name = "PicBtnInj1"
        Me.PicBtnInj1.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj1.TabIndex = 19
        Me.PicBtnInj1.TabStop = False
        Me.PicBtnInj1.Tag = "1"
        '
        'PanelSubInj0
        '
        Me.PanelSubInj0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSubInj0.Controls.Add(Me.LblSingCorr0)
        Me.PanelSubInj0.Controls.Add(Me.LedInj0)
        Me.PanelSubInj0.Controls.Add(Me.PicBarInjG0)
        Me.PanelSubInj0.Controls.Add(Me.TjGpl0)
        Me.PanelSubInj0.Controls.Add(Me.PicBarInjB0)
        Me.PanelSubInj0.Controls.Add(Me.TjBenz0)
        Me.PanelSubInj0.Controls.Add(Me.PicBtnInj0)
        Me.PanelSubInj0.Location = New System.Drawing.Point(2, 5)
        Me.PanelSubInj0.Name = "PanelSubInj0"
        Me.PanelSubInj0.Size = New System.Drawing.Size(280, 65)
        Me.PanelSubInj0.TabIndex = 55
        '
        'LblSingCorr0
        '
        Me.LblSingCorr0.AutoSize = True
        Me.LblSingCorr0.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSingCorr0.ForeColor = System.Drawing.Color.Yellow
        Me.LblSingCorr0.Location = New System.Drawing.Point(233, 12)
        Me.LblSingCorr0.Name = "LblSingCorr0"
        Me.LblSingCorr0.Size = New System.Drawing.Size(23, 24)
        Me.LblSingCorr0.TabIndex = 21
        Me.LblSingCorr0.Text = "0"
        '
        'LedInj0
        '
        Me.LedInj0.Image = CType(resources.GetObject("LedInj0.Image"), System.Drawing.Image)
        Me.LedInj0.Location = New System.Drawing.Point(14, 31)
        Me.LedInj0.Name = "LedInj0"
        Me.LedInj0.Size = New System.Drawing.Size(46, 22)
        Me.LedInj0.TabIndex = 19
        Me.LedInj0.TabStop = False
        '
        'PicBarInjG0
        '
        Me.PicBarInjG0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG0.Image = CType(resources.GetObject("PicBarInjG0.Image"), System.Drawing.Image)
        Me.PicBarInjG0.Location = New System.Drawing.Point(133, 33)
        Me.PicBarInjG0.Name = "PicBarInjG0"
        Me.PicBarInjG0.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjG0.TabIndex = 18
        Me.PicBarInjG0.TabStop = False
        '
        'TjGpl0
        '
        Me.TjGpl0.BackColor = System.Drawing.Color.Black
        Me.TjGpl0.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl0.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl0.Location = New System.Drawing.Point(68, 33)
        Me.TjGpl0.Name = "TjGpl0"
        Me.TjGpl0.Size = New System.Drawing.Size(59, 20)
        Me.TjGpl0.TabIndex = 17
        Me.TjGpl0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB0
        '
        Me.PicBarInjB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB0.Image = CType(resources.GetObject("PicBarInjB0.Image"), System.Drawing.Image)
        Me.PicBarInjB0.Location = New System.Drawing.Point(133, 7)
        Me.PicBarInjB0.Name = "PicBarInjB0"
        Me.PicBarInjB0.Size = New System.Drawing.Size(95, 19)
        Me.PicBarInjB0.TabIndex = 16
        Me.PicBarInjB0.TabStop = False
        '
        'TjBenz0
        '
        Me.TjBenz0.BackColor = System.Drawing.Color.Black
        Me.TjBenz0.Font = New System.Drawing.Font("LcdD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz0.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz0.Location = New System.Drawing.Point(68, 8)
        Me.TjBenz0.Name = "TjBenz0"
        Me.TjBenz0.Size = New System.Drawing.Size(59, 20)
        Me.TjBenz0.TabIndex = 15
        Me.TjBenz0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBtnInj0
        '
        Me.PicBtnInj0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBtnInj0.Location = New System.Drawing.Point(10, 8)
        Me.PicBtnInj0.Name = "PicBtnInj0"
        Me.PicBtnInj0.Size = New System.Drawing.Size(56, 24)
        Me.PicBtnInj0.TabIndex = 14
        Me.PicBtnInj0.TabStop = False
        Me.PicBtnInj0.Tag = "0"
        '
        'PanelBordo
        '
        Me.PanelBordo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBordo.Controls.Add(Me.PanelIniettori)
        Me.PanelBordo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBordo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBordo.Name = "PanelBordo"
        Me.PanelBordo.Size = New System.Drawing.Size(569, 344)
        Me.PanelBordo.TabIndex = 19
        '
        'frmIniettori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(569, 344)
        Me.Controls.Add(Me.PanelBordo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIniettori"
        Me.Text = "frmIniettori"
        Me.PanelIniettori.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.LedEle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnEle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.LedEle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnEle2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj5.ResumeLayout(False)
        Me.PanelSubInj5.PerformLayout()
        CType(Me.LedInj5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj4.ResumeLayout(False)
        Me.PanelSubInj4.PerformLayout()
        CType(Me.PicBtnInj4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedInj4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj7.ResumeLayout(False)
        Me.PanelSubInj7.PerformLayout()
        CType(Me.LedInj7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj6.ResumeLayout(False)
        Me.PanelSubInj6.PerformLayout()
        CType(Me.LedInj6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj3.ResumeLayout(False)
        Me.PanelSubInj3.PerformLayout()
        CType(Me.LedInj3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj2.ResumeLayout(False)
        Me.PanelSubInj2.PerformLayout()
        CType(Me.LedInj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj1.ResumeLayout(False)
        Me.PanelSubInj1.PerformLayout()
        CType(Me.LedInj1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubInj0.ResumeLayout(False)
        Me.PanelSubInj0.PerformLayout()
        CType(Me.LedInj0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjG0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBtnInj0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBordo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBtnInj As System.Windows.Forms.ImageList
    Friend WithEvents ListLed As System.Windows.Forms.ImageList
    Friend WithEvents PanelIniettori As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LblEle1 As System.Windows.Forms.Label
    Friend WithEvents LedEle1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblValEle1 As System.Windows.Forms.Label
    Friend WithEvents PicBtnEle1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblEle2 As System.Windows.Forms.Label
    Friend WithEvents LedEle2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblValEle2 As System.Windows.Forms.Label
    Friend WithEvents PicBtnEle2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj5 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr5 As System.Windows.Forms.Label
    Friend WithEvents LedInj5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG5 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl5 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB5 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz5 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj5 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj4 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr4 As System.Windows.Forms.Label
    Friend WithEvents TjGpl4 As System.Windows.Forms.Label
    Friend WithEvents TjBenz4 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj4 As System.Windows.Forms.PictureBox
    Friend WithEvents LedInj4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj7 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr7 As System.Windows.Forms.Label
    Friend WithEvents LedInj7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG7 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl7 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB7 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz7 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj7 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj6 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr6 As System.Windows.Forms.Label
    Friend WithEvents LedInj6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG6 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl6 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB6 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz6 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj6 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj3 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr3 As System.Windows.Forms.Label
    Friend WithEvents LedInj3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG3 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl3 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB3 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz3 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj2 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr2 As System.Windows.Forms.Label
    Friend WithEvents LedInj2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG2 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl2 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB2 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz2 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj1 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr1 As System.Windows.Forms.Label
    Friend WithEvents LedInj1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG1 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl1 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB1 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz1 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSubInj0 As System.Windows.Forms.Panel
    Friend WithEvents LblSingCorr0 As System.Windows.Forms.Label
    Friend WithEvents LedInj0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBarInjG0 As System.Windows.Forms.PictureBox
    Friend WithEvents TjGpl0 As System.Windows.Forms.Label
    Friend WithEvents PicBarInjB0 As System.Windows.Forms.PictureBox
    Friend WithEvents TjBenz0 As System.Windows.Forms.Label
    Friend WithEvents PicBtnInj0 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelBordo As System.Windows.Forms.Panel
End Class
