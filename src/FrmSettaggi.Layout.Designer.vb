Partial Class FrmSettaggi
    Inherits System.Windows.Forms.Form

    'NOTE: L'elemento della procedura che segue è richiesto da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.LblSetInfo1 = New System.Windows.Forms.Label
        Me.BtnReset = New System.Windows.Forms.Button
        Me.BtnSetExit = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LblMult = New System.Windows.Forms.Label
        Me.LTempoMin = New System.Windows.Forms.Label
        Me.LblTipoInj = New System.Windows.Forms.Label
        Me.LblLivello = New System.Windows.Forms.Label
        Me.LTipoCalcolo = New System.Windows.Forms.Label
        Me.CmbIniettore = New System.Windows.Forms.ComboBox
        Me.CmbLivello = New System.Windows.Forms.ComboBox
        Me.CmbRpm = New System.Windows.Forms.ComboBox
        Me.TxtRpmMult = New System.Windows.Forms.NumericUpDown
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.TxtRpmTime = New System.Windows.Forms.NumericUpDown
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbMixFull = New System.Windows.Forms.ComboBox
        Me.LblMinTime = New System.Windows.Forms.Label
        Me.LbModalita = New System.Windows.Forms.Label
        Me.LblTempMin = New System.Windows.Forms.Label
        Me.LblDisattivazione = New System.Windows.Forms.Label
        Me.CmbModComm = New System.Windows.Forms.ComboBox
        Me.LblRitardo = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.TxtMinTime = New System.Windows.Forms.NumericUpDown
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.TxtTempMin = New System.Windows.Forms.NumericUpDown
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.TxtDisattivazione = New System.Windows.Forms.NumericUpDown
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.TxtRitardo = New System.Windows.Forms.NumericUpDown
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.LblDeltaTemp = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label53 = New System.Windows.Forms.Label
        Me.TxtDeltaTemp = New System.Windows.Forms.NumericUpDown
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LblCommCaldo = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.CmbCommCaldo = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtCommCaldo = New System.Windows.Forms.NumericUpDown
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbObdType = New System.Windows.Forms.ComboBox
        Me.LblObdType = New System.Windows.Forms.Label
        Me.CmbOBD = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CmbObdErrori = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LbCorrTemp10 = New System.Windows.Forms.Label
        Me.LbCorrTemp9 = New System.Windows.Forms.Label
        Me.LbCorrTemp8 = New System.Windows.Forms.Label
        Me.LbCorrTemp7 = New System.Windows.Forms.Label
        Me.TxCorrTemp10 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp9 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp8 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp7 = New System.Windows.Forms.TextBox
        Me.LbCorrTemp6 = New System.Windows.Forms.Label
        Me.LbCorrTemp5 = New System.Windows.Forms.Label
        Me.LbCorrTemp4 = New System.Windows.Forms.Label
        Me.LbCorrTemp3 = New System.Windows.Forms.Label
        Me.LbCorrTemp2 = New System.Windows.Forms.Label
        Me.LbCorrTemp1 = New System.Windows.Forms.Label
        Me.ChkCorrTemp = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TxCorrTemp6 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp3 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp1 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp4 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp5 = New System.Windows.Forms.TextBox
        Me.TxCorrTemp2 = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TxtCorrBanc2 = New System.Windows.Forms.NumericUpDown
        Me.LblCorrBank2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtContribIsteresi = New System.Windows.Forms.NumericUpDown
        Me.LblContribIsteresi = New System.Windows.Forms.Label
        Me.LblContrScompenso = New System.Windows.Forms.Label
        Me.ChkContributo = New System.Windows.Forms.CheckBox
        Me.TxtContrRPMMin = New System.Windows.Forms.NumericUpDown
        Me.LblContrRPMMin = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TxtContrTInjMin = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.LblContrTInjMin = New System.Windows.Forms.Label
        Me.TxtContrTBenz = New System.Windows.Forms.NumericUpDown
        Me.TxtContrScompenso = New System.Windows.Forms.NumericUpDown
        Me.LblContrTBenz = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LbCorrPress14 = New System.Windows.Forms.Label
        Me.TxCorrPress14 = New System.Windows.Forms.TextBox
        Me.LbCorrPress13 = New System.Windows.Forms.Label
        Me.TxCorrPress13 = New System.Windows.Forms.TextBox
        Me.LbCorrPress12 = New System.Windows.Forms.Label
        Me.TxCorrPress12 = New System.Windows.Forms.TextBox
        Me.LbCorrPress11 = New System.Windows.Forms.Label
        Me.TxCorrPress11 = New System.Windows.Forms.TextBox
        Me.LbCorrPress10 = New System.Windows.Forms.Label
        Me.TxCorrPress10 = New System.Windows.Forms.TextBox
        Me.LbCorrPress9 = New System.Windows.Forms.Label
        Me.TxCorrPress9 = New System.Windows.Forms.TextBox
        Me.LbCorrPress8 = New System.Windows.Forms.Label
        Me.TxCorrPress8 = New System.Windows.Forms.TextBox
        Me.LbCorrPress7 = New System.Windows.Forms.Label
        Me.LbCorrPress6 = New System.Windows.Forms.Label
        Me.LbCorrPress5 = New System.Windows.Forms.Label
        Me.LbCorrPress4 = New System.Windows.Forms.Label
        Me.LbCorrPress3 = New System.Windows.Forms.Label
        Me.LbCorrPress2 = New System.Windows.Forms.Label
        Me.ChkCorrPress = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TxCorrPress1 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.LbCorrPress1 = New System.Windows.Forms.Label
        Me.TxCorrPress7 = New System.Windows.Forms.TextBox
        Me.TxCorrPress4 = New System.Windows.Forms.TextBox
        Me.TxCorrPress2 = New System.Windows.Forms.TextBox
        Me.TxCorrPress5 = New System.Windows.Forms.TextBox
        Me.TxCorrPress6 = New System.Windows.Forms.TextBox
        Me.TxCorrPress3 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtRipristinoMin = New System.Windows.Forms.NumericUpDown
        Me.CmbRipristino = New System.Windows.Forms.ComboBox
        Me.LblRipristino = New System.Windows.Forms.Label
        Me.LblRitRipristino = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.LblRitBoostM = New System.Windows.Forms.Label
        Me.TxtRitBoost = New System.Windows.Forms.NumericUpDown
        Me.LblOverBoostM = New System.Windows.Forms.Label
        Me.TxtOverBoost = New System.Windows.Forms.NumericUpDown
        Me.LblOverBoost = New System.Windows.Forms.Label
        Me.LblRitBoost = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.TxtTempStrategia = New System.Windows.Forms.NumericUpDown
        Me.LblStrInj = New System.Windows.Forms.Label
        Me.TxtStrInj = New System.Windows.Forms.NumericUpDown
        Me.LblStrInjM = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LblStrRit = New System.Windows.Forms.Label
        Me.TxtStrRit = New System.Windows.Forms.NumericUpDown
        Me.LblTempStrategia = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.SVTempo = New System.Windows.Forms.NumericUpDown
        Me.ChkSV = New System.Windows.Forms.CheckBox
        Me.LblTime = New System.Windows.Forms.Label
        Me.SVAttesa = New System.Windows.Forms.NumericUpDown
        Me.SVNumGiri = New System.Windows.Forms.NumericUpDown
        Me.LblWait = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LblTrDelta = New System.Windows.Forms.Label
        Me.TxtTrDelta = New System.Windows.Forms.NumericUpDown
        Me.ChkTransitori = New System.Windows.Forms.CheckBox
        Me.TxtTrTempo = New System.Windows.Forms.NumericUpDown
        Me.LblTrTempo = New System.Windows.Forms.Label
        Me.LblTrTemp = New System.Windows.Forms.Label
        Me.TxtTrTemp = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.TrackTr = New System.Windows.Forms.TrackBar
        Me.LblTrCorr = New System.Windows.Forms.Label
        Me.LblCorrTr = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.CmbLedSet = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.LblStartStop = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.CmbAnticipo = New System.Windows.Forms.ComboBox
        Me.CmbStartStop = New System.Windows.Forms.ComboBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblObdCorr = New System.Windows.Forms.Label
        Me.CmbObdCorr = New System.Windows.Forms.ComboBox
        Me.TxtContrRPMMax = New System.Windows.Forms.NumericUpDown
        Me.LblSensPressGas = New System.Windows.Forms.Label
        Me.CmbSensPressGas = New System.Windows.Forms.ComboBox
        Me.LblSensPress = New System.Windows.Forms.Label
        Me.CmbSensPress = New System.Windows.Forms.ComboBox
        Me.LblSensTempGas = New System.Windows.Forms.Label
        Me.CmbSensTempGas = New System.Windows.Forms.ComboBox
        Me.LblSensTemp = New System.Windows.Forms.Label
        Me.CmbSensTemp = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LbSi = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.LblTipoGas = New System.Windows.Forms.Label
        Me.CmbTipoGas = New System.Windows.Forms.ComboBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.LblFGPress = New System.Windows.Forms.Label
        Me.TxtFGPress = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.LblFGTime = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.TxtFGTime = New System.Windows.Forms.NumericUpDown
        Me.TxtFGErr = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.LblFGErr = New System.Windows.Forms.Label
        Me.CmbFineGas = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.LblEmergenza = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.CmbEmergenza = New System.Windows.Forms.ComboBox
        Me.PanelMain.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TxtRpmMult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.TxtRpmTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.TxtMinTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.TxtTempMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.TxtDisattivazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.TxtRitardo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.TxtDeltaTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.TxtCommCaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.TxtCorrBanc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.TxtContribIsteresi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContrRPMMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContrTInjMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContrTBenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContrScompenso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.TxtRipristinoMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.TxtRitBoost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOverBoost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.TxtTempStrategia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStrInj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStrRit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.SVTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SVAttesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SVNumGiri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TxtTrDelta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackTr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtContrRPMMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.TxtFGPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFGTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFGErr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.PanelMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMain.Controls.Add(Me.LblSetInfo1)
        Me.PanelMain.Controls.Add(Me.BtnReset)
        Me.PanelMain.Controls.Add(Me.BtnSetExit)
        Me.PanelMain.Location = New System.Drawing.Point(1, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(722, 459)
        Me.PanelMain.TabIndex = 22
        '
        'LblSetInfo1
        '
        Me.LblSetInfo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSetInfo1.AutoSize = True
        Me.LblSetInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSetInfo1.ForeColor = System.Drawing.Color.DarkRed
        Me.LblSetInfo1.Location = New System.Drawing.Point(5, 437)
        Me.LblSetInfo1.Name = "LblSetInfo1"
        Me.LblSetInfo1.Size = New System.Drawing.Size(92, 18)
        Me.LblSetInfo1.TabIndex = 2
        Me.LblSetInfo1.Text = "LblSetInfo1"
        '
        'BtnReset
        '
        Me.BtnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(583, 423)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(134, 32)
        Me.BtnReset.TabIndex = 147
        Me.BtnReset.Text = "Reset to default"
        Me.BtnReset.UseVisualStyleBackColor = True
        Me.BtnReset.Visible = False
        '
        'BtnSetExit
        '
        Me.BtnSetExit.Location = New System.Drawing.Point(696, 460)
        Me.BtnSetExit.Name = "BtnSetExit"
        Me.BtnSetExit.Size = New System.Drawing.Size(88, 31)
        Me.BtnSetExit.TabIndex = 31
        Me.BtnSetExit.Text = "Annulla"
        Me.BtnSetExit.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(726, 422)
        Me.TabControl1.TabIndex = 23
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 36)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(718, 382)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Configurazione Iniziale"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblMult, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LTempoMin, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTipoInj, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLivello, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LTipoCalcolo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbIniettore, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLivello, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbRpm, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtRpmMult, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(712, 376)
        Me.TableLayoutPanel1.TabIndex = 148
        '
        'LblMult
        '
        Me.LblMult.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblMult.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMult.Location = New System.Drawing.Point(5, 313)
        Me.LblMult.Name = "LblMult"
        Me.LblMult.Size = New System.Drawing.Size(346, 50)
        Me.LblMult.TabIndex = 89
        Me.LblMult.Text = "Moltiplicatore RPM"
        Me.LblMult.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTempoMin
        '
        Me.LTempoMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LTempoMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTempoMin.Location = New System.Drawing.Point(5, 244)
        Me.LTempoMin.Name = "LTempoMin"
        Me.LTempoMin.Size = New System.Drawing.Size(346, 36)
        Me.LTempoMin.TabIndex = 88
        Me.LTempoMin.Text = "Tempo minimo"
        Me.LTempoMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTipoInj
        '
        Me.LblTipoInj.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblTipoInj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoInj.Location = New System.Drawing.Point(21, 8)
        Me.LblTipoInj.Name = "LblTipoInj"
        Me.LblTipoInj.Size = New System.Drawing.Size(313, 58)
        Me.LblTipoInj.TabIndex = 72
        Me.LblTipoInj.Text = "Tipo Iniettore"
        Me.LblTipoInj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLivello
        '
        Me.LblLivello.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblLivello.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLivello.Location = New System.Drawing.Point(21, 83)
        Me.LblLivello.Name = "LblLivello"
        Me.LblLivello.Size = New System.Drawing.Size(313, 58)
        Me.LblLivello.TabIndex = 85
        Me.LblLivello.Text = "Tipo Sensore Livello"
        Me.LblLivello.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTipoCalcolo
        '
        Me.LTipoCalcolo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LTipoCalcolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTipoCalcolo.Location = New System.Drawing.Point(21, 158)
        Me.LTipoCalcolo.Name = "LTipoCalcolo"
        Me.LTipoCalcolo.Size = New System.Drawing.Size(313, 58)
        Me.LTipoCalcolo.TabIndex = 87
        Me.LTipoCalcolo.Text = "Segnale RPM"
        Me.LTipoCalcolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbIniettore
        '
        Me.CmbIniettore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbIniettore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIniettore.FormattingEnabled = True
        Me.CmbIniettore.Location = New System.Drawing.Point(359, 27)
        Me.CmbIniettore.Name = "CmbIniettore"
        Me.CmbIniettore.Size = New System.Drawing.Size(346, 32)
        Me.CmbIniettore.TabIndex = 71
        '
        'CmbLivello
        '
        Me.CmbLivello.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbLivello.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLivello.FormattingEnabled = True
        Me.CmbLivello.Location = New System.Drawing.Point(359, 96)
        Me.CmbLivello.Name = "CmbLivello"
        Me.CmbLivello.Size = New System.Drawing.Size(346, 32)
        Me.CmbLivello.TabIndex = 84
        '
        'CmbRpm
        '
        Me.CmbRpm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbRpm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRpm.FormattingEnabled = True
        Me.CmbRpm.Location = New System.Drawing.Point(359, 177)
        Me.CmbRpm.Name = "CmbRpm"
        Me.CmbRpm.Size = New System.Drawing.Size(346, 32)
        Me.CmbRpm.TabIndex = 86
        '
        'TxtRpmMult
        '
        Me.TxtRpmMult.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtRpmMult.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtRpmMult.Location = New System.Drawing.Point(359, 323)
        Me.TxtRpmMult.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.TxtRpmMult.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtRpmMult.Name = "TxtRpmMult"
        Me.TxtRpmMult.Size = New System.Drawing.Size(73, 29)
        Me.TxtRpmMult.TabIndex = 90
        Me.TxtRpmMult.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label48)
        Me.Panel17.Controls.Add(Me.TxtRpmTime)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(359, 228)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(350, 69)
        Me.Panel17.TabIndex = 91
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(82, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 20)
        Me.Label48.TabIndex = 88
        Me.Label48.Text = "ms"
        '
        'TxtRpmTime
        '
        Me.TxtRpmTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtRpmTime.DecimalPlaces = 1
        Me.TxtRpmTime.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.TxtRpmTime.Location = New System.Drawing.Point(3, 23)
        Me.TxtRpmTime.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TxtRpmTime.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.TxtRpmTime.Name = "TxtRpmTime"
        Me.TxtRpmTime.Size = New System.Drawing.Size(73, 29)
        Me.TxtRpmTime.TabIndex = 87
        Me.TxtRpmTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 36)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(718, 382)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Commutazione"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CmbMixFull, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.LblMinTime, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LbModalita, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTempMin, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDisattivazione, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbModComm, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblRitardo, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel18, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel19, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel20, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel21, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel22, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel23, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel14, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(712, 376)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'CmbMixFull
        '
        Me.CmbMixFull.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbMixFull.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMixFull.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMixFull.FormattingEnabled = True
        Me.CmbMixFull.Location = New System.Drawing.Point(359, 291)
        Me.CmbMixFull.Name = "CmbMixFull"
        Me.CmbMixFull.Size = New System.Drawing.Size(346, 28)
        Me.CmbMixFull.TabIndex = 135
        '
        'LblMinTime
        '
        Me.LblMinTime.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblMinTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblMinTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinTime.Location = New System.Drawing.Point(5, 8)
        Me.LblMinTime.Name = "LblMinTime"
        Me.LblMinTime.Size = New System.Drawing.Size(346, 30)
        Me.LblMinTime.TabIndex = 121
        Me.LblMinTime.Text = "Tempo minimo"
        Me.LblMinTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbModalita
        '
        Me.LbModalita.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LbModalita.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LbModalita.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbModalita.Location = New System.Drawing.Point(5, 240)
        Me.LbModalita.Name = "LbModalita"
        Me.LbModalita.Size = New System.Drawing.Size(346, 36)
        Me.LbModalita.TabIndex = 132
        Me.LbModalita.Text = "Modalità"
        Me.LbModalita.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblTempMin
        '
        Me.LblTempMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblTempMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblTempMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTempMin.Location = New System.Drawing.Point(5, 52)
        Me.LblTempMin.Name = "LblTempMin"
        Me.LblTempMin.Size = New System.Drawing.Size(346, 36)
        Me.LblTempMin.TabIndex = 124
        Me.LblTempMin.Text = "Temperatura  minima"
        Me.LblTempMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDisattivazione
        '
        Me.LblDisattivazione.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblDisattivazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblDisattivazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDisattivazione.Location = New System.Drawing.Point(5, 147)
        Me.LblDisattivazione.Name = "LblDisattivazione"
        Me.LblDisattivazione.Size = New System.Drawing.Size(346, 34)
        Me.LblDisattivazione.TabIndex = 130
        Me.LblDisattivazione.Text = "Temperatura Min.  Disattivazione"
        Me.LblDisattivazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbModComm
        '
        Me.CmbModComm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbModComm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbModComm.FormattingEnabled = True
        Me.CmbModComm.Location = New System.Drawing.Point(359, 244)
        Me.CmbModComm.Name = "CmbModComm"
        Me.CmbModComm.Size = New System.Drawing.Size(346, 28)
        Me.CmbModComm.TabIndex = 133
        '
        'LblRitardo
        '
        Me.LblRitardo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblRitardo.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblRitardo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRitardo.Location = New System.Drawing.Point(5, 336)
        Me.LblRitardo.Name = "LblRitardo"
        Me.LblRitardo.Size = New System.Drawing.Size(345, 33)
        Me.LblRitardo.TabIndex = 127
        Me.LblRitardo.Text = "Ritardo"
        Me.LblRitardo.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label43.Location = New System.Drawing.Point(3, 284)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(349, 42)
        Me.Label43.TabIndex = 134
        Me.Label43.Text = "Mix Full"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label49)
        Me.Panel18.Controls.Add(Me.TxtMinTime)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(359, 3)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(350, 41)
        Me.Panel18.TabIndex = 136
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(82, 6)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 20)
        Me.Label49.TabIndex = 121
        Me.Label49.Text = "sec"
        '
        'TxtMinTime
        '
        Me.TxtMinTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtMinTime.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtMinTime.Location = New System.Drawing.Point(3, 5)
        Me.TxtMinTime.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtMinTime.Name = "TxtMinTime"
        Me.TxtMinTime.Size = New System.Drawing.Size(73, 29)
        Me.TxtMinTime.TabIndex = 120
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label50)
        Me.Panel19.Controls.Add(Me.TxtTempMin)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(359, 50)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(350, 41)
        Me.Panel19.TabIndex = 137
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(82, 6)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(27, 20)
        Me.Label50.TabIndex = 124
        Me.Label50.Text = "°C"
        '
        'TxtTempMin
        '
        Me.TxtTempMin.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtTempMin.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtTempMin.Location = New System.Drawing.Point(3, 6)
        Me.TxtTempMin.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtTempMin.Name = "TxtTempMin"
        Me.TxtTempMin.Size = New System.Drawing.Size(73, 29)
        Me.TxtTempMin.TabIndex = 123
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label51)
        Me.Panel20.Controls.Add(Me.TxtDisattivazione)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(359, 144)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(350, 41)
        Me.Panel20.TabIndex = 138
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(82, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(27, 20)
        Me.Label51.TabIndex = 130
        Me.Label51.Text = "°C"
        '
        'TxtDisattivazione
        '
        Me.TxtDisattivazione.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtDisattivazione.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDisattivazione.Location = New System.Drawing.Point(0, 3)
        Me.TxtDisattivazione.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtDisattivazione.Name = "TxtDisattivazione"
        Me.TxtDisattivazione.Size = New System.Drawing.Size(73, 29)
        Me.TxtDisattivazione.TabIndex = 129
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label52)
        Me.Panel21.Controls.Add(Me.TxtRitardo)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(359, 332)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(350, 41)
        Me.Panel21.TabIndex = 139
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(79, 7)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 20)
        Me.Label52.TabIndex = 127
        Me.Label52.Text = "sec"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TxtRitardo
        '
        Me.TxtRitardo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtRitardo.Location = New System.Drawing.Point(3, 4)
        Me.TxtRitardo.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtRitardo.Name = "TxtRitardo"
        Me.TxtRitardo.Size = New System.Drawing.Size(73, 29)
        Me.TxtRitardo.TabIndex = 126
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.LblDeltaTemp)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 97)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(350, 41)
        Me.Panel22.TabIndex = 140
        '
        'LblDeltaTemp
        '
        Me.LblDeltaTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblDeltaTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblDeltaTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDeltaTemp.Location = New System.Drawing.Point(6, 5)
        Me.LblDeltaTemp.Name = "LblDeltaTemp"
        Me.LblDeltaTemp.Size = New System.Drawing.Size(341, 32)
        Me.LblDeltaTemp.TabIndex = 191
        Me.LblDeltaTemp.Text = "Delta Temperatura"
        Me.LblDeltaTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label53)
        Me.Panel23.Controls.Add(Me.TxtDeltaTemp)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(359, 97)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(350, 41)
        Me.Panel23.TabIndex = 141
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(82, 10)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 20)
        Me.Label53.TabIndex = 193
        Me.Label53.Text = "°C"
        '
        'TxtDeltaTemp
        '
        Me.TxtDeltaTemp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtDeltaTemp.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDeltaTemp.Location = New System.Drawing.Point(3, 5)
        Me.TxtDeltaTemp.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtDeltaTemp.Name = "TxtDeltaTemp"
        Me.TxtDeltaTemp.Size = New System.Drawing.Size(73, 29)
        Me.TxtDeltaTemp.TabIndex = 192
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LblCommCaldo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 191)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(350, 41)
        Me.Panel5.TabIndex = 142
        '
        'LblCommCaldo
        '
        Me.LblCommCaldo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblCommCaldo.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblCommCaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCommCaldo.Location = New System.Drawing.Point(2, 2)
        Me.LblCommCaldo.Name = "LblCommCaldo"
        Me.LblCommCaldo.Size = New System.Drawing.Size(346, 36)
        Me.LblCommCaldo.TabIndex = 133
        Me.LblCommCaldo.Text = "Commutazione a caldo"
        Me.LblCommCaldo.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.CmbCommCaldo)
        Me.Panel14.Controls.Add(Me.Label5)
        Me.Panel14.Controls.Add(Me.TxtCommCaldo)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(359, 191)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(350, 41)
        Me.Panel14.TabIndex = 143
        '
        'CmbCommCaldo
        '
        Me.CmbCommCaldo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbCommCaldo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCommCaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCommCaldo.FormattingEnabled = True
        Me.CmbCommCaldo.Location = New System.Drawing.Point(3, 8)
        Me.CmbCommCaldo.Name = "CmbCommCaldo"
        Me.CmbCommCaldo.Size = New System.Drawing.Size(229, 28)
        Me.CmbCommCaldo.TabIndex = 134
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(315, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 20)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "°C"
        '
        'TxtCommCaldo
        '
        Me.TxtCommCaldo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtCommCaldo.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtCommCaldo.Location = New System.Drawing.Point(238, 6)
        Me.TxtCommCaldo.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtCommCaldo.Name = "TxtCommCaldo"
        Me.TxtCommCaldo.Size = New System.Drawing.Size(73, 29)
        Me.TxtCommCaldo.TabIndex = 131
        Me.TxtCommCaldo.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 36)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(718, 382)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "OBD"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.CmbObdType, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblObdType, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbOBD, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbObdErrori, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(712, 376)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'CmbObdType
        '
        Me.CmbObdType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbObdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbObdType.FormattingEnabled = True
        Me.CmbObdType.Location = New System.Drawing.Point(352, 171)
        Me.CmbObdType.Name = "CmbObdType"
        Me.CmbObdType.Size = New System.Drawing.Size(333, 32)
        Me.CmbObdType.TabIndex = 35
        '
        'LblObdType
        '
        Me.LblObdType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblObdType.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObdType.Location = New System.Drawing.Point(5, 173)
        Me.LblObdType.Name = "LblObdType"
        Me.LblObdType.Size = New System.Drawing.Size(336, 28)
        Me.LblObdType.TabIndex = 36
        Me.LblObdType.Text = "Tipo Protocollo"
        Me.LblObdType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbOBD
        '
        Me.CmbOBD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbOBD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOBD.FormattingEnabled = True
        Me.CmbOBD.Location = New System.Drawing.Point(352, 46)
        Me.CmbOBD.Name = "CmbOBD"
        Me.CmbOBD.Size = New System.Drawing.Size(333, 32)
        Me.CmbOBD.TabIndex = 37
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(5, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(336, 28)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "OBD"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(5, 299)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(336, 28)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "Elimina Errori"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbObdErrori
        '
        Me.CmbObdErrori.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbObdErrori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbObdErrori.FormattingEnabled = True
        Me.CmbObdErrori.Location = New System.Drawing.Point(352, 297)
        Me.CmbObdErrori.Name = "CmbObdErrori"
        Me.CmbObdErrori.Size = New System.Drawing.Size(333, 32)
        Me.CmbObdErrori.TabIndex = 39
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 36)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(718, 382)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "Compensazioni"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.21337!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.78663!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel7, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel6, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.2!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.93333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.33333!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(712, 376)
        Me.TableLayoutPanel4.TabIndex = 166
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.LbCorrTemp10)
        Me.Panel1.Controls.Add(Me.LbCorrTemp9)
        Me.Panel1.Controls.Add(Me.LbCorrTemp8)
        Me.Panel1.Controls.Add(Me.LbCorrTemp7)
        Me.Panel1.Controls.Add(Me.TxCorrTemp10)
        Me.Panel1.Controls.Add(Me.TxCorrTemp9)
        Me.Panel1.Controls.Add(Me.TxCorrTemp8)
        Me.Panel1.Controls.Add(Me.TxCorrTemp7)
        Me.Panel1.Controls.Add(Me.LbCorrTemp6)
        Me.Panel1.Controls.Add(Me.LbCorrTemp5)
        Me.Panel1.Controls.Add(Me.LbCorrTemp4)
        Me.Panel1.Controls.Add(Me.LbCorrTemp3)
        Me.Panel1.Controls.Add(Me.LbCorrTemp2)
        Me.Panel1.Controls.Add(Me.LbCorrTemp1)
        Me.Panel1.Controls.Add(Me.ChkCorrTemp)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.TxCorrTemp6)
        Me.Panel1.Controls.Add(Me.TxCorrTemp3)
        Me.Panel1.Controls.Add(Me.TxCorrTemp1)
        Me.Panel1.Controls.Add(Me.TxCorrTemp4)
        Me.Panel1.Controls.Add(Me.TxCorrTemp5)
        Me.Panel1.Controls.Add(Me.TxCorrTemp2)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 86)
        Me.Panel1.TabIndex = 168
        '
        'LbCorrTemp10
        '
        Me.LbCorrTemp10.AutoSize = True
        Me.LbCorrTemp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp10.Location = New System.Drawing.Point(541, 34)
        Me.LbCorrTemp10.Name = "LbCorrTemp10"
        Me.LbCorrTemp10.Size = New System.Drawing.Size(35, 18)
        Me.LbCorrTemp10.TabIndex = 189
        Me.LbCorrTemp10.Text = "100"
        '
        'LbCorrTemp9
        '
        Me.LbCorrTemp9.AutoSize = True
        Me.LbCorrTemp9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp9.Location = New System.Drawing.Point(505, 34)
        Me.LbCorrTemp9.Name = "LbCorrTemp9"
        Me.LbCorrTemp9.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp9.TabIndex = 188
        Me.LbCorrTemp9.Text = "90"
        '
        'LbCorrTemp8
        '
        Me.LbCorrTemp8.AutoSize = True
        Me.LbCorrTemp8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp8.Location = New System.Drawing.Point(464, 34)
        Me.LbCorrTemp8.Name = "LbCorrTemp8"
        Me.LbCorrTemp8.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp8.TabIndex = 187
        Me.LbCorrTemp8.Text = "80"
        '
        'LbCorrTemp7
        '
        Me.LbCorrTemp7.AutoSize = True
        Me.LbCorrTemp7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp7.Location = New System.Drawing.Point(421, 34)
        Me.LbCorrTemp7.Name = "LbCorrTemp7"
        Me.LbCorrTemp7.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp7.TabIndex = 186
        Me.LbCorrTemp7.Text = "70"
        '
        'TxCorrTemp10
        '
        Me.TxCorrTemp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp10.Location = New System.Drawing.Point(542, 55)
        Me.TxCorrTemp10.Name = "TxCorrTemp10"
        Me.TxCorrTemp10.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp10.TabIndex = 185
        Me.TxCorrTemp10.Text = "0"
        '
        'TxCorrTemp9
        '
        Me.TxCorrTemp9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp9.Location = New System.Drawing.Point(500, 55)
        Me.TxCorrTemp9.Name = "TxCorrTemp9"
        Me.TxCorrTemp9.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp9.TabIndex = 184
        Me.TxCorrTemp9.Text = "0"
        '
        'TxCorrTemp8
        '
        Me.TxCorrTemp8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp8.Location = New System.Drawing.Point(458, 55)
        Me.TxCorrTemp8.Name = "TxCorrTemp8"
        Me.TxCorrTemp8.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp8.TabIndex = 183
        Me.TxCorrTemp8.Text = "0"
        '
        'TxCorrTemp7
        '
        Me.TxCorrTemp7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp7.Location = New System.Drawing.Point(416, 55)
        Me.TxCorrTemp7.Name = "TxCorrTemp7"
        Me.TxCorrTemp7.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp7.TabIndex = 182
        Me.TxCorrTemp7.Text = "0"
        '
        'LbCorrTemp6
        '
        Me.LbCorrTemp6.AutoSize = True
        Me.LbCorrTemp6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp6.Location = New System.Drawing.Point(379, 34)
        Me.LbCorrTemp6.Name = "LbCorrTemp6"
        Me.LbCorrTemp6.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp6.TabIndex = 181
        Me.LbCorrTemp6.Text = "60"
        '
        'LbCorrTemp5
        '
        Me.LbCorrTemp5.AutoSize = True
        Me.LbCorrTemp5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp5.Location = New System.Drawing.Point(339, 34)
        Me.LbCorrTemp5.Name = "LbCorrTemp5"
        Me.LbCorrTemp5.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp5.TabIndex = 180
        Me.LbCorrTemp5.Text = "50"
        '
        'LbCorrTemp4
        '
        Me.LbCorrTemp4.AutoSize = True
        Me.LbCorrTemp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp4.Location = New System.Drawing.Point(294, 34)
        Me.LbCorrTemp4.Name = "LbCorrTemp4"
        Me.LbCorrTemp4.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp4.TabIndex = 179
        Me.LbCorrTemp4.Text = "40"
        '
        'LbCorrTemp3
        '
        Me.LbCorrTemp3.AutoSize = True
        Me.LbCorrTemp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp3.Location = New System.Drawing.Point(254, 34)
        Me.LbCorrTemp3.Name = "LbCorrTemp3"
        Me.LbCorrTemp3.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp3.TabIndex = 178
        Me.LbCorrTemp3.Text = "30"
        '
        'LbCorrTemp2
        '
        Me.LbCorrTemp2.AutoSize = True
        Me.LbCorrTemp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp2.Location = New System.Drawing.Point(214, 34)
        Me.LbCorrTemp2.Name = "LbCorrTemp2"
        Me.LbCorrTemp2.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp2.TabIndex = 177
        Me.LbCorrTemp2.Text = "20"
        '
        'LbCorrTemp1
        '
        Me.LbCorrTemp1.AutoSize = True
        Me.LbCorrTemp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTemp1.Location = New System.Drawing.Point(171, 34)
        Me.LbCorrTemp1.Name = "LbCorrTemp1"
        Me.LbCorrTemp1.Size = New System.Drawing.Size(26, 18)
        Me.LbCorrTemp1.TabIndex = 176
        Me.LbCorrTemp1.Text = "10"
        '
        'ChkCorrTemp
        '
        Me.ChkCorrTemp.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkCorrTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCorrTemp.Location = New System.Drawing.Point(0, 0)
        Me.ChkCorrTemp.Name = "ChkCorrTemp"
        Me.ChkCorrTemp.Size = New System.Drawing.Size(704, 31)
        Me.ChkCorrTemp.TabIndex = 175
        Me.ChkCorrTemp.Text = "Correzione su Temperatura"
        Me.ChkCorrTemp.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(139, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(20, 24)
        Me.Label37.TabIndex = 174
        Me.Label37.Text = "%"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(134, 34)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(27, 18)
        Me.Label36.TabIndex = 173
        Me.Label36.Text = "°C"
        '
        'TxCorrTemp6
        '
        Me.TxCorrTemp6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp6.Location = New System.Drawing.Point(374, 55)
        Me.TxCorrTemp6.Name = "TxCorrTemp6"
        Me.TxCorrTemp6.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp6.TabIndex = 171
        Me.TxCorrTemp6.Text = "0"
        '
        'TxCorrTemp3
        '
        Me.TxCorrTemp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp3.Location = New System.Drawing.Point(248, 55)
        Me.TxCorrTemp3.Name = "TxCorrTemp3"
        Me.TxCorrTemp3.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp3.TabIndex = 168
        Me.TxCorrTemp3.Text = "0"
        '
        'TxCorrTemp1
        '
        Me.TxCorrTemp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp1.Location = New System.Drawing.Point(164, 55)
        Me.TxCorrTemp1.Name = "TxCorrTemp1"
        Me.TxCorrTemp1.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp1.TabIndex = 166
        Me.TxCorrTemp1.Text = "0"
        '
        'TxCorrTemp4
        '
        Me.TxCorrTemp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp4.Location = New System.Drawing.Point(290, 55)
        Me.TxCorrTemp4.Name = "TxCorrTemp4"
        Me.TxCorrTemp4.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp4.TabIndex = 169
        Me.TxCorrTemp4.Text = "0"
        '
        'TxCorrTemp5
        '
        Me.TxCorrTemp5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp5.Location = New System.Drawing.Point(332, 55)
        Me.TxCorrTemp5.Name = "TxCorrTemp5"
        Me.TxCorrTemp5.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp5.TabIndex = 170
        Me.TxCorrTemp5.Text = "0"
        '
        'TxCorrTemp2
        '
        Me.TxCorrTemp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCorrTemp2.Location = New System.Drawing.Point(206, 55)
        Me.TxCorrTemp2.Name = "TxCorrTemp2"
        Me.TxCorrTemp2.Size = New System.Drawing.Size(39, 29)
        Me.TxCorrTemp2.TabIndex = 167
        Me.TxCorrTemp2.Text = "0"
        '
        'Panel7
        '
        Me.Panel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.TxtCorrBanc2)
        Me.Panel7.Controls.Add(Me.LblCorrBank2)
        Me.Panel7.Location = New System.Drawing.Point(203, 329)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(306, 41)
        Me.Panel7.TabIndex = 172
        '
        'TxtCorrBanc2
        '
        Me.TxtCorrBanc2.Location = New System.Drawing.Point(224, 4)
        Me.TxtCorrBanc2.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.TxtCorrBanc2.Name = "TxtCorrBanc2"
        Me.TxtCorrBanc2.Size = New System.Drawing.Size(58, 29)
        Me.TxtCorrBanc2.TabIndex = 153
        '
        'LblCorrBank2
        '
        Me.LblCorrBank2.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblCorrBank2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrBank2.Location = New System.Drawing.Point(9, 9)
        Me.LblCorrBank2.Name = "LblCorrBank2"
        Me.LblCorrBank2.Size = New System.Drawing.Size(209, 20)
        Me.LblCorrBank2.TabIndex = 154
        Me.LblCorrBank2.Text = "Correzione Bancata 2"
        Me.LblCorrBank2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.TxtContribIsteresi)
        Me.Panel6.Controls.Add(Me.LblContribIsteresi)
        Me.Panel6.Controls.Add(Me.LblContrScompenso)
        Me.Panel6.Controls.Add(Me.ChkContributo)
        Me.Panel6.Controls.Add(Me.TxtContrRPMMin)
        Me.Panel6.Controls.Add(Me.LblContrRPMMin)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.TxtContrTInjMin)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.LblContrTInjMin)
        Me.Panel6.Controls.Add(Me.TxtContrTBenz)
        Me.Panel6.Controls.Add(Me.TxtContrScompenso)
        Me.Panel6.Controls.Add(Me.LblContrTBenz)
        Me.Panel6.Location = New System.Drawing.Point(4, 198)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(704, 123)
        Me.Panel6.TabIndex = 171
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(64, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 20)
        Me.Label6.TabIndex = 191
        Me.Label6.Text = "RPM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtContribIsteresi
        '
        Me.TxtContribIsteresi.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtContribIsteresi.Location = New System.Drawing.Point(604, 91)
        Me.TxtContribIsteresi.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtContribIsteresi.Name = "TxtContribIsteresi"
        Me.TxtContribIsteresi.Size = New System.Drawing.Size(73, 29)
        Me.TxtContribIsteresi.TabIndex = 189
        Me.TxtContribIsteresi.Value = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtContribIsteresi.Visible = False
        '
        'LblContribIsteresi
        '
        Me.LblContribIsteresi.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblContribIsteresi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContribIsteresi.Location = New System.Drawing.Point(459, 100)
        Me.LblContribIsteresi.Name = "LblContribIsteresi"
        Me.LblContribIsteresi.Size = New System.Drawing.Size(138, 20)
        Me.LblContribIsteresi.TabIndex = 190
        Me.LblContribIsteresi.Text = "N° Iniettate"
        Me.LblContribIsteresi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblContribIsteresi.Visible = False
        '
        'LblContrScompenso
        '
        Me.LblContrScompenso.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblContrScompenso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrScompenso.Location = New System.Drawing.Point(220, 101)
        Me.LblContrScompenso.Name = "LblContrScompenso"
        Me.LblContrScompenso.Size = New System.Drawing.Size(140, 19)
        Me.LblContrScompenso.TabIndex = 185
        Me.LblContrScompenso.Text = "Scompenso Gpl"
        Me.LblContrScompenso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblContrScompenso.Visible = False
        '
        'ChkContributo
        '
        Me.ChkContributo.AutoSize = True
        Me.ChkContributo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkContributo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkContributo.Location = New System.Drawing.Point(0, 0)
        Me.ChkContributo.Name = "ChkContributo"
        Me.ChkContributo.Size = New System.Drawing.Size(704, 28)
        Me.ChkContributo.TabIndex = 173
        Me.ChkContributo.Text = "Contributo Benzina"
        Me.ChkContributo.UseVisualStyleBackColor = True
        '
        'TxtContrRPMMin
        '
        Me.TxtContrRPMMin.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        Me.TxtContrRPMMin.Location = New System.Drawing.Point(174, 23)
        Me.TxtContrRPMMin.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.TxtContrRPMMin.Name = "TxtContrRPMMin"
        Me.TxtContrRPMMin.Size = New System.Drawing.Size(73, 29)
        Me.TxtContrRPMMin.TabIndex = 174
        Me.TxtContrRPMMin.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'LblContrRPMMin
        '
        Me.LblContrRPMMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblContrRPMMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblContrRPMMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrRPMMin.Location = New System.Drawing.Point(29, -7)
        Me.LblContrRPMMin.Name = "LblContrRPMMin"
        Me.LblContrRPMMin.Size = New System.Drawing.Size(138, 18)
        Me.LblContrRPMMin.TabIndex = 175
        Me.LblContrRPMMin.Text = "RPM Min"
        Me.LblContrRPMMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(541, 34)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 20)
        Me.Label32.TabIndex = 180
        Me.Label32.Text = "ms"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(253, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 20)
        Me.Label30.TabIndex = 183
        Me.Label30.Text = "%"
        '
        'TxtContrTInjMin
        '
        Me.TxtContrTInjMin.DecimalPlaces = 1
        Me.TxtContrTInjMin.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtContrTInjMin.Location = New System.Drawing.Point(462, 25)
        Me.TxtContrTInjMin.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.TxtContrTInjMin.Name = "TxtContrTInjMin"
        Me.TxtContrTInjMin.Size = New System.Drawing.Size(73, 29)
        Me.TxtContrTInjMin.TabIndex = 178
        Me.TxtContrTInjMin.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(446, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 20)
        Me.Label28.TabIndex = 186
        Me.Label28.Text = "%"
        Me.Label28.Visible = False
        '
        'LblContrTInjMin
        '
        Me.LblContrTInjMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblContrTInjMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrTInjMin.Location = New System.Drawing.Point(296, 34)
        Me.LblContrTInjMin.Name = "LblContrTInjMin"
        Me.LblContrTInjMin.Size = New System.Drawing.Size(159, 20)
        Me.LblContrTInjMin.TabIndex = 179
        Me.LblContrTInjMin.Text = "Tempo Iniezione Min."
        Me.LblContrTInjMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtContrTBenz
        '
        Me.TxtContrTBenz.Location = New System.Drawing.Point(174, 58)
        Me.TxtContrTBenz.Name = "TxtContrTBenz"
        Me.TxtContrTBenz.Size = New System.Drawing.Size(73, 29)
        Me.TxtContrTBenz.TabIndex = 181
        Me.TxtContrTBenz.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'TxtContrScompenso
        '
        Me.TxtContrScompenso.Location = New System.Drawing.Point(367, 91)
        Me.TxtContrScompenso.Name = "TxtContrScompenso"
        Me.TxtContrScompenso.Size = New System.Drawing.Size(73, 29)
        Me.TxtContrScompenso.TabIndex = 184
        Me.TxtContrScompenso.Visible = False
        '
        'LblContrTBenz
        '
        Me.LblContrTBenz.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblContrTBenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrTBenz.Location = New System.Drawing.Point(27, 69)
        Me.LblContrTBenz.Name = "LblContrTBenz"
        Me.LblContrTBenz.Size = New System.Drawing.Size(140, 18)
        Me.LblContrTBenz.TabIndex = 182
        Me.LblContrTBenz.Text = "Contributo Benzina"
        Me.LblContrTBenz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel3, 2)
        Me.Panel3.Controls.Add(Me.LbCorrPress14)
        Me.Panel3.Controls.Add(Me.TxCorrPress14)
        Me.Panel3.Controls.Add(Me.LbCorrPress13)
        Me.Panel3.Controls.Add(Me.TxCorrPress13)
        Me.Panel3.Controls.Add(Me.LbCorrPress12)
        Me.Panel3.Controls.Add(Me.TxCorrPress12)
        Me.Panel3.Controls.Add(Me.LbCorrPress11)
        Me.Panel3.Controls.Add(Me.TxCorrPress11)
        Me.Panel3.Controls.Add(Me.LbCorrPress10)
        Me.Panel3.Controls.Add(Me.TxCorrPress10)
        Me.Panel3.Controls.Add(Me.LbCorrPress9)
        Me.Panel3.Controls.Add(Me.TxCorrPress9)
        Me.Panel3.Controls.Add(Me.LbCorrPress8)
        Me.Panel3.Controls.Add(Me.TxCorrPress8)
        Me.Panel3.Controls.Add(Me.LbCorrPress7)
        Me.Panel3.Controls.Add(Me.LbCorrPress6)
        Me.Panel3.Controls.Add(Me.LbCorrPress5)
        Me.Panel3.Controls.Add(Me.LbCorrPress4)
        Me.Panel3.Controls.Add(Me.LbCorrPress3)
        Me.Panel3.Controls.Add(Me.LbCorrPress2)
        Me.Panel3.Controls.Add(Me.ChkCorrPress)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.TxCorrPress1)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.LbCorrPress1)
        Me.Panel3.Controls.Add(Me.TxCorrPress7)
        Me.Panel3.Controls.Add(Me.TxCorrPress4)
        Me.Panel3.Controls.Add(Me.TxCorrPress2)
        Me.Panel3.Controls.Add(Me.TxCorrPress5)
        Me.Panel3.Controls.Add(Me.TxCorrPress6)
        Me.Panel3.Controls.Add(Me.TxCorrPress3)
        Me.Panel3.Location = New System.Drawing.Point(4, 97)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(704, 94)
        Me.Panel3.TabIndex = 169
        '
        'LbCorrPress14
        '
        Me.LbCorrPress14.AutoSize = True
        Me.LbCorrPress14.Location = New System.Drawing.Point(636, 29)
        Me.LbCorrPress14.Name = "LbCorrPress14"
        Me.LbCorrPress14.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress14.TabIndex = 197
        Me.LbCorrPress14.Text = "2.0"
        Me.LbCorrPress14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress14
        '
        Me.TxCorrPress14.Location = New System.Drawing.Point(637, 57)
        Me.TxCorrPress14.Name = "TxCorrPress14"
        Me.TxCorrPress14.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress14.TabIndex = 196
        Me.TxCorrPress14.Text = "0"
        '
        'LbCorrPress13
        '
        Me.LbCorrPress13.AutoSize = True
        Me.LbCorrPress13.Location = New System.Drawing.Point(594, 30)
        Me.LbCorrPress13.Name = "LbCorrPress13"
        Me.LbCorrPress13.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress13.TabIndex = 195
        Me.LbCorrPress13.Text = "1.9"
        Me.LbCorrPress13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress13
        '
        Me.TxCorrPress13.Location = New System.Drawing.Point(592, 57)
        Me.TxCorrPress13.Name = "TxCorrPress13"
        Me.TxCorrPress13.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress13.TabIndex = 194
        Me.TxCorrPress13.Text = "0"
        '
        'LbCorrPress12
        '
        Me.LbCorrPress12.AutoSize = True
        Me.LbCorrPress12.Location = New System.Drawing.Point(550, 29)
        Me.LbCorrPress12.Name = "LbCorrPress12"
        Me.LbCorrPress12.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress12.TabIndex = 193
        Me.LbCorrPress12.Text = "1.8"
        Me.LbCorrPress12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress12
        '
        Me.TxCorrPress12.Location = New System.Drawing.Point(547, 57)
        Me.TxCorrPress12.Name = "TxCorrPress12"
        Me.TxCorrPress12.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress12.TabIndex = 192
        Me.TxCorrPress12.Text = "0"
        '
        'LbCorrPress11
        '
        Me.LbCorrPress11.AutoSize = True
        Me.LbCorrPress11.Location = New System.Drawing.Point(506, 29)
        Me.LbCorrPress11.Name = "LbCorrPress11"
        Me.LbCorrPress11.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress11.TabIndex = 191
        Me.LbCorrPress11.Text = "1.7"
        Me.LbCorrPress11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress11
        '
        Me.TxCorrPress11.Location = New System.Drawing.Point(502, 57)
        Me.TxCorrPress11.Name = "TxCorrPress11"
        Me.TxCorrPress11.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress11.TabIndex = 190
        Me.TxCorrPress11.Text = "0"
        '
        'LbCorrPress10
        '
        Me.LbCorrPress10.AutoSize = True
        Me.LbCorrPress10.Location = New System.Drawing.Point(462, 29)
        Me.LbCorrPress10.Name = "LbCorrPress10"
        Me.LbCorrPress10.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress10.TabIndex = 189
        Me.LbCorrPress10.Text = "1.6"
        Me.LbCorrPress10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress10
        '
        Me.TxCorrPress10.Location = New System.Drawing.Point(457, 57)
        Me.TxCorrPress10.Name = "TxCorrPress10"
        Me.TxCorrPress10.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress10.TabIndex = 188
        Me.TxCorrPress10.Text = "0"
        '
        'LbCorrPress9
        '
        Me.LbCorrPress9.AutoSize = True
        Me.LbCorrPress9.Location = New System.Drawing.Point(414, 29)
        Me.LbCorrPress9.Name = "LbCorrPress9"
        Me.LbCorrPress9.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress9.TabIndex = 187
        Me.LbCorrPress9.Text = "1.5"
        Me.LbCorrPress9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress9
        '
        Me.TxCorrPress9.Location = New System.Drawing.Point(412, 57)
        Me.TxCorrPress9.Name = "TxCorrPress9"
        Me.TxCorrPress9.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress9.TabIndex = 186
        Me.TxCorrPress9.Text = "0"
        '
        'LbCorrPress8
        '
        Me.LbCorrPress8.AutoSize = True
        Me.LbCorrPress8.Location = New System.Drawing.Point(369, 29)
        Me.LbCorrPress8.Name = "LbCorrPress8"
        Me.LbCorrPress8.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress8.TabIndex = 185
        Me.LbCorrPress8.Text = "1.4"
        Me.LbCorrPress8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress8
        '
        Me.TxCorrPress8.Location = New System.Drawing.Point(367, 57)
        Me.TxCorrPress8.Name = "TxCorrPress8"
        Me.TxCorrPress8.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress8.TabIndex = 184
        Me.TxCorrPress8.Text = "0"
        '
        'LbCorrPress7
        '
        Me.LbCorrPress7.AutoSize = True
        Me.LbCorrPress7.Location = New System.Drawing.Point(319, 29)
        Me.LbCorrPress7.Name = "LbCorrPress7"
        Me.LbCorrPress7.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress7.TabIndex = 183
        Me.LbCorrPress7.Text = "1.3"
        Me.LbCorrPress7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCorrPress6
        '
        Me.LbCorrPress6.AutoSize = True
        Me.LbCorrPress6.Location = New System.Drawing.Point(275, 29)
        Me.LbCorrPress6.Name = "LbCorrPress6"
        Me.LbCorrPress6.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress6.TabIndex = 182
        Me.LbCorrPress6.Text = "1.2"
        Me.LbCorrPress6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCorrPress5
        '
        Me.LbCorrPress5.AutoSize = True
        Me.LbCorrPress5.Location = New System.Drawing.Point(231, 29)
        Me.LbCorrPress5.Name = "LbCorrPress5"
        Me.LbCorrPress5.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress5.TabIndex = 181
        Me.LbCorrPress5.Text = "1.1"
        Me.LbCorrPress5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCorrPress4
        '
        Me.LbCorrPress4.AutoSize = True
        Me.LbCorrPress4.Location = New System.Drawing.Point(187, 29)
        Me.LbCorrPress4.Name = "LbCorrPress4"
        Me.LbCorrPress4.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress4.TabIndex = 180
        Me.LbCorrPress4.Text = "1.0"
        Me.LbCorrPress4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCorrPress3
        '
        Me.LbCorrPress3.AutoSize = True
        Me.LbCorrPress3.Location = New System.Drawing.Point(143, 29)
        Me.LbCorrPress3.Name = "LbCorrPress3"
        Me.LbCorrPress3.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress3.TabIndex = 179
        Me.LbCorrPress3.Text = "0.9"
        Me.LbCorrPress3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCorrPress2
        '
        Me.LbCorrPress2.AutoSize = True
        Me.LbCorrPress2.Location = New System.Drawing.Point(99, 29)
        Me.LbCorrPress2.Name = "LbCorrPress2"
        Me.LbCorrPress2.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress2.TabIndex = 178
        Me.LbCorrPress2.Text = "0.8"
        Me.LbCorrPress2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkCorrPress
        '
        Me.ChkCorrPress.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkCorrPress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCorrPress.Location = New System.Drawing.Point(0, 0)
        Me.ChkCorrPress.Name = "ChkCorrPress"
        Me.ChkCorrPress.Size = New System.Drawing.Size(704, 31)
        Me.ChkCorrPress.TabIndex = 177
        Me.ChkCorrPress.Text = "Correzione su Pressione"
        Me.ChkCorrPress.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(17, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 16)
        Me.Label41.TabIndex = 176
        Me.Label41.Text = "bar"
        '
        'TxCorrPress1
        '
        Me.TxCorrPress1.Location = New System.Drawing.Point(52, 57)
        Me.TxCorrPress1.Name = "TxCorrPress1"
        Me.TxCorrPress1.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress1.TabIndex = 175
        Me.TxCorrPress1.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(17, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 24)
        Me.Label38.TabIndex = 174
        Me.Label38.Text = "%"
        '
        'LbCorrPress1
        '
        Me.LbCorrPress1.AutoSize = True
        Me.LbCorrPress1.Location = New System.Drawing.Point(55, 29)
        Me.LbCorrPress1.Name = "LbCorrPress1"
        Me.LbCorrPress1.Size = New System.Drawing.Size(38, 24)
        Me.LbCorrPress1.TabIndex = 173
        Me.LbCorrPress1.Text = "0.7"
        Me.LbCorrPress1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxCorrPress7
        '
        Me.TxCorrPress7.Location = New System.Drawing.Point(322, 57)
        Me.TxCorrPress7.Name = "TxCorrPress7"
        Me.TxCorrPress7.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress7.TabIndex = 171
        Me.TxCorrPress7.Text = "0"
        '
        'TxCorrPress4
        '
        Me.TxCorrPress4.Location = New System.Drawing.Point(187, 57)
        Me.TxCorrPress4.Name = "TxCorrPress4"
        Me.TxCorrPress4.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress4.TabIndex = 168
        Me.TxCorrPress4.Text = "0"
        '
        'TxCorrPress2
        '
        Me.TxCorrPress2.Location = New System.Drawing.Point(97, 57)
        Me.TxCorrPress2.Name = "TxCorrPress2"
        Me.TxCorrPress2.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress2.TabIndex = 166
        Me.TxCorrPress2.Text = "0"
        '
        'TxCorrPress5
        '
        Me.TxCorrPress5.Location = New System.Drawing.Point(232, 57)
        Me.TxCorrPress5.Name = "TxCorrPress5"
        Me.TxCorrPress5.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress5.TabIndex = 169
        Me.TxCorrPress5.Text = "0"
        '
        'TxCorrPress6
        '
        Me.TxCorrPress6.Location = New System.Drawing.Point(277, 57)
        Me.TxCorrPress6.Name = "TxCorrPress6"
        Me.TxCorrPress6.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress6.TabIndex = 170
        Me.TxCorrPress6.Text = "0"
        '
        'TxCorrPress3
        '
        Me.TxCorrPress3.Location = New System.Drawing.Point(142, 57)
        Me.TxCorrPress3.Name = "TxCorrPress3"
        Me.TxCorrPress3.Size = New System.Drawing.Size(40, 29)
        Me.TxCorrPress3.TabIndex = 167
        Me.TxCorrPress3.Text = "0"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 36)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(718, 382)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Strategie"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel8, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel9, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel10, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel11, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel13, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel12, 1, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.4878!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 36.58537!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.92683!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(712, 376)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.TxtRipristinoMin)
        Me.Panel8.Controls.Add(Me.CmbRipristino)
        Me.Panel8.Controls.Add(Me.LblRipristino)
        Me.Panel8.Controls.Add(Me.LblRitRipristino)
        Me.Panel8.Location = New System.Drawing.Point(6, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(344, 93)
        Me.Panel8.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(344, 24)
        Me.Label35.TabIndex = 153
        Me.Label35.Text = "Funzionamento al minimo"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(285, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 26)
        Me.Label3.TabIndex = 153
        Me.Label3.Text = "sec."
        '
        'TxtRipristinoMin
        '
        Me.TxtRipristinoMin.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtRipristinoMin.Location = New System.Drawing.Point(208, 64)
        Me.TxtRipristinoMin.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtRipristinoMin.Name = "TxtRipristinoMin"
        Me.TxtRipristinoMin.Size = New System.Drawing.Size(73, 29)
        Me.TxtRipristinoMin.TabIndex = 151
        '
        'CmbRipristino
        '
        Me.CmbRipristino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRipristino.FormattingEnabled = True
        Me.CmbRipristino.Location = New System.Drawing.Point(208, 27)
        Me.CmbRipristino.Name = "CmbRipristino"
        Me.CmbRipristino.Size = New System.Drawing.Size(135, 32)
        Me.CmbRipristino.TabIndex = 150
        '
        'LblRipristino
        '
        Me.LblRipristino.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblRipristino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRipristino.Location = New System.Drawing.Point(3, 42)
        Me.LblRipristino.Name = "LblRipristino"
        Me.LblRipristino.Size = New System.Drawing.Size(199, 20)
        Me.LblRipristino.TabIndex = 149
        Me.LblRipristino.Text = "Ripristino Minimo"
        Me.LblRipristino.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRitRipristino
        '
        Me.LblRitRipristino.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblRitRipristino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRitRipristino.Location = New System.Drawing.Point(5, 71)
        Me.LblRitRipristino.Name = "LblRitRipristino"
        Me.LblRitRipristino.Size = New System.Drawing.Size(197, 22)
        Me.LblRitRipristino.TabIndex = 152
        Me.LblRitRipristino.Text = "Ritardo Ripristino Min."
        Me.LblRitRipristino.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel9.Controls.Add(Me.Label40)
        Me.Panel9.Controls.Add(Me.LblRitBoostM)
        Me.Panel9.Controls.Add(Me.TxtRitBoost)
        Me.Panel9.Controls.Add(Me.LblOverBoostM)
        Me.Panel9.Controls.Add(Me.TxtOverBoost)
        Me.Panel9.Controls.Add(Me.LblOverBoost)
        Me.Panel9.Controls.Add(Me.LblRitBoost)
        Me.Panel9.Location = New System.Drawing.Point(361, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(345, 93)
        Me.Panel9.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(345, 24)
        Me.Label40.TabIndex = 162
        Me.Label40.Text = "Funzionamento ad alti giri"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRitBoostM
        '
        Me.LblRitBoostM.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblRitBoostM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRitBoostM.Location = New System.Drawing.Point(271, 63)
        Me.LblRitBoostM.Name = "LblRitBoostM"
        Me.LblRitBoostM.Size = New System.Drawing.Size(89, 35)
        Me.LblRitBoostM.TabIndex = 161
        Me.LblRitBoostM.Text = "sec."
        '
        'TxtRitBoost
        '
        Me.TxtRitBoost.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtRitBoost.Location = New System.Drawing.Point(192, 60)
        Me.TxtRitBoost.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtRitBoost.Name = "TxtRitBoost"
        Me.TxtRitBoost.Size = New System.Drawing.Size(73, 29)
        Me.TxtRitBoost.TabIndex = 159
        '
        'LblOverBoostM
        '
        Me.LblOverBoostM.AutoSize = True
        Me.LblOverBoostM.BackColor = System.Drawing.Color.Transparent
        Me.LblOverBoostM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOverBoostM.Location = New System.Drawing.Point(266, 31)
        Me.LblOverBoostM.Name = "LblOverBoostM"
        Me.LblOverBoostM.Size = New System.Drawing.Size(69, 20)
        Me.LblOverBoostM.TabIndex = 158
        Me.LblOverBoostM.Text = "Disable"
        '
        'TxtOverBoost
        '
        Me.TxtOverBoost.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        Me.TxtOverBoost.Location = New System.Drawing.Point(192, 27)
        Me.TxtOverBoost.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.TxtOverBoost.Name = "TxtOverBoost"
        Me.TxtOverBoost.Size = New System.Drawing.Size(73, 29)
        Me.TxtOverBoost.TabIndex = 156
        '
        'LblOverBoost
        '
        Me.LblOverBoost.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblOverBoost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOverBoost.Location = New System.Drawing.Point(0, 33)
        Me.LblOverBoost.Name = "LblOverBoost"
        Me.LblOverBoost.Size = New System.Drawing.Size(186, 21)
        Me.LblOverBoost.TabIndex = 157
        Me.LblOverBoost.Text = "OVERBOOST"
        Me.LblOverBoost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRitBoost
        '
        Me.LblRitBoost.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblRitBoost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRitBoost.Location = New System.Drawing.Point(0, 60)
        Me.LblRitBoost.Name = "LblRitBoost"
        Me.LblRitBoost.Size = New System.Drawing.Size(186, 20)
        Me.LblRitBoost.TabIndex = 160
        Me.LblRitBoost.Text = "Ritardo OVERBOOST"
        Me.LblRitBoost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel10.Controls.Add(Me.Label42)
        Me.Panel10.Controls.Add(Me.TxtTempStrategia)
        Me.Panel10.Controls.Add(Me.LblStrInj)
        Me.Panel10.Controls.Add(Me.TxtStrInj)
        Me.Panel10.Controls.Add(Me.LblStrInjM)
        Me.Panel10.Controls.Add(Me.Label26)
        Me.Panel10.Controls.Add(Me.LblStrRit)
        Me.Panel10.Controls.Add(Me.TxtStrRit)
        Me.Panel10.Controls.Add(Me.LblTempStrategia)
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Location = New System.Drawing.Point(361, 104)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(345, 113)
        Me.Panel10.TabIndex = 2
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(345, 24)
        Me.Label42.TabIndex = 165
        Me.Label42.Text = "Accelerazione"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtTempStrategia
        '
        Me.TxtTempStrategia.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTempStrategia.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtTempStrategia.Location = New System.Drawing.Point(227, 88)
        Me.TxtTempStrategia.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtTempStrategia.Name = "TxtTempStrategia"
        Me.TxtTempStrategia.Size = New System.Drawing.Size(70, 29)
        Me.TxtTempStrategia.TabIndex = 162
        '
        'LblStrInj
        '
        Me.LblStrInj.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrInj.Location = New System.Drawing.Point(6, 28)
        Me.LblStrInj.Name = "LblStrInj"
        Me.LblStrInj.Size = New System.Drawing.Size(216, 26)
        Me.LblStrInj.TabIndex = 131
        Me.LblStrInj.Text = "Strategia Accelerazione"
        Me.LblStrInj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtStrInj
        '
        Me.TxtStrInj.DecimalPlaces = 1
        Me.TxtStrInj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStrInj.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TxtStrInj.Location = New System.Drawing.Point(227, 24)
        Me.TxtStrInj.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtStrInj.Name = "TxtStrInj"
        Me.TxtStrInj.Size = New System.Drawing.Size(73, 29)
        Me.TxtStrInj.TabIndex = 132
        '
        'LblStrInjM
        '
        Me.LblStrInjM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrInjM.Location = New System.Drawing.Point(298, 30)
        Me.LblStrInjM.Name = "LblStrInjM"
        Me.LblStrInjM.Size = New System.Drawing.Size(42, 23)
        Me.LblStrInjM.TabIndex = 133
        Me.LblStrInjM.Text = "ms"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(300, 95)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 22)
        Me.Label26.TabIndex = 164
        Me.Label26.Text = "°C"
        '
        'LblStrRit
        '
        Me.LblStrRit.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblStrRit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrRit.Location = New System.Drawing.Point(29, 66)
        Me.LblStrRit.Name = "LblStrRit"
        Me.LblStrRit.Size = New System.Drawing.Size(193, 20)
        Me.LblStrRit.TabIndex = 145
        Me.LblStrRit.Text = "Ritardo Strategia"
        Me.LblStrRit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtStrRit
        '
        Me.TxtStrRit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStrRit.Location = New System.Drawing.Point(227, 56)
        Me.TxtStrRit.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtStrRit.Name = "TxtStrRit"
        Me.TxtStrRit.Size = New System.Drawing.Size(73, 29)
        Me.TxtStrRit.TabIndex = 144
        '
        'LblTempStrategia
        '
        Me.LblTempStrategia.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblTempStrategia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTempStrategia.Location = New System.Drawing.Point(29, 96)
        Me.LblTempStrategia.Name = "LblTempStrategia"
        Me.LblTempStrategia.Size = New System.Drawing.Size(193, 22)
        Me.LblTempStrategia.TabIndex = 163
        Me.LblTempStrategia.Text = "Temperatura  max strategia"
        Me.LblTempStrategia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(297, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 21)
        Me.Label12.TabIndex = 146
        Me.Label12.Text = "sec."
        '
        'Panel11
        '
        Me.Panel11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel11.Controls.Add(Me.Label24)
        Me.Panel11.Controls.Add(Me.SVTempo)
        Me.Panel11.Controls.Add(Me.ChkSV)
        Me.Panel11.Controls.Add(Me.LblTime)
        Me.Panel11.Controls.Add(Me.SVAttesa)
        Me.Panel11.Controls.Add(Me.SVNumGiri)
        Me.Panel11.Controls.Add(Me.LblWait)
        Me.Panel11.Controls.Add(Me.Label20)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Location = New System.Drawing.Point(6, 104)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(344, 113)
        Me.Panel11.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(205, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 22)
        Me.Label24.TabIndex = 145
        Me.Label24.Text = "sec."
        '
        'SVTempo
        '
        Me.SVTempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SVTempo.Location = New System.Drawing.Point(126, 84)
        Me.SVTempo.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SVTempo.Name = "SVTempo"
        Me.SVTempo.Size = New System.Drawing.Size(73, 29)
        Me.SVTempo.TabIndex = 144
        Me.SVTempo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ChkSV
        '
        Me.ChkSV.AutoSize = True
        Me.ChkSV.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSV.Location = New System.Drawing.Point(0, 0)
        Me.ChkSV.Name = "ChkSV"
        Me.ChkSV.Size = New System.Drawing.Size(344, 24)
        Me.ChkSV.TabIndex = 105
        Me.ChkSV.Text = "Strategia 2Fuel"
        Me.ChkSV.UseVisualStyleBackColor = True
        '
        'LblTime
        '
        Me.LblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTime.Location = New System.Drawing.Point(9, 92)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(111, 21)
        Me.LblTime.TabIndex = 143
        Me.LblTime.Text = "Tempo"
        Me.LblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SVAttesa
        '
        Me.SVAttesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SVAttesa.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SVAttesa.Location = New System.Drawing.Point(126, 53)
        Me.SVAttesa.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.SVAttesa.Name = "SVAttesa"
        Me.SVAttesa.Size = New System.Drawing.Size(73, 29)
        Me.SVAttesa.TabIndex = 129
        Me.SVAttesa.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SVNumGiri
        '
        Me.SVNumGiri.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        Me.SVNumGiri.Location = New System.Drawing.Point(126, 21)
        Me.SVNumGiri.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.SVNumGiri.Name = "SVNumGiri"
        Me.SVNumGiri.Size = New System.Drawing.Size(73, 29)
        Me.SVNumGiri.TabIndex = 141
        '
        'LblWait
        '
        Me.LblWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.Location = New System.Drawing.Point(13, 61)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(107, 21)
        Me.LblWait.TabIndex = 127
        Me.LblWait.Text = "Attesa"
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 20)
        Me.Label20.TabIndex = 142
        Me.Label20.Text = "RPM"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(205, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 22)
        Me.Label19.TabIndex = 130
        Me.Label19.Text = "sec."
        '
        'Panel13
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel13, 2)
        Me.Panel13.Controls.Add(Me.Panel4)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(4, 224)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(704, 101)
        Me.Panel13.TabIndex = 7
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.LblTrDelta)
        Me.Panel4.Controls.Add(Me.TxtTrDelta)
        Me.Panel4.Controls.Add(Me.ChkTransitori)
        Me.Panel4.Controls.Add(Me.TxtTrTempo)
        Me.Panel4.Controls.Add(Me.LblTrTempo)
        Me.Panel4.Controls.Add(Me.LblTrTemp)
        Me.Panel4.Controls.Add(Me.TxtTrTemp)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.TrackTr)
        Me.Panel4.Controls.Add(Me.LblTrCorr)
        Me.Panel4.Controls.Add(Me.LblCorrTr)
        Me.Panel4.Location = New System.Drawing.Point(9, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(694, 99)
        Me.Panel4.TabIndex = 171
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(469, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 20)
        Me.Label25.TabIndex = 168
        Me.Label25.Text = "ms"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(218, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 21)
        Me.Label21.TabIndex = 171
        Me.Label21.Text = "sec."
        '
        'LblTrDelta
        '
        Me.LblTrDelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrDelta.Location = New System.Drawing.Point(266, 42)
        Me.LblTrDelta.Name = "LblTrDelta"
        Me.LblTrDelta.Size = New System.Drawing.Size(139, 18)
        Me.LblTrDelta.TabIndex = 167
        Me.LblTrDelta.Text = "Delta Iniezione"
        Me.LblTrDelta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTrDelta
        '
        Me.TxtTrDelta.DecimalPlaces = 1
        Me.TxtTrDelta.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.TxtTrDelta.Location = New System.Drawing.Point(411, 32)
        Me.TxtTrDelta.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtTrDelta.Name = "TxtTrDelta"
        Me.TxtTrDelta.Size = New System.Drawing.Size(52, 29)
        Me.TxtTrDelta.TabIndex = 166
        Me.TxtTrDelta.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ChkTransitori
        '
        Me.ChkTransitori.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkTransitori.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTransitori.Location = New System.Drawing.Point(0, 0)
        Me.ChkTransitori.Name = "ChkTransitori"
        Me.ChkTransitori.Size = New System.Drawing.Size(694, 31)
        Me.ChkTransitori.TabIndex = 172
        Me.ChkTransitori.Text = "Transitori"
        Me.ChkTransitori.UseVisualStyleBackColor = True
        '
        'TxtTrTempo
        '
        Me.TxtTrTempo.DecimalPlaces = 1
        Me.TxtTrTempo.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TxtTrTempo.Location = New System.Drawing.Point(146, 63)
        Me.TxtTrTempo.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtTrTempo.Name = "TxtTrTempo"
        Me.TxtTrTempo.Size = New System.Drawing.Size(63, 29)
        Me.TxtTrTempo.TabIndex = 169
        '
        'LblTrTempo
        '
        Me.LblTrTempo.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblTrTempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrTempo.Location = New System.Drawing.Point(28, 75)
        Me.LblTrTempo.Name = "LblTrTempo"
        Me.LblTrTempo.Size = New System.Drawing.Size(74, 20)
        Me.LblTrTempo.TabIndex = 170
        Me.LblTrTempo.Text = "Durata"
        Me.LblTrTempo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTrTemp
        '
        Me.LblTrTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblTrTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrTemp.Location = New System.Drawing.Point(6, 40)
        Me.LblTrTemp.Name = "LblTrTemp"
        Me.LblTrTemp.Size = New System.Drawing.Size(134, 21)
        Me.LblTrTemp.TabIndex = 161
        Me.LblTrTemp.Text = "Temperatura  massima"
        Me.LblTrTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTrTemp
        '
        Me.TxtTrTemp.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtTrTemp.Location = New System.Drawing.Point(146, 31)
        Me.TxtTrTemp.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.TxtTrTemp.Name = "TxtTrTemp"
        Me.TxtTrTemp.Size = New System.Drawing.Size(63, 29)
        Me.TxtTrTemp.TabIndex = 160
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(215, 41)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 20)
        Me.Label23.TabIndex = 162
        Me.Label23.Text = "°C"
        '
        'TrackTr
        '
        Me.TrackTr.AutoSize = False
        Me.TrackTr.Location = New System.Drawing.Point(440, 74)
        Me.TrackTr.Maximum = 50
        Me.TrackTr.Minimum = -50
        Me.TrackTr.Name = "TrackTr"
        Me.TrackTr.Size = New System.Drawing.Size(256, 19)
        Me.TrackTr.TabIndex = 165
        Me.TrackTr.Tag = "1"
        '
        'LblTrCorr
        '
        Me.LblTrCorr.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblTrCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrCorr.Location = New System.Drawing.Point(242, 75)
        Me.LblTrCorr.Name = "LblTrCorr"
        Me.LblTrCorr.Size = New System.Drawing.Size(160, 18)
        Me.LblTrCorr.TabIndex = 163
        Me.LblTrCorr.Text = "Correzione"
        Me.LblTrCorr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCorrTr
        '
        Me.LblCorrTr.BackColor = System.Drawing.Color.White
        Me.LblCorrTr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrTr.Location = New System.Drawing.Point(407, 74)
        Me.LblCorrTr.Name = "LblCorrTr"
        Me.LblCorrTr.Size = New System.Drawing.Size(35, 18)
        Me.LblCorrTr.TabIndex = 164
        Me.LblCorrTr.Text = "0"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.CmbLedSet)
        Me.Panel12.Controls.Add(Me.Label45)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(359, 332)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(349, 40)
        Me.Panel12.TabIndex = 6
        '
        'CmbLedSet
        '
        Me.CmbLedSet.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbLedSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLedSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLedSet.FormattingEnabled = True
        Me.CmbLedSet.Location = New System.Drawing.Point(176, 10)
        Me.CmbLedSet.Name = "CmbLedSet"
        Me.CmbLedSet.Size = New System.Drawing.Size(166, 28)
        Me.CmbLedSet.TabIndex = 193
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(5, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(163, 21)
        Me.Label45.TabIndex = 192
        Me.Label45.Text = "Led Set"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 36)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(718, 382)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Altre Configurazioni"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.65133!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.34867!))
        Me.TableLayoutPanel6.Controls.Add(Me.LblStartStop, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label44, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.CmbAnticipo, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.CmbStartStop, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel15, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel24, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel25, 1, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(718, 382)
        Me.TableLayoutPanel6.TabIndex = 191
        '
        'LblStartStop
        '
        Me.LblStartStop.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblStartStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblStartStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStartStop.Location = New System.Drawing.Point(7, 9)
        Me.LblStartStop.Name = "LblStartStop"
        Me.LblStartStop.Size = New System.Drawing.Size(341, 44)
        Me.LblStartStop.TabIndex = 187
        Me.LblStartStop.Text = "Start/Stop"
        Me.LblStartStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(4, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(348, 43)
        Me.Label44.TabIndex = 190
        Me.Label44.Text = "Anticipo Sequenza"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbAnticipo
        '
        Me.CmbAnticipo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbAnticipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAnticipo.FormattingEnabled = True
        Me.CmbAnticipo.Location = New System.Drawing.Point(361, 84)
        Me.CmbAnticipo.Name = "CmbAnticipo"
        Me.CmbAnticipo.Size = New System.Drawing.Size(351, 32)
        Me.CmbAnticipo.TabIndex = 191
        '
        'CmbStartStop
        '
        Me.CmbStartStop.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbStartStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStartStop.FormattingEnabled = True
        Me.CmbStartStop.Location = New System.Drawing.Point(362, 21)
        Me.CmbStartStop.Name = "CmbStartStop"
        Me.CmbStartStop.Size = New System.Drawing.Size(350, 32)
        Me.CmbStartStop.TabIndex = 189
        '
        'Panel15
        '
        Me.Panel15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel6.SetColumnSpan(Me.Panel15, 2)
        Me.Panel15.Controls.Add(Me.Panel2)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Controls.Add(Me.CmbFineGas)
        Me.Panel15.Controls.Add(Me.Label47)
        Me.Panel15.Controls.Add(Me.Label46)
        Me.Panel15.Location = New System.Drawing.Point(8, 194)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(702, 182)
        Me.Panel15.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.Controls.Add(Me.LblObdCorr)
        Me.Panel2.Controls.Add(Me.CmbObdCorr)
        Me.Panel2.Controls.Add(Me.TxtContrRPMMax)
        Me.Panel2.Controls.Add(Me.LblSensPressGas)
        Me.Panel2.Controls.Add(Me.CmbSensPressGas)
        Me.Panel2.Controls.Add(Me.LblSensPress)
        Me.Panel2.Controls.Add(Me.CmbSensPress)
        Me.Panel2.Controls.Add(Me.LblSensTempGas)
        Me.Panel2.Controls.Add(Me.CmbSensTempGas)
        Me.Panel2.Controls.Add(Me.LblSensTemp)
        Me.Panel2.Controls.Add(Me.CmbSensTemp)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.LblTipoGas)
        Me.Panel2.Controls.Add(Me.CmbTipoGas)
        Me.Panel2.Location = New System.Drawing.Point(534, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(87, 31)
        Me.Panel2.TabIndex = 199
        Me.Panel2.Visible = False
        '
        'LblObdCorr
        '
        Me.LblObdCorr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblObdCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObdCorr.Location = New System.Drawing.Point(-26, 1)
        Me.LblObdCorr.Name = "LblObdCorr"
        Me.LblObdCorr.Size = New System.Drawing.Size(47, 28)
        Me.LblObdCorr.TabIndex = 180
        Me.LblObdCorr.Text = "Tipo Correzione"
        Me.LblObdCorr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbObdCorr
        '
        Me.CmbObdCorr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbObdCorr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbObdCorr.FormattingEnabled = True
        Me.CmbObdCorr.Location = New System.Drawing.Point(-26, 8)
        Me.CmbObdCorr.Name = "CmbObdCorr"
        Me.CmbObdCorr.Size = New System.Drawing.Size(64, 32)
        Me.CmbObdCorr.TabIndex = 179
        '
        'TxtContrRPMMax
        '
        Me.TxtContrRPMMax.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        Me.TxtContrRPMMax.Location = New System.Drawing.Point(35, 203)
        Me.TxtContrRPMMax.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.TxtContrRPMMax.Name = "TxtContrRPMMax"
        Me.TxtContrRPMMax.Size = New System.Drawing.Size(73, 29)
        Me.TxtContrRPMMax.TabIndex = 178
        Me.TxtContrRPMMax.Value = New Decimal(New Integer() {8000, 0, 0, 0})
        '
        'LblSensPressGas
        '
        Me.LblSensPressGas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSensPressGas.Location = New System.Drawing.Point(-122, 157)
        Me.LblSensPressGas.Name = "LblSensPressGas"
        Me.LblSensPressGas.Size = New System.Drawing.Size(312, 16)
        Me.LblSensPressGas.TabIndex = 99
        Me.LblSensPressGas.Text = "Sensore Temperatura"
        Me.LblSensPressGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSensPressGas
        '
        Me.CmbSensPressGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSensPressGas.FormattingEnabled = True
        Me.CmbSensPressGas.Location = New System.Drawing.Point(200, 150)
        Me.CmbSensPressGas.Name = "CmbSensPressGas"
        Me.CmbSensPressGas.Size = New System.Drawing.Size(204, 32)
        Me.CmbSensPressGas.TabIndex = 98
        '
        'LblSensPress
        '
        Me.LblSensPress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSensPress.Location = New System.Drawing.Point(-122, 125)
        Me.LblSensPress.Name = "LblSensPress"
        Me.LblSensPress.Size = New System.Drawing.Size(312, 16)
        Me.LblSensPress.TabIndex = 97
        Me.LblSensPress.Text = "Sensore Temperatura"
        Me.LblSensPress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSensPress
        '
        Me.CmbSensPress.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSensPress.FormattingEnabled = True
        Me.CmbSensPress.Location = New System.Drawing.Point(200, 119)
        Me.CmbSensPress.Name = "CmbSensPress"
        Me.CmbSensPress.Size = New System.Drawing.Size(204, 32)
        Me.CmbSensPress.TabIndex = 96
        '
        'LblSensTempGas
        '
        Me.LblSensTempGas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSensTempGas.Location = New System.Drawing.Point(-122, 93)
        Me.LblSensTempGas.Name = "LblSensTempGas"
        Me.LblSensTempGas.Size = New System.Drawing.Size(312, 16)
        Me.LblSensTempGas.TabIndex = 95
        Me.LblSensTempGas.Text = "Sensore Temperatura"
        Me.LblSensTempGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSensTempGas
        '
        Me.CmbSensTempGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSensTempGas.FormattingEnabled = True
        Me.CmbSensTempGas.Location = New System.Drawing.Point(200, 88)
        Me.CmbSensTempGas.Name = "CmbSensTempGas"
        Me.CmbSensTempGas.Size = New System.Drawing.Size(204, 32)
        Me.CmbSensTempGas.TabIndex = 94
        '
        'LblSensTemp
        '
        Me.LblSensTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSensTemp.Location = New System.Drawing.Point(-122, 61)
        Me.LblSensTemp.Name = "LblSensTemp"
        Me.LblSensTemp.Size = New System.Drawing.Size(312, 16)
        Me.LblSensTemp.TabIndex = 93
        Me.LblSensTemp.Text = "Sensore Temperatura"
        Me.LblSensTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSensTemp
        '
        Me.CmbSensTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSensTemp.FormattingEnabled = True
        Me.CmbSensTemp.Location = New System.Drawing.Point(200, 57)
        Me.CmbSensTemp.Name = "CmbSensTemp"
        Me.CmbSensTemp.Size = New System.Drawing.Size(204, 32)
        Me.CmbSensTemp.TabIndex = 92
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LbSi)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(35, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(155, 111)
        Me.GroupBox1.TabIndex = 84
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'LbSi
        '
        Me.LbSi.BackColor = System.Drawing.Color.Transparent
        Me.LbSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSi.Location = New System.Drawing.Point(-3, 7)
        Me.LbSi.Name = "LbSi"
        Me.LbSi.Size = New System.Drawing.Size(159, 27)
        Me.LbSi.TabIndex = 86
        Me.LbSi.Text = "Correzioni su singolo iniettori"
        Me.LbSi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(41, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 15)
        Me.Label11.TabIndex = 85
        Me.Label11.Text = "8"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(64, 189)
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown8.TabIndex = 84
        Me.NumericUpDown8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(41, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 15)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "7"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(64, 168)
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown7.TabIndex = 82
        Me.NumericUpDown7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(41, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = "6"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(64, 147)
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown6.TabIndex = 80
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 15)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "5"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(64, 126)
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown5.TabIndex = 78
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(41, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 15)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "4"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(64, 105)
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown4.TabIndex = 76
        Me.NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(41, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 15)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "3"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(64, 84)
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown3.TabIndex = 74
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 15)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "2"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(64, 63)
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown2.TabIndex = 72
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "1"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(64, 42)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(54, 21)
        Me.NumericUpDown1.TabIndex = 70
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblTipoGas
        '
        Me.LblTipoGas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoGas.Location = New System.Drawing.Point(-122, 17)
        Me.LblTipoGas.Name = "LblTipoGas"
        Me.LblTipoGas.Size = New System.Drawing.Size(312, 16)
        Me.LblTipoGas.TabIndex = 83
        Me.LblTipoGas.Text = "Tipo Alimentazione"
        Me.LblTipoGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTipoGas
        '
        Me.CmbTipoGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoGas.FormattingEnabled = True
        Me.CmbTipoGas.Location = New System.Drawing.Point(200, 16)
        Me.CmbTipoGas.Name = "CmbTipoGas"
        Me.CmbTipoGas.Size = New System.Drawing.Size(204, 32)
        Me.CmbTipoGas.TabIndex = 82
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.LblFGPress)
        Me.Panel16.Controls.Add(Me.TxtFGPress)
        Me.Panel16.Controls.Add(Me.Label27)
        Me.Panel16.Controls.Add(Me.LblFGTime)
        Me.Panel16.Controls.Add(Me.Label31)
        Me.Panel16.Controls.Add(Me.TxtFGTime)
        Me.Panel16.Controls.Add(Me.TxtFGErr)
        Me.Panel16.Controls.Add(Me.Label29)
        Me.Panel16.Controls.Add(Me.LblFGErr)
        Me.Panel16.Location = New System.Drawing.Point(10, 84)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(687, 49)
        Me.Panel16.TabIndex = 196
        '
        'LblFGPress
        '
        Me.LblFGPress.AutoEllipsis = True
        Me.LblFGPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblFGPress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFGPress.Location = New System.Drawing.Point(3, 18)
        Me.LblFGPress.Name = "LblFGPress"
        Me.LblFGPress.Size = New System.Drawing.Size(93, 24)
        Me.LblFGPress.TabIndex = 148
        Me.LblFGPress.Text = "Pressione"
        Me.LblFGPress.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TxtFGPress
        '
        Me.TxtFGPress.DecimalPlaces = 1
        Me.TxtFGPress.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtFGPress.Location = New System.Drawing.Point(102, 13)
        Me.TxtFGPress.Maximum = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.TxtFGPress.Name = "TxtFGPress"
        Me.TxtFGPress.Size = New System.Drawing.Size(60, 29)
        Me.TxtFGPress.TabIndex = 147
        Me.TxtFGPress.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(164, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 24)
        Me.Label27.TabIndex = 149
        Me.Label27.Text = "bar"
        '
        'LblFGTime
        '
        Me.LblFGTime.AutoEllipsis = True
        Me.LblFGTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblFGTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFGTime.Location = New System.Drawing.Point(234, 22)
        Me.LblFGTime.Name = "LblFGTime"
        Me.LblFGTime.Size = New System.Drawing.Size(69, 20)
        Me.LblFGTime.TabIndex = 151
        Me.LblFGTime.Text = "Tempo"
        Me.LblFGTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(635, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 27)
        Me.Label31.TabIndex = 156
        Me.Label31.Text = "bar"
        '
        'TxtFGTime
        '
        Me.TxtFGTime.DecimalPlaces = 1
        Me.TxtFGTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtFGTime.Location = New System.Drawing.Point(312, 13)
        Me.TxtFGTime.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtFGTime.Name = "TxtFGTime"
        Me.TxtFGTime.Size = New System.Drawing.Size(60, 29)
        Me.TxtFGTime.TabIndex = 150
        Me.TxtFGTime.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'TxtFGErr
        '
        Me.TxtFGErr.DecimalPlaces = 1
        Me.TxtFGErr.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtFGErr.Location = New System.Drawing.Point(569, 13)
        Me.TxtFGErr.Maximum = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.TxtFGErr.Name = "TxtFGErr"
        Me.TxtFGErr.Size = New System.Drawing.Size(60, 29)
        Me.TxtFGErr.TabIndex = 154
        Me.TxtFGErr.Value = New Decimal(New Integer() {3, 0, 0, 65536})
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(378, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 22)
        Me.Label29.TabIndex = 152
        Me.Label29.Text = "sec."
        '
        'LblFGErr
        '
        Me.LblFGErr.AutoEllipsis = True
        Me.LblFGErr.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblFGErr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFGErr.Location = New System.Drawing.Point(445, 22)
        Me.LblFGErr.Name = "LblFGErr"
        Me.LblFGErr.Size = New System.Drawing.Size(118, 20)
        Me.LblFGErr.TabIndex = 155
        Me.LblFGErr.Text = "Soglia Err."
        Me.LblFGErr.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'CmbFineGas
        '
        Me.CmbFineGas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbFineGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFineGas.FormattingEnabled = True
        Me.CmbFineGas.Location = New System.Drawing.Point(336, 33)
        Me.CmbFineGas.Name = "CmbFineGas"
        Me.CmbFineGas.Size = New System.Drawing.Size(166, 32)
        Me.CmbFineGas.TabIndex = 195
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(150, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(163, 21)
        Me.Label47.TabIndex = 194
        Me.Label47.Text = "Gestione Fine Gas"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(702, 24)
        Me.Label46.TabIndex = 157
        Me.Label46.Text = "Fine Gas"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel24
        '
        Me.Panel24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel24.Controls.Add(Me.LblEmergenza)
        Me.Panel24.Location = New System.Drawing.Point(3, 129)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(350, 57)
        Me.Panel24.TabIndex = 192
        '
        'LblEmergenza
        '
        Me.LblEmergenza.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblEmergenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.LblEmergenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmergenza.Location = New System.Drawing.Point(1, 7)
        Me.LblEmergenza.Name = "LblEmergenza"
        Me.LblEmergenza.Size = New System.Drawing.Size(348, 43)
        Me.LblEmergenza.TabIndex = 191
        Me.LblEmergenza.Text = "Partenze Emergenza"
        Me.LblEmergenza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel25
        '
        Me.Panel25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel25.Controls.Add(Me.CmbEmergenza)
        Me.Panel25.Location = New System.Drawing.Point(359, 129)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(356, 57)
        Me.Panel25.TabIndex = 193
        '
        'CmbEmergenza
        '
        Me.CmbEmergenza.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbEmergenza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmergenza.FormattingEnabled = True
        Me.CmbEmergenza.Location = New System.Drawing.Point(3, 12)
        Me.CmbEmergenza.Name = "CmbEmergenza"
        Me.CmbEmergenza.Size = New System.Drawing.Size(351, 32)
        Me.CmbEmergenza.TabIndex = 192
        '
        'FrmSettaggi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(726, 460)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmSettaggi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmSettaggi"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TxtRpmMult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.TxtRpmTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.TxtMinTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.TxtTempMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.TxtDisattivazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.TxtRitardo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.TxtDeltaTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.TxtCommCaldo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.TxtCorrBanc2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.TxtContribIsteresi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContrRPMMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContrTInjMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContrTBenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContrScompenso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.TxtRipristinoMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.TxtRitBoost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOverBoost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.TxtTempStrategia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStrInj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStrRit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.SVTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SVAttesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SVNumGiri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TxtTrDelta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackTr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.TxtContrRPMMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        CType(Me.TxtFGPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFGTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFGErr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
