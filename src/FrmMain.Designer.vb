Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MenuIncolla = New System.Windows.Forms.MenuItem
        Me.MenuInert = New System.Windows.Forms.MenuItem
        Me.MenuCopia = New System.Windows.Forms.MenuItem
        Me.MenuMail = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItaliano = New System.Windows.Forms.MenuItem
        Me.MenuInglese = New System.Windows.Forms.MenuItem
        Me.MenuTedesco = New System.Windows.Forms.MenuItem
        Me.MenuSelectAll = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuPrint = New System.Windows.Forms.MenuItem
        Me.MenuExport = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuUscita = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuCreaDbMArche = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuSendMap = New System.Windows.Forms.MenuItem
        Me.MenuGetMap = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.MenuCalibra = New System.Windows.Forms.MenuItem
        Me.MenuImport = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuApri = New System.Windows.Forms.MenuItem
        Me.MenuNuovo = New System.Windows.Forms.MenuItem
        Me.MenuSalva = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuClienti = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuMappa = New System.Windows.Forms.MenuItem
        Me.MenuMap = New System.Windows.Forms.MenuItem
        Me.MenuSettaggi = New System.Windows.Forms.MenuItem
        Me.MenuInniettori = New System.Windows.Forms.MenuItem
        Me.MenuGrafico = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        Me.PnlSfondo = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.LbSettaggi = New System.Windows.Forms.Label
        Me.LbUscita = New System.Windows.Forms.Label
        Me.LbMappa = New System.Windows.Forms.Label
        Me.LbMonitor = New System.Windows.Forms.Label
        Me.LbCalibra = New System.Windows.Forms.Label
        Me.LbDiagnosi = New System.Windows.Forms.Label
        Me.LbOpen = New System.Windows.Forms.Label
        Me.LbSalva = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.LblStrTrans = New System.Windows.Forms.Label
        Me.LblStrAcc = New System.Windows.Forms.Label
        Me.LblStrRMin = New System.Windows.Forms.Label
        Me.LblStrBoost = New System.Windows.Forms.Label
        Me.LblStrSV = New System.Windows.Forms.Label
        Me.LblRpm = New System.Windows.Forms.Label
        Me.TxtRpmMain = New System.Windows.Forms.Label
        Me.TxtBattMain = New System.Windows.Forms.Label
        Me.TxtTempMain = New System.Windows.Forms.Label
        Me.TxtPressMain = New System.Windows.Forms.Label
        Me.LblEcuInfo2 = New System.Windows.Forms.Label
        Me.LblBatt = New System.Windows.Forms.Label
        Me.LblTemp = New System.Windows.Forms.Label
        Me.LblPress = New System.Windows.Forms.Label
        Me.LblTipoInj = New System.Windows.Forms.Label
        Me.PanelTimer = New System.Windows.Forms.Panel
        Me.LblTGpl = New System.Windows.Forms.Label
        Me.LblTBenz = New System.Windows.Forms.Label
        Me.LblTimerGpl = New System.Windows.Forms.Label
        Me.LblTimerBenz = New System.Windows.Forms.Label
        Me.PicBarInjG0 = New System.Windows.Forms.PictureBox
        Me.TjGpl0 = New System.Windows.Forms.Label
        Me.TjBenz0 = New System.Windows.Forms.Label
        Me.PicBarInjB0 = New System.Windows.Forms.PictureBox
        Me.PanelObd = New System.Windows.Forms.Panel
        Me.LblMed = New System.Windows.Forms.Label
        Me.LblIst = New System.Windows.Forms.Label
        Me.LblOBDL2 = New System.Windows.Forms.Label
        Me.LblOBDV2 = New System.Windows.Forms.Label
        Me.LblBank2 = New System.Windows.Forms.Label
        Me.LblOBDL1 = New System.Windows.Forms.Label
        Me.LblOBDV1 = New System.Windows.Forms.Label
        Me.LblBank1 = New System.Windows.Forms.Label
        Me.LblEcuInfo = New System.Windows.Forms.Label
        Me.PicCommutatore = New System.Windows.Forms.PictureBox
        Me.PanelSpia = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PanelGamma = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblLambda1 = New System.Windows.Forms.Label
        Me.LblLambda2 = New System.Windows.Forms.Label
        Me.PanelSpie = New System.Windows.Forms.Panel
        Me.sp2 = New System.Windows.Forms.PictureBox
        Me.sp4 = New System.Windows.Forms.PictureBox
        Me.sp3 = New System.Windows.Forms.PictureBox
        Me.Sp1 = New System.Windows.Forms.PictureBox
        Me.PanelFrame = New System.Windows.Forms.Panel
        Me.PanelPrincipale = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PicMonitor1 = New System.Windows.Forms.PictureBox
        Me.PicLambda = New System.Windows.Forms.PictureBox
        Me.PicMonitor3 = New System.Windows.Forms.PictureBox
        Me.PicMonitor2 = New System.Windows.Forms.PictureBox
        Me.LblInfo = New System.Windows.Forms.Label
        Me.LblStato = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OParDialog = New System.Windows.Forms.OpenFileDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.PnlSfondo.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanelTimer.SuspendLayout()
        CType(Me.PicBarInjG0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBarInjB0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelObd.SuspendLayout()
        CType(Me.PicCommutatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSpia.SuspendLayout()
        Me.PanelGamma.SuspendLayout()
        Me.PanelSpie.SuspendLayout()
        CType(Me.sp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFrame.SuspendLayout()
        Me.PanelPrincipale.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PicMonitor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLambda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMonitor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMonitor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuIncolla
        '
        Me.MenuIncolla.Index = 2
        Me.MenuIncolla.Text = "Incolla"
        '
        'MenuInert
        '
        Me.MenuInert.Index = 3
        Me.MenuInert.Text = "Interpolazione"
        '
        'MenuCopia
        '
        Me.MenuCopia.Index = 1
        Me.MenuCopia.Text = "Copia"
        '
        'MenuMail
        '
        Me.MenuMail.Enabled = True
        Me.MenuMail.Index = 0
        Me.MenuMail.Text = "Invia dati per e-mail"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMail, Me.MenuItem14})
        Me.MenuItem11.Text = "Strumenti"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItaliano, Me.MenuInglese, Me.MenuTedesco})
        Me.MenuItem14.Text = "Lingua"
        '
        'MenuItaliano
        '
        Me.MenuItaliano.Index = 0
        Me.MenuItaliano.MergeOrder = 1
        Me.MenuItaliano.Text = "Italiano"
        '
        'MenuInglese
        '
        Me.MenuInglese.Index = 1
        Me.MenuInglese.MergeOrder = 1
        Me.MenuInglese.Text = "English"
        '
        'MenuTedesco
        '
        Me.MenuTedesco.Index = 2
        Me.MenuTedesco.Text = "Deutsch"
        '
        'MenuSelectAll
        '
        Me.MenuSelectAll.Index = 0
        Me.MenuSelectAll.Text = "Seleziona Tutto"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSelectAll, Me.MenuCopia, Me.MenuIncolla, Me.MenuInert})
        Me.MenuItem3.Text = "Modifica"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 6
        Me.MenuItem17.Text = "-"
        '
        'MenuPrint
        '
        Me.MenuPrint.Index = 8
        Me.MenuPrint.Text = "Stampa"
        '
        'MenuExport
        '
        Me.MenuExport.Index = 5
        Me.MenuExport.Text = "Esporta"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 9
        Me.MenuItem18.Text = "-"
        '
        'MenuUscita
        '
        Me.MenuUscita.Index = 10
        Me.MenuUscita.Text = "Uscita"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 5
        Me.MenuItem20.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem22})
        Me.MenuItem20.Text = "Help"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "Guida"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "Info Pegasus"
        '
        'MenuCreaDbMArche
        '
        Me.MenuCreaDbMArche.Index = 0
        Me.MenuCreaDbMArche.Text = "Crea Db Marche"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCreaDbMArche})
        Me.MenuItem5.Text = "Utitlity"
        Me.MenuItem5.Visible = False
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 4
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSendMap, Me.MenuGetMap, Me.MenuItem4, Me.MenuItem6, Me.MenuItem26, Me.MenuItem23, Me.MenuItem24, Me.MenuItem32, Me.MenuCalibra})
        Me.MenuItem19.Text = "Pegasus"
        '
        'MenuSendMap
        '
        Me.MenuSendMap.Index = 0
        Me.MenuSendMap.Text = "Invia Dati"
        '
        'MenuGetMap
        '
        Me.MenuGetMap.Index = 1
        Me.MenuGetMap.Text = "Ricevi Dati"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "Aggiorna Firmware"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 4
        Me.MenuItem26.Text = "Reset Parametri"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 5
        Me.MenuItem23.Text = "Parametri di Fabbrica"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 6
        Me.MenuItem24.Text = "Formatta Centralina"
        Me.MenuItem24.Visible = False
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 7
        Me.MenuItem32.Text = "-"
        '
        'MenuCalibra
        '
        Me.MenuCalibra.Index = 8
        Me.MenuCalibra.Text = "Calibra"
        '
        'MenuImport
        '
        Me.MenuImport.Index = 4
        Me.MenuImport.Text = "Importa"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Text = "-"
        '
        'MenuApri
        '
        Me.MenuApri.Index = 1
        Me.MenuApri.Text = "Apri"
        '
        'MenuNuovo
        '
        Me.MenuNuovo.Index = 0
        Me.MenuNuovo.Tag = ""
        Me.MenuNuovo.Text = "Nuovo"
        '
        'MenuSalva
        '
        Me.MenuSalva.Index = 2
        Me.MenuSalva.Text = "Salva"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuNuovo, Me.MenuApri, Me.MenuSalva, Me.MenuItem16, Me.MenuImport, Me.MenuExport, Me.MenuItem17, Me.MenuClienti, Me.MenuPrint, Me.MenuItem18, Me.MenuUscita, Me.MenuItem2})
        Me.MenuItem1.Text = "File"
        '
        'MenuClienti
        '
        Me.MenuClienti.Index = 7
        Me.MenuClienti.Text = "Clienti"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 11
        Me.MenuItem2.Text = "Stampa"
        Me.MenuItem2.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuMappa, Me.MenuItem11, Me.MenuItem19, Me.MenuItem20, Me.MenuItem5, Me.MenuItem7})
        '
        'MenuMappa
        '
        Me.MenuMappa.Index = 2
        Me.MenuMappa.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMap, Me.MenuSettaggi, Me.MenuInniettori, Me.MenuGrafico, Me.MenuItem13, Me.MenuItem8, Me.MenuItem15})
        Me.MenuMappa.Text = "Visualizza"
        '
        'MenuMap
        '
        Me.MenuMap.Index = 0
        Me.MenuMap.Text = "Mappa"
        '
        'MenuSettaggi
        '
        Me.MenuSettaggi.Index = 1
        Me.MenuSettaggi.Text = "Settaggi"
        '
        'MenuInniettori
        '
        Me.MenuInniettori.Index = 2
        Me.MenuInniettori.Text = "Iniettori"
        '
        'MenuGrafico
        '
        Me.MenuGrafico.Enabled = True
        Me.MenuGrafico.Index = 3
        Me.MenuGrafico.Text = "Grafico"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 4
        Me.MenuItem13.Text = "Grafico OBD"
        Me.MenuItem13.Visible = False
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "OBD"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 6
        Me.MenuItem15.Text = "Scheda Interventi"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 7
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem10, Me.MenuItem12, Me.MenuItem25})
        Me.MenuItem7.Text = "Advanced"
        Me.MenuItem7.Visible = False
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Text = "Crea File Firmware"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "N° Seriale"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Text = "Range Elettrovalvole"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 3
        Me.MenuItem25.Text = "Test Iniettori"
        Me.MenuItem25.Visible = False
        '
        'PnlSfondo
        '
        Me.PnlSfondo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PnlSfondo.BackColor = System.Drawing.Color.Gray
        Me.PnlSfondo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlSfondo.Controls.Add(Me.TableLayoutPanel2)
        Me.PnlSfondo.Controls.Add(Me.LblRpm)
        Me.PnlSfondo.Controls.Add(Me.TxtRpmMain)
        Me.PnlSfondo.Controls.Add(Me.TxtBattMain)
        Me.PnlSfondo.Controls.Add(Me.TxtTempMain)
        Me.PnlSfondo.Controls.Add(Me.TxtPressMain)
        Me.PnlSfondo.Controls.Add(Me.LblEcuInfo2)
        Me.PnlSfondo.Controls.Add(Me.LblBatt)
        Me.PnlSfondo.Controls.Add(Me.LblTemp)
        Me.PnlSfondo.Controls.Add(Me.LblPress)
        Me.PnlSfondo.Controls.Add(Me.LblTipoInj)
        Me.PnlSfondo.Controls.Add(Me.PanelTimer)
        Me.PnlSfondo.Controls.Add(Me.PicBarInjG0)
        Me.PnlSfondo.Controls.Add(Me.TjGpl0)
        Me.PnlSfondo.Controls.Add(Me.TjBenz0)
        Me.PnlSfondo.Controls.Add(Me.PicBarInjB0)
        Me.PnlSfondo.Controls.Add(Me.PanelObd)
        Me.PnlSfondo.Controls.Add(Me.LblEcuInfo)
        Me.PnlSfondo.Controls.Add(Me.PicCommutatore)
        Me.PnlSfondo.Controls.Add(Me.PanelSpia)
        Me.PnlSfondo.Controls.Add(Me.PanelGamma)
        Me.PnlSfondo.Controls.Add(Me.PanelSpie)
        Me.PnlSfondo.Controls.Add(Me.PanelFrame)
        Me.PnlSfondo.Controls.Add(Me.LblInfo)
        Me.PnlSfondo.Controls.Add(Me.LblStato)
        Me.PnlSfondo.Location = New System.Drawing.Point(0, 2)
        Me.PnlSfondo.Name = "PnlSfondo"
        Me.PnlSfondo.Size = New System.Drawing.Size(1024, 707)
        Me.PnlSfondo.TabIndex = 168
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Silver
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LbSettaggi, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LbUscita, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.LbMappa, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LbMonitor, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LbCalibra, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LbDiagnosi, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LbOpen, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LbSalva, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 8)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 159.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(129, 707)
        Me.TableLayoutPanel2.TabIndex = 256
        '
        'LbSettaggi
        '
        Me.LbSettaggi.BackColor = System.Drawing.Color.Transparent
        Me.LbSettaggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbSettaggi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbSettaggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSettaggi.Location = New System.Drawing.Point(5, 2)
        Me.LbSettaggi.Name = "LbSettaggi"
        Me.LbSettaggi.Size = New System.Drawing.Size(119, 66)
        Me.LbSettaggi.TabIndex = 222
        Me.LbSettaggi.Text = "Settaggi"
        Me.LbSettaggi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUscita
        '
        Me.LbUscita.BackColor = System.Drawing.Color.Transparent
        Me.LbUscita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbUscita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbUscita.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUscita.Location = New System.Drawing.Point(5, 478)
        Me.LbUscita.Name = "LbUscita"
        Me.LbUscita.Size = New System.Drawing.Size(119, 66)
        Me.LbUscita.TabIndex = 255
        Me.LbUscita.Text = "Uscita"
        Me.LbUscita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMappa
        '
        Me.LbMappa.BackColor = System.Drawing.Color.Transparent
        Me.LbMappa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbMappa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbMappa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMappa.Location = New System.Drawing.Point(5, 70)
        Me.LbMappa.Name = "LbMappa"
        Me.LbMappa.Size = New System.Drawing.Size(119, 66)
        Me.LbMappa.TabIndex = 220
        Me.LbMappa.Text = "Mappa"
        Me.LbMappa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbMonitor
        '
        Me.LbMonitor.BackColor = System.Drawing.Color.Transparent
        Me.LbMonitor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbMonitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMonitor.Location = New System.Drawing.Point(5, 138)
        Me.LbMonitor.Name = "LbMonitor"
        Me.LbMonitor.Size = New System.Drawing.Size(119, 66)
        Me.LbMonitor.TabIndex = 207
        Me.LbMonitor.Text = "Monitor"
        Me.LbMonitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbCalibra
        '
        Me.LbCalibra.BackColor = System.Drawing.Color.Transparent
        Me.LbCalibra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbCalibra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbCalibra.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCalibra.Location = New System.Drawing.Point(5, 274)
        Me.LbCalibra.Name = "LbCalibra"
        Me.LbCalibra.Size = New System.Drawing.Size(119, 66)
        Me.LbCalibra.TabIndex = 223
        Me.LbCalibra.Text = "Calibra"
        Me.LbCalibra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbDiagnosi
        '
        Me.LbDiagnosi.BackColor = System.Drawing.Color.Transparent
        Me.LbDiagnosi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbDiagnosi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbDiagnosi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDiagnosi.Location = New System.Drawing.Point(5, 206)
        Me.LbDiagnosi.Name = "LbDiagnosi"
        Me.LbDiagnosi.Size = New System.Drawing.Size(119, 66)
        Me.LbDiagnosi.TabIndex = 221
        Me.LbDiagnosi.Text = "Diagnosi"
        Me.LbDiagnosi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbOpen
        '
        Me.LbOpen.BackColor = System.Drawing.Color.Transparent
        Me.LbOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOpen.Location = New System.Drawing.Point(5, 342)
        Me.LbOpen.Name = "LbOpen"
        Me.LbOpen.Size = New System.Drawing.Size(119, 66)
        Me.LbOpen.TabIndex = 224
        Me.LbOpen.Text = "Invia"
        Me.LbOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbSalva
        '
        Me.LbSalva.BackColor = System.Drawing.Color.Transparent
        Me.LbSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbSalva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSalva.Location = New System.Drawing.Point(5, 410)
        Me.LbSalva.Name = "LbSalva"
        Me.LbSalva.Size = New System.Drawing.Size(119, 66)
        Me.LbSalva.TabIndex = 225
        Me.LbSalva.Text = "Ricevi"
        Me.LbSalva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 549)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 153)
        Me.Panel1.TabIndex = 256
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrTrans, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrAcc, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrRMin, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrBoost, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrSV, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(119, 153)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblStrTrans
        '
        Me.LblStrTrans.AutoEllipsis = True
        Me.LblStrTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStrTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrTrans.Location = New System.Drawing.Point(3, 120)
        Me.LblStrTrans.Name = "LblStrTrans"
        Me.LblStrTrans.Size = New System.Drawing.Size(113, 33)
        Me.LblStrTrans.TabIndex = 4
        Me.LblStrTrans.Text = "Transitori"
        Me.LblStrTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStrAcc
        '
        Me.LblStrAcc.AutoEllipsis = True
        Me.LblStrAcc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStrAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrAcc.Location = New System.Drawing.Point(3, 0)
        Me.LblStrAcc.Name = "LblStrAcc"
        Me.LblStrAcc.Size = New System.Drawing.Size(113, 30)
        Me.LblStrAcc.TabIndex = 0
        Me.LblStrAcc.Text = "Accelerazione"
        Me.LblStrAcc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStrRMin
        '
        Me.LblStrRMin.AutoEllipsis = True
        Me.LblStrRMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStrRMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrRMin.Location = New System.Drawing.Point(3, 30)
        Me.LblStrRMin.Name = "LblStrRMin"
        Me.LblStrRMin.Size = New System.Drawing.Size(113, 30)
        Me.LblStrRMin.TabIndex = 1
        Me.LblStrRMin.Text = "Rip. Minimo"
        Me.LblStrRMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStrBoost
        '
        Me.LblStrBoost.AutoEllipsis = True
        Me.LblStrBoost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStrBoost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrBoost.Location = New System.Drawing.Point(3, 60)
        Me.LblStrBoost.Name = "LblStrBoost"
        Me.LblStrBoost.Size = New System.Drawing.Size(113, 30)
        Me.LblStrBoost.TabIndex = 2
        Me.LblStrBoost.Text = "Overboost"
        Me.LblStrBoost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStrSV
        '
        Me.LblStrSV.AutoEllipsis = True
        Me.LblStrSV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStrSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrSV.Location = New System.Drawing.Point(3, 90)
        Me.LblStrSV.Name = "LblStrSV"
        Me.LblStrSV.Size = New System.Drawing.Size(113, 30)
        Me.LblStrSV.TabIndex = 3
        Me.LblStrSV.Text = "2 Fuel"
        Me.LblStrSV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRpm
        '
        Me.LblRpm.AutoEllipsis = True
        Me.LblRpm.BackColor = System.Drawing.Color.Transparent
        Me.LblRpm.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRpm.Location = New System.Drawing.Point(726, 650)
        Me.LblRpm.Name = "LblRpm"
        Me.LblRpm.Size = New System.Drawing.Size(129, 33)
        Me.LblRpm.TabIndex = 254
        Me.LblRpm.Text = "RPM"
        Me.LblRpm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtRpmMain
        '
        Me.TxtRpmMain.BackColor = System.Drawing.Color.Black
        Me.TxtRpmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRpmMain.ForeColor = System.Drawing.Color.Lime
        Me.TxtRpmMain.Location = New System.Drawing.Point(725, 610)
        Me.TxtRpmMain.Name = "TxtRpmMain"
        Me.TxtRpmMain.Size = New System.Drawing.Size(132, 40)
        Me.TxtRpmMain.TabIndex = 253
        Me.TxtRpmMain.Text = "8.888"
        Me.TxtRpmMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtBattMain
        '
        Me.TxtBattMain.BackColor = System.Drawing.Color.Black
        Me.TxtBattMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBattMain.ForeColor = System.Drawing.Color.Lime
        Me.TxtBattMain.Location = New System.Drawing.Point(619, 610)
        Me.TxtBattMain.Name = "TxtBattMain"
        Me.TxtBattMain.Size = New System.Drawing.Size(84, 40)
        Me.TxtBattMain.TabIndex = 252
        Me.TxtBattMain.Text = "1.88"
        Me.TxtBattMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTempMain
        '
        Me.TxtTempMain.BackColor = System.Drawing.Color.Black
        Me.TxtTempMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTempMain.ForeColor = System.Drawing.Color.Lime
        Me.TxtTempMain.Location = New System.Drawing.Point(513, 610)
        Me.TxtTempMain.Name = "TxtTempMain"
        Me.TxtTempMain.Size = New System.Drawing.Size(84, 40)
        Me.TxtTempMain.TabIndex = 251
        Me.TxtTempMain.Text = "1.88"
        Me.TxtTempMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPressMain
        '
        Me.TxtPressMain.BackColor = System.Drawing.Color.Black
        Me.TxtPressMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPressMain.ForeColor = System.Drawing.Color.Lime
        Me.TxtPressMain.Location = New System.Drawing.Point(407, 610)
        Me.TxtPressMain.Name = "TxtPressMain"
        Me.TxtPressMain.Size = New System.Drawing.Size(84, 40)
        Me.TxtPressMain.TabIndex = 250
        Me.TxtPressMain.Text = "1.88"
        Me.TxtPressMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEcuInfo2
        '
        Me.LblEcuInfo2.BackColor = System.Drawing.Color.Black
        Me.LblEcuInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEcuInfo2.ForeColor = System.Drawing.Color.Cyan
        Me.LblEcuInfo2.Location = New System.Drawing.Point(856, 50)
        Me.LblEcuInfo2.Name = "LblEcuInfo2"
        Me.LblEcuInfo2.Size = New System.Drawing.Size(147, 51)
        Me.LblEcuInfo2.TabIndex = 249
        Me.LblEcuInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBatt
        '
        Me.LblBatt.AutoEllipsis = True
        Me.LblBatt.BackColor = System.Drawing.Color.Transparent
        Me.LblBatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBatt.Location = New System.Drawing.Point(622, 650)
        Me.LblBatt.Name = "LblBatt"
        Me.LblBatt.Size = New System.Drawing.Size(80, 33)
        Me.LblBatt.TabIndex = 248
        Me.LblBatt.Text = "V. Batt"
        Me.LblBatt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTemp
        '
        Me.LblTemp.AutoEllipsis = True
        Me.LblTemp.BackColor = System.Drawing.Color.Transparent
        Me.LblTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemp.Location = New System.Drawing.Point(517, 650)
        Me.LblTemp.Name = "LblTemp"
        Me.LblTemp.Size = New System.Drawing.Size(80, 33)
        Me.LblTemp.TabIndex = 247
        Me.LblTemp.Text = "Temperatura"
        Me.LblTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPress
        '
        Me.LblPress.AutoEllipsis = True
        Me.LblPress.BackColor = System.Drawing.Color.Transparent
        Me.LblPress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPress.Location = New System.Drawing.Point(411, 650)
        Me.LblPress.Name = "LblPress"
        Me.LblPress.Size = New System.Drawing.Size(80, 33)
        Me.LblPress.TabIndex = 246
        Me.LblPress.Text = "Pressione"
        Me.LblPress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTipoInj
        '
        Me.LblTipoInj.BackColor = System.Drawing.Color.White
        Me.LblTipoInj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTipoInj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblTipoInj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoInj.ForeColor = System.Drawing.Color.Black
        Me.LblTipoInj.Location = New System.Drawing.Point(135, 609)
        Me.LblTipoInj.Name = "LblTipoInj"
        Me.LblTipoInj.Size = New System.Drawing.Size(250, 28)
        Me.LblTipoInj.TabIndex = 244
        Me.LblTipoInj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTimer
        '
        Me.PanelTimer.BackColor = System.Drawing.Color.Black
        Me.PanelTimer.Controls.Add(Me.LblTGpl)
        Me.PanelTimer.Controls.Add(Me.LblTBenz)
        Me.PanelTimer.Controls.Add(Me.LblTimerGpl)
        Me.PanelTimer.Controls.Add(Me.LblTimerBenz)
        Me.PanelTimer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelTimer.Location = New System.Drawing.Point(858, 482)
        Me.PanelTimer.Name = "PanelTimer"
        Me.PanelTimer.Size = New System.Drawing.Size(147, 50)
        Me.PanelTimer.TabIndex = 243
        '
        'LblTGpl
        '
        Me.LblTGpl.AutoSize = True
        Me.LblTGpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTGpl.ForeColor = System.Drawing.Color.Aquamarine
        Me.LblTGpl.Location = New System.Drawing.Point(7, 26)
        Me.LblTGpl.Name = "LblTGpl"
        Me.LblTGpl.Size = New System.Drawing.Size(42, 13)
        Me.LblTGpl.TabIndex = 115
        Me.LblTGpl.Text = "T. Gpl"
        '
        'LblTBenz
        '
        Me.LblTBenz.AutoSize = True
        Me.LblTBenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTBenz.ForeColor = System.Drawing.Color.Aquamarine
        Me.LblTBenz.Location = New System.Drawing.Point(6, 4)
        Me.LblTBenz.Name = "LblTBenz"
        Me.LblTBenz.Size = New System.Drawing.Size(51, 13)
        Me.LblTBenz.TabIndex = 114
        Me.LblTBenz.Text = "T. Benz"
        '
        'LblTimerGpl
        '
        Me.LblTimerGpl.BackColor = System.Drawing.Color.Transparent
        Me.LblTimerGpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTimerGpl.ForeColor = System.Drawing.Color.Lime
        Me.LblTimerGpl.Location = New System.Drawing.Point(64, 24)
        Me.LblTimerGpl.Name = "LblTimerGpl"
        Me.LblTimerGpl.Size = New System.Drawing.Size(73, 17)
        Me.LblTimerGpl.TabIndex = 113
        Me.LblTimerGpl.Text = "0:00"
        Me.LblTimerGpl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTimerBenz
        '
        Me.LblTimerBenz.BackColor = System.Drawing.Color.Transparent
        Me.LblTimerBenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTimerBenz.ForeColor = System.Drawing.Color.Lime
        Me.LblTimerBenz.Location = New System.Drawing.Point(64, 3)
        Me.LblTimerBenz.Name = "LblTimerBenz"
        Me.LblTimerBenz.Size = New System.Drawing.Size(73, 17)
        Me.LblTimerBenz.TabIndex = 112
        Me.LblTimerBenz.Text = "0:00"
        Me.LblTimerBenz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicBarInjG0
        '
        Me.PicBarInjG0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjG0.Image = CType(resources.GetObject("PicBarInjG0.Image"), System.Drawing.Image)
        Me.PicBarInjG0.Location = New System.Drawing.Point(226, 672)
        Me.PicBarInjG0.Name = "PicBarInjG0"
        Me.PicBarInjG0.Size = New System.Drawing.Size(160, 28)
        Me.PicBarInjG0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBarInjG0.TabIndex = 241
        Me.PicBarInjG0.TabStop = False
        '
        'TjGpl0
        '
        Me.TjGpl0.BackColor = System.Drawing.Color.Black
        Me.TjGpl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjGpl0.ForeColor = System.Drawing.Color.Lime
        Me.TjGpl0.Location = New System.Drawing.Point(135, 672)
        Me.TjGpl0.Name = "TjGpl0"
        Me.TjGpl0.Size = New System.Drawing.Size(85, 29)
        Me.TjGpl0.TabIndex = 240
        Me.TjGpl0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TjBenz0
        '
        Me.TjBenz0.BackColor = System.Drawing.Color.Black
        Me.TjBenz0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TjBenz0.ForeColor = System.Drawing.Color.Lime
        Me.TjBenz0.Location = New System.Drawing.Point(135, 640)
        Me.TjBenz0.Name = "TjBenz0"
        Me.TjBenz0.Size = New System.Drawing.Size(85, 29)
        Me.TjBenz0.TabIndex = 239
        Me.TjBenz0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicBarInjB0
        '
        Me.PicBarInjB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBarInjB0.Image = CType(resources.GetObject("PicBarInjB0.Image"), System.Drawing.Image)
        Me.PicBarInjB0.Location = New System.Drawing.Point(226, 641)
        Me.PicBarInjB0.Name = "PicBarInjB0"
        Me.PicBarInjB0.Size = New System.Drawing.Size(160, 28)
        Me.PicBarInjB0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBarInjB0.TabIndex = 238
        Me.PicBarInjB0.TabStop = False
        '
        'PanelObd
        '
        Me.PanelObd.BackColor = System.Drawing.Color.Black
        Me.PanelObd.Controls.Add(Me.LblMed)
        Me.PanelObd.Controls.Add(Me.LblIst)
        Me.PanelObd.Controls.Add(Me.LblOBDL2)
        Me.PanelObd.Controls.Add(Me.LblOBDV2)
        Me.PanelObd.Controls.Add(Me.LblBank2)
        Me.PanelObd.Controls.Add(Me.LblOBDL1)
        Me.PanelObd.Controls.Add(Me.LblOBDV1)
        Me.PanelObd.Controls.Add(Me.LblBank1)
        Me.PanelObd.Location = New System.Drawing.Point(860, 310)
        Me.PanelObd.Name = "PanelObd"
        Me.PanelObd.Size = New System.Drawing.Size(145, 151)
        Me.PanelObd.TabIndex = 236
        '
        'LblMed
        '
        Me.LblMed.AutoSize = True
        Me.LblMed.BackColor = System.Drawing.Color.Black
        Me.LblMed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMed.ForeColor = System.Drawing.Color.Red
        Me.LblMed.Location = New System.Drawing.Point(103, 6)
        Me.LblMed.Name = "LblMed"
        Me.LblMed.Size = New System.Drawing.Size(34, 15)
        Me.LblMed.TabIndex = 121
        Me.LblMed.Text = "Medi"
        Me.LblMed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblIst
        '
        Me.LblIst.AutoSize = True
        Me.LblIst.BackColor = System.Drawing.Color.Black
        Me.LblIst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIst.ForeColor = System.Drawing.Color.Lime
        Me.LblIst.Location = New System.Drawing.Point(7, 6)
        Me.LblIst.Name = "LblIst"
        Me.LblIst.Size = New System.Drawing.Size(63, 15)
        Me.LblIst.TabIndex = 120
        Me.LblIst.Text = "Istantanei"
        Me.LblIst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblOBDL2
        '
        Me.LblOBDL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOBDL2.BackColor = System.Drawing.Color.Black
        Me.LblOBDL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBDL2.ForeColor = System.Drawing.Color.Red
        Me.LblOBDL2.Location = New System.Drawing.Point(75, 116)
        Me.LblOBDL2.Name = "LblOBDL2"
        Me.LblOBDL2.Size = New System.Drawing.Size(60, 20)
        Me.LblOBDL2.TabIndex = 119
        Me.LblOBDL2.Text = "0"
        Me.LblOBDL2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOBDV2
        '
        Me.LblOBDV2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblOBDV2.BackColor = System.Drawing.Color.Black
        Me.LblOBDV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBDV2.ForeColor = System.Drawing.Color.Lime
        Me.LblOBDV2.Location = New System.Drawing.Point(9, 116)
        Me.LblOBDV2.Name = "LblOBDV2"
        Me.LblOBDV2.Size = New System.Drawing.Size(56, 20)
        Me.LblOBDV2.TabIndex = 118
        Me.LblOBDV2.Text = "0"
        Me.LblOBDV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBank2
        '
        Me.LblBank2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblBank2.BackColor = System.Drawing.Color.Black
        Me.LblBank2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBank2.ForeColor = System.Drawing.Color.Cyan
        Me.LblBank2.Location = New System.Drawing.Point(6, 89)
        Me.LblBank2.Name = "LblBank2"
        Me.LblBank2.Size = New System.Drawing.Size(135, 15)
        Me.LblBank2.TabIndex = 117
        Me.LblBank2.Text = "Bancata 2"
        Me.LblBank2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOBDL1
        '
        Me.LblOBDL1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOBDL1.BackColor = System.Drawing.Color.Black
        Me.LblOBDL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBDL1.ForeColor = System.Drawing.Color.Red
        Me.LblOBDL1.Location = New System.Drawing.Point(92, 58)
        Me.LblOBDL1.Name = "LblOBDL1"
        Me.LblOBDL1.Size = New System.Drawing.Size(42, 20)
        Me.LblOBDL1.TabIndex = 116
        Me.LblOBDL1.Text = "0"
        Me.LblOBDL1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOBDV1
        '
        Me.LblOBDV1.BackColor = System.Drawing.Color.Black
        Me.LblOBDV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBDV1.ForeColor = System.Drawing.Color.Lime
        Me.LblOBDV1.Location = New System.Drawing.Point(9, 58)
        Me.LblOBDV1.Name = "LblOBDV1"
        Me.LblOBDV1.Size = New System.Drawing.Size(56, 20)
        Me.LblOBDV1.TabIndex = 115
        Me.LblOBDV1.Text = "0"
        Me.LblOBDV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBank1
        '
        Me.LblBank1.BackColor = System.Drawing.Color.Black
        Me.LblBank1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBank1.ForeColor = System.Drawing.Color.Cyan
        Me.LblBank1.Location = New System.Drawing.Point(6, 30)
        Me.LblBank1.Name = "LblBank1"
        Me.LblBank1.Size = New System.Drawing.Size(135, 15)
        Me.LblBank1.TabIndex = 114
        Me.LblBank1.Text = "Bancata 1"
        Me.LblBank1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEcuInfo
        '
        Me.LblEcuInfo.BackColor = System.Drawing.Color.Black
        Me.LblEcuInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEcuInfo.ForeColor = System.Drawing.Color.Cyan
        Me.LblEcuInfo.Location = New System.Drawing.Point(857, 9)
        Me.LblEcuInfo.Name = "LblEcuInfo"
        Me.LblEcuInfo.Size = New System.Drawing.Size(145, 28)
        Me.LblEcuInfo.TabIndex = 235
        Me.LblEcuInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicCommutatore
        '
        Me.PicCommutatore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicCommutatore.BackColor = System.Drawing.Color.Transparent
        Me.PicCommutatore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCommutatore.Image = CType(resources.GetObject("PicCommutatore.Image"), System.Drawing.Image)
        Me.PicCommutatore.Location = New System.Drawing.Point(863, 610)
        Me.PicCommutatore.Name = "PicCommutatore"
        Me.PicCommutatore.Size = New System.Drawing.Size(138, 81)
        Me.PicCommutatore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCommutatore.TabIndex = 230
        Me.PicCommutatore.TabStop = False
        '
        'PanelSpia
        '
        Me.PanelSpia.Controls.Add(Me.Label5)
        Me.PanelSpia.Controls.Add(Me.Button1)
        Me.PanelSpia.Controls.Add(Me.TextBox1)
        Me.PanelSpia.Location = New System.Drawing.Point(895, 8)
        Me.PanelSpia.Name = "PanelSpia"
        Me.PanelSpia.Size = New System.Drawing.Size(84, 22)
        Me.PanelSpia.TabIndex = 229
        Me.PanelSpia.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "Spie"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(57, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 23)
        Me.Button1.TabIndex = 231
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(32, 1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(25, 20)
        Me.TextBox1.TabIndex = 230
        Me.TextBox1.Text = "10"
        '
        'PanelGamma
        '
        Me.PanelGamma.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGamma.BackColor = System.Drawing.Color.Black
        Me.PanelGamma.Controls.Add(Me.Label4)
        Me.PanelGamma.Controls.Add(Me.Label3)
        Me.PanelGamma.Controls.Add(Me.Label1)
        Me.PanelGamma.Controls.Add(Me.Label2)
        Me.PanelGamma.Controls.Add(Me.LblLambda1)
        Me.PanelGamma.Controls.Add(Me.LblLambda2)
        Me.PanelGamma.Location = New System.Drawing.Point(860, 244)
        Me.PanelGamma.Name = "PanelGamma"
        Me.PanelGamma.Size = New System.Drawing.Size(144, 51)
        Me.PanelGamma.TabIndex = 228
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Cyan
        Me.Label4.Location = New System.Drawing.Point(0, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 17)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "T.Gas"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Cyan
        Me.Label3.Location = New System.Drawing.Point(1, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 17)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "P.MAP"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Cyan
        Me.Label1.Location = New System.Drawing.Point(-9, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "l2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Cyan
        Me.Label2.Location = New System.Drawing.Point(-9, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "l1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLambda1
        '
        Me.LblLambda1.AutoSize = True
        Me.LblLambda1.BackColor = System.Drawing.Color.Black
        Me.LblLambda1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLambda1.ForeColor = System.Drawing.Color.Lime
        Me.LblLambda1.Location = New System.Drawing.Point(40, 2)
        Me.LblLambda1.Name = "LblLambda1"
        Me.LblLambda1.Size = New System.Drawing.Size(24, 25)
        Me.LblLambda1.TabIndex = 111
        Me.LblLambda1.Text = "0"
        '
        'LblLambda2
        '
        Me.LblLambda2.AutoSize = True
        Me.LblLambda2.BackColor = System.Drawing.Color.Black
        Me.LblLambda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLambda2.ForeColor = System.Drawing.Color.Red
        Me.LblLambda2.Location = New System.Drawing.Point(40, 25)
        Me.LblLambda2.Name = "LblLambda2"
        Me.LblLambda2.Size = New System.Drawing.Size(24, 25)
        Me.LblLambda2.TabIndex = 112
        Me.LblLambda2.Text = "0"
        '
        'PanelSpie
        '
        Me.PanelSpie.BackColor = System.Drawing.Color.Black
        Me.PanelSpie.Controls.Add(Me.sp2)
        Me.PanelSpie.Controls.Add(Me.sp4)
        Me.PanelSpie.Controls.Add(Me.sp3)
        Me.PanelSpie.Controls.Add(Me.Sp1)
        Me.PanelSpie.Location = New System.Drawing.Point(857, 539)
        Me.PanelSpie.Name = "PanelSpie"
        Me.PanelSpie.Size = New System.Drawing.Size(148, 46)
        Me.PanelSpie.TabIndex = 217
        '
        'sp2
        '
        Me.sp2.BackColor = System.Drawing.Color.DimGray
        Me.sp2.Image = CType(resources.GetObject("sp2.Image"), System.Drawing.Image)
        Me.sp2.Location = New System.Drawing.Point(37, 4)
        Me.sp2.Name = "sp2"
        Me.sp2.Size = New System.Drawing.Size(36, 36)
        Me.sp2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sp2.TabIndex = 127
        Me.sp2.TabStop = False
        '
        'sp4
        '
        Me.sp4.BackColor = System.Drawing.Color.DimGray
        Me.sp4.Image = CType(resources.GetObject("sp4.Image"), System.Drawing.Image)
        Me.sp4.Location = New System.Drawing.Point(109, 4)
        Me.sp4.Name = "sp4"
        Me.sp4.Size = New System.Drawing.Size(36, 36)
        Me.sp4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sp4.TabIndex = 126
        Me.sp4.TabStop = False
        '
        'sp3
        '
        Me.sp3.BackColor = System.Drawing.Color.DimGray
        Me.sp3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sp3.Image = CType(resources.GetObject("sp3.Image"), System.Drawing.Image)
        Me.sp3.Location = New System.Drawing.Point(73, 4)
        Me.sp3.Name = "sp3"
        Me.sp3.Size = New System.Drawing.Size(36, 36)
        Me.sp3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sp3.TabIndex = 125
        Me.sp3.TabStop = False
        '
        'Sp1
        '
        Me.Sp1.BackColor = System.Drawing.Color.DimGray
        Me.Sp1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sp1.Image = CType(resources.GetObject("Sp1.Image"), System.Drawing.Image)
        Me.Sp1.Location = New System.Drawing.Point(1, 4)
        Me.Sp1.Name = "Sp1"
        Me.Sp1.Size = New System.Drawing.Size(36, 36)
        Me.Sp1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Sp1.TabIndex = 124
        Me.Sp1.TabStop = False
        '
        'PanelFrame
        '
        Me.PanelFrame.BackColor = System.Drawing.Color.Gray
        Me.PanelFrame.Controls.Add(Me.PanelPrincipale)
        Me.PanelFrame.Location = New System.Drawing.Point(129, 7)
        Me.PanelFrame.Name = "PanelFrame"
        Me.PanelFrame.Size = New System.Drawing.Size(727, 581)
        Me.PanelFrame.TabIndex = 219
        '
        'PanelPrincipale
        '
        Me.PanelPrincipale.BackColor = System.Drawing.Color.DimGray
        Me.PanelPrincipale.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelPrincipale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrincipale.Location = New System.Drawing.Point(0, 0)
        Me.PanelPrincipale.Name = "PanelPrincipale"
        Me.PanelPrincipale.Size = New System.Drawing.Size(727, 581)
        Me.PanelPrincipale.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PicMonitor1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PicLambda, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PicMonitor3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PicMonitor2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(727, 581)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PicMonitor1
        '
        Me.PicMonitor1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicMonitor1.Image = CType(resources.GetObject("PicMonitor1.Image"), System.Drawing.Image)
        Me.PicMonitor1.Location = New System.Drawing.Point(3, 3)
        Me.PicMonitor1.Name = "PicMonitor1"
        Me.PicMonitor1.Size = New System.Drawing.Size(357, 284)
        Me.PicMonitor1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMonitor1.TabIndex = 0
        Me.PicMonitor1.TabStop = False
        '
        'PicLambda
        '
        Me.PicLambda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicLambda.Image = CType(resources.GetObject("PicLambda.Image"), System.Drawing.Image)
        Me.PicLambda.Location = New System.Drawing.Point(366, 293)
        Me.PicLambda.Name = "PicLambda"
        Me.PicLambda.Size = New System.Drawing.Size(358, 285)
        Me.PicLambda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLambda.TabIndex = 1
        Me.PicLambda.TabStop = False
        '
        'PicMonitor3
        '
        Me.PicMonitor3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicMonitor3.Image = CType(resources.GetObject("PicMonitor3.Image"), System.Drawing.Image)
        Me.PicMonitor3.Location = New System.Drawing.Point(3, 293)
        Me.PicMonitor3.Name = "PicMonitor3"
        Me.PicMonitor3.Size = New System.Drawing.Size(357, 285)
        Me.PicMonitor3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMonitor3.TabIndex = 1
        Me.PicMonitor3.TabStop = False
        '
        'PicMonitor2
        '
        Me.PicMonitor2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicMonitor2.Image = CType(resources.GetObject("PicMonitor2.Image"), System.Drawing.Image)
        Me.PicMonitor2.Location = New System.Drawing.Point(366, 3)
        Me.PicMonitor2.Name = "PicMonitor2"
        Me.PicMonitor2.Size = New System.Drawing.Size(358, 284)
        Me.PicMonitor2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMonitor2.TabIndex = 1
        Me.PicMonitor2.TabStop = False
        '
        'LblInfo
        '
        Me.LblInfo.BackColor = System.Drawing.Color.DimGray
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.ForeColor = System.Drawing.Color.Cyan
        Me.LblInfo.Location = New System.Drawing.Point(857, 163)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(144, 61)
        Me.LblInfo.TabIndex = 218
        '
        'LblStato
        '
        Me.LblStato.AutoEllipsis = True
        Me.LblStato.BackColor = System.Drawing.Color.Transparent
        Me.LblStato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStato.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStato.ForeColor = System.Drawing.Color.Blue
        Me.LblStato.Location = New System.Drawing.Point(858, 113)
        Me.LblStato.Name = "LblStato"
        Me.LblStato.Size = New System.Drawing.Size(144, 40)
        Me.LblStato.TabIndex = 216
        Me.LblStato.Text = "OFF"
        Me.LblStato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "TGENA.png")
        Me.ImageList1.Images.SetKeyName(1, "TGENB.png")
        Me.ImageList1.Images.SetKeyName(2, "AlterA.png")
        Me.ImageList1.Images.SetKeyName(3, "AlterB.png")
        Me.ImageList1.Images.SetKeyName(4, "TOBBDA.png")
        Me.ImageList1.Images.SetKeyName(5, "TOBBDB.png")
        Me.ImageList1.Images.SetKeyName(6, "TRPMA.png")
        Me.ImageList1.Images.SetKeyName(7, "TRPMB.png")
        '
        'OParDialog
        '
        Me.OParDialog.DefaultExt = "eis"
        Me.OParDialog.Filter = "File Eis|*.eis"
        Me.OParDialog.Title = "Apri"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 687)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 250
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(993, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "S/N 000000-0"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1008, 709)
        Me.Controls.Add(Me.PnlSfondo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pegasus"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlSfondo.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PanelTimer.ResumeLayout(False)
        Me.PanelTimer.PerformLayout()
        CType(Me.PicBarInjG0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBarInjB0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelObd.ResumeLayout(False)
        Me.PanelObd.PerformLayout()
        CType(Me.PicCommutatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSpia.ResumeLayout(False)
        Me.PanelSpia.PerformLayout()
        Me.PanelGamma.ResumeLayout(False)
        Me.PanelGamma.PerformLayout()
        Me.PanelSpie.ResumeLayout(False)
        CType(Me.sp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFrame.ResumeLayout(False)
        Me.PanelPrincipale.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PicMonitor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLambda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMonitor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMonitor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
