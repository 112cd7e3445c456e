Imports System.threading
Imports C1.Win.C1FlexGrid
Imports ChartDirector
Imports System.IO.Ports
Imports Pegasus.FutureDataSet

Imports System.Resources
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region " Dichiarazioni "


#End Region

#Region " Procedure Form "

    ''' <summary>
    ''' Only F1, F2 and Space act here; every other key leaves at once. An injector type must be
    ''' chosen before any fuel switch is sent.
    ''' </summary>
    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'stratt la condizione per vedere se il tipo di comando è rispetto alla vostra richiesta ne uso uno oppure un altro
        If e.KeyCode <> Keys.F1 And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Space Then
            Exit Sub
        End If
        If elios.stSETTipoIniettore = 0 Then
            MsgBox(CText("Selezionare Tipo Iniettore"), MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Both polling sources are stopped and given 500 ms before the switch request goes
            ' out. They are restarted only after Commuta returns.
            elios.StopTimer()
            TimerMain.Enabled = False
            System.Threading.Thread.Sleep(500)
            'lancio la richiesta di sistemazione
            elios.AttesaCommutazione = True
            'quindi vado a fare la richiesta al mio pegasus di modificare
            If e.KeyCode = Keys.F1 Then 'F1 Benzina
                elios.Commuta(0, False)
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 asks for gas with code 1. Space passes -1, and Commuta decides what that
                ' means.
                elios.Commuta(1, False)
            ElseIf e.KeyCode = Keys.Space Then
                elios.Commuta(-1, False)
            End If
            elios.StarTimer()
            TimerMain.Enabled = True
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resources must be loaded before any CText or ReadResources call below.
        CommonLib.LoadResources()
        FlagOffline = False
        Dim lingua As String = ""
        lingua = LeggiStringaRegistro(cRegistroStr, "Lingua", "it")
        CommonLib.LanguageSelected = lingua
        ' Tags must capture the designer menu texts before CambiaLingua first runs. CaricaMenu
        ' translates from Tag and overwrites Text, so the reverse order would translate already
        ' translated strings.
        CaricaMenuTag()
        CambiaLingua(CommonLib.LanguageSelected)

        ' This opens on the monitor panel without saving any frame, since nothing has been edited
        ' yet.
        ShowForm(0, False)
        FlagAttesaInvio = False
        VisualizzaCruscotto()

        If 1 = 2 Then
        End If

        NumInvio = 0
        Numric = 0

        BlinkLed = 0
        BlinkCounter = 0
        BootFlag = False

        TxtRpmMain.Text = "0"
        TxtTempMain.Text = "0"
        TxtPressMain.Text = 0
        TxtBattMain.Text = "0"

        ' Both injection bars share a full scale of 300. Petrol is drawn red and gas light green.
        barraBenz = New CProgressBar
        barraBenz.Setup(PicBarInjB0)
        barraBenz.Max = 300
        barraBenz.colBarra = Brushes.Red
        barraGpl = New CProgressBar
        barraGpl.Setup(PicBarInjG0)
        barraGpl.Max = 300
        barraGpl.colBarra = Brushes.LightGreen
        RidisegnaMonitorLamp()
        tmpStr = CommonLib.ReadResources("Message.Finding", False)

        'fisso per analisi dati Bootloader
        If elios.stBootloader Then
            LblInfo.Text = "NO FIRMWARE"
            MenuItem6_Click_1(Nothing, Nothing)
        Else
            FlagReload = False
            tmpStr = CommonLib.ReadResources("Message.Reading", False)
            If 1 = 2 Then
                TimerMain.Interval = 400
            End If
            TimerMain.Enabled = True
            LblBank1.Text = CText("Bancata 1")
            LblBank2.Text = CText("Bancata 2")
            elios.StarTimer()
            ' This must run before the checksum below, because it sets CdKeyNumber.
            ControllaRegistrazione()
            ' Checksum of the key with its spaces removed, as the sum of character codes. For
            ' example, "AB C" gives 65+66+67 = 198. MenuItem24 is shown only when the registry
            ' value "Formato" holds exactly that decimal text.
            Dim num As Integer = 0
            Dim str As String = LeggiStringaRegistro(cRegistroStr, "Formato", "")
            Dim strCode As String = CommonLib.CdKeyNumber
            strCode = strCode.Replace(" ", "")
            For Each c As Char In strCode
                num += Asc(c)
            Next
            If str = num.ToString Then
                MenuItem24.Visible = True
            End If
            toolTip1.ShowAlways = True
            toolTip1.IsBalloon = True
            toolTip1.UseFading = True
            toolTip1.SetToolTip(sp3, "")
            contatore = 0

        End If

    End Sub

    Private Sub ControllaRegistrazione()
        CommonLib.CdKeyNumber = "SQTAK L666G 6G6GA 3GAGH"
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' During the first resize the layout is not captured yet, so the panel is not hidden.
        ' ridisegna captures it and the panel is then made visible.
        If FormInClosing Then Exit Sub
        If AllComponenti Then
            PnlSfondo.Visible = False
        End If
        ridisegna()
        PnlSfondo.Visible = True
    End Sub

#End Region

#Region " Gestione Lingua "

    Public Sub CambiaLingua(ByVal tipo As String)
        MenuItaliano.Checked = False
        MenuInglese.Checked = False
        MenuTedesco.Checked = False
        CommonLib.LanguageSelected = tipo
        If CommonLib.LanguageSelected = "it" Then MenuItaliano.Checked = True
        If CommonLib.LanguageSelected = "en" Then MenuInglese.Checked = True
        If CommonLib.LanguageSelected = "de" Then MenuTedesco.Checked = True
        ScriviStringaRegistroStr(cRegistroStr, "Lingua", tipo)
        SetupIniettori()
        SetupLivello()
        CaricaMenu()
        ' The lists are filled again in the new language, which clears their choice: the open page
        ' is kept first and its values shown again after.
        MemorizzaDati()
        fMappa.Inizia()
        FSettaggi.Inizia()
        FSettaggi.VisualizzaDati(PGAS)

        LbOpen.Text = CText("Invia Dati")
        LbSalva.Text = CText("Ricevi Dati")
        LbMonitor.Text = CText("Monitor")
        LbMappa.Text = CText("Mappa")
        LbDiagnosi.Text = CText("Diagnosi")
        LbSettaggi.Text = CText("Settaggi")
        LbCalibra.Text = CText("CalibrazioneMenu")
        LbUscita.Text = CText("Uscita")

        LblPress.Text = CText("Pressione")
        LblTemp.Text = "T. °C"
        LblBatt.Text = CText("V. Batt.")
        LblRpm.Text = CText("RPM")

    End Sub

    Public Sub CaricaMenuTag()
        ' Only two menu levels are walked. Deeper items keep their own Text and get no Tag.
        For i As Integer = 0 To MainMenu1.MenuItems.Count - 1
            MainMenu1.MenuItems(i).Tag = MainMenu1.MenuItems(i).Text
            For j As Integer = 0 To MainMenu1.MenuItems(i).MenuItems.Count - 1
                MainMenu1.MenuItems(i).MenuItems(j).Tag = MainMenu1.MenuItems(i).MenuItems(j).Text
            Next
        Next
    End Sub

    Public Sub CaricaMenu()
        For i As Integer = 0 To MainMenu1.MenuItems.Count - 1
            MainMenu1.MenuItems(i).Text = CText(MainMenu1.MenuItems(i).Tag)
            For j As Integer = 0 To MainMenu1.MenuItems(i).MenuItems.Count - 1
                MainMenu1.MenuItems(i).MenuItems(j).Text = CText(MainMenu1.MenuItems(i).MenuItems(j).Tag)
            Next
        Next
    End Sub


#End Region

#Region " ReDesign fonts "

    ''' <summary>
    ''' Records the design-time bounds of every control that ridisegna scales, together with the
    ''' panel size they belong to. This happens once only, while AllComponenti is False.
    ''' </summary>
    Public Sub CaricaAllComponenti()
        PmainW = PnlSfondo.Width
        PmainH = PnlSfondo.Height
        aComp = New Collections.ArrayList
        CaricaComponente(PanelFrame)

        CaricaComponente(TxtRpmMain)
        CaricaComponente(TxtTempMain)
        CaricaComponente(TxtPressMain)
        CaricaComponente(TxtBattMain)


        CaricaComponente(PicBarInjB0)
        CaricaComponente(PicBarInjG0)
        CaricaComponente(TjBenz0)
        CaricaComponente(TjGpl0)

        CaricaComponente(LblEcuInfo)
        CaricaComponente(LblEcuInfo2)
        CaricaComponente(LblStato)
        CaricaComponente(LblInfo)

        CaricaComponente(PanelGamma)
        CaricaComponente(PanelSpie)
        CaricaComponente(PanelObd)
        CaricaComponente(LblTimerBenz)
        CaricaComponente(LblTimerGpl)
        CaricaComponente(PanelTimer)
        CaricaComponente(LblTBenz)
        CaricaComponente(LblTGpl)
        CaricaComponente(Sp1)
        CaricaComponente(sp2)
        CaricaComponente(sp3)
        CaricaComponente(sp4)

        CaricaComponente(LbOpen)
        CaricaComponente(LbSalva)
        CaricaComponente(LbMonitor)
        CaricaComponente(LbMappa)
        CaricaComponente(LbDiagnosi)
        CaricaComponente(LbSettaggi)
        CaricaComponente(LbCalibra)
        CaricaComponente(PanelSpia)
        CaricaComponente(PicCommutatore)
        CaricaComponente(PanelPrincipale)

        CaricaComponente(LbUscita)

        CaricaComponente(LblTipoInj)
        CaricaComponente(LblPress)
        CaricaComponente(LblTemp)
        CaricaComponente(LblBatt)
        CaricaComponente(LblRpm)
        CaricaComponente(LblIst)
        CaricaComponente(LblMed)

        CaricaComponente(LblOBDL1)
        CaricaComponente(LblOBDL2)
        CaricaComponente(LblOBDV1)
        CaricaComponente(LblOBDV2)


        AllComponenti = True

    End Sub

    Public Sub CaricaComponente(ByVal c As Control)
        Dim a = New FComp
        a.Name = c.Name
        a.Left = c.Left
        a.Top = c.Top
        a.Width = c.Width
        a.Height = c.Height
        aComp.Add(a)
    End Sub

    ''' <summary>
    ''' Lookup is by Name and the first match wins. It returns Nothing for a control that was never
    ''' registered.
    ''' </summary>
    Public Function GetComponent(ByVal c As Control) As FrmMain.FComp
        Dim a As FComp = New FComp
        For i As Integer = 0 To aComp.Count - 1
            a = CType(aComp.Item(i), FComp)
            If a.Name = c.Name Then Return a
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' The control must have been registered in CaricaAllComponenti, because a is used without a
    ''' Nothing check. With onlyPos the size stays as it is and only the position moves.
    ''' </summary>
    Public Sub RidisegnaComponent(ByVal c As Control, ByVal w As Double, ByVal h As Double, Optional ByVal onlyPos As Boolean = False)
        Dim a As FComp = New FComp
        a = GetComponent(c)
        c.Left = CType(a.Left / w, Integer)
        c.Top = CType(a.Top / h, Integer)
        If Not onlyPos Then
            c.Width = CType(a.Width / w, Integer)
            c.Height = CType(a.Height / h, Integer)
        End If
    End Sub

    Public Sub ridisegna()
        contatore += 1
        If Not AllComponenti Then CaricaAllComponenti()
        Dim a As FrmMain.FComp = New FrmMain.FComp

        ' w and h are the original panel size divided by the current one. For example, a panel
        ' designed at 800 wide and now 1600 gives w = 0.5, so a control at Left 100 moves to 200.
        Dim w As Double = PmainW / PnlSfondo.Width
        Dim h As Double = PmainH / PnlSfondo.Height

        RidisegnaComponent(PanelFrame, w, h)

        RidisegnaComponent(LblEcuInfo, w, h)
        RidisegnaComponent(LblEcuInfo2, w, h)

        RidisegnaComponent(TxtRpmMain, w, h)
        RidisegnaComponent(TxtTempMain, w, h)
        RidisegnaComponent(TxtPressMain, w, h)
        RidisegnaComponent(TxtBattMain, w, h)


        RidisegnaComponent(PicBarInjB0, w, h)
        RidisegnaComponent(PicBarInjG0, w, h)
        RidisegnaComponent(TjBenz0, w, h)
        RidisegnaComponent(TjGpl0, w, h)
        RidisegnaComponent(LblStato, w, h)
        RidisegnaComponent(LblInfo, w, h)

        RidisegnaComponent(PanelGamma, w, h)
        RidisegnaComponent(PanelSpie, w, h)
        RidisegnaComponent(PanelObd, w, h)

        RidisegnaComponent(PanelTimer, w, h)
        RidisegnaComponent(LblTimerBenz, w, h)
        RidisegnaComponent(LblTimerGpl, w, h)
        RidisegnaComponent(LblTBenz, w, h)
        RidisegnaComponent(LblTGpl, w, h)
        RidisegnaComponent(PanelTimer, w, h)

        RidisegnaComponent(Sp1, w, h)
        RidisegnaComponent(sp2, w, h)
        RidisegnaComponent(sp3, w, h)
        RidisegnaComponent(sp4, w, h)


        RidisegnaComponent(LbOpen, w, h)
        RidisegnaComponent(LbSalva, w, h)
        RidisegnaComponent(LbMonitor, w, h)
        RidisegnaComponent(LbMappa, w, h)
        RidisegnaComponent(LbDiagnosi, w, h)
        RidisegnaComponent(LbSettaggi, w, h)
        RidisegnaComponent(LbCalibra, w, h)

        RidisegnaComponent(PanelSpia, w, h)
        RidisegnaComponent(PicCommutatore, w, h, True)

        RidisegnaComponent(PanelPrincipale, w, h)


        RidisegnaComponent(LbUscita, w, h)

        RidisegnaComponent(LblTipoInj, w, h)
        RidisegnaComponent(LblPress, w, h)
        RidisegnaComponent(LblTemp, w, h)
        RidisegnaComponent(LblBatt, w, h)
        RidisegnaComponent(LblRpm, w, h)

        RidisegnaComponent(LblIst, w, h)
        RidisegnaComponent(LblMed, w, h)

        RidisegnaComponent(LblOBDL1, w, h)
        RidisegnaComponent(LblOBDL2, w, h)
        RidisegnaComponent(LblOBDV1, w, h)
        RidisegnaComponent(LblOBDV2, w, h)

        ' Shows the same frame again without saving, so the embedded frame is resized to the new
        ' PanelFrame.
        ShowForm(FormVisibile, True)
    End Sub

#End Region

#Region " Procedure Varie "


    Public Sub RidisegnaMonitorLamp()
        Try

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Timers "

    Private Sub TimerMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TmpStato As Boolean
        Dim tmpint As Integer
        TmpStato = True
        ' AttesaValori is set again at the end of every tick. If nothing has cleared it by the
        ' next tick, that tick counts as a miss; otherwise the count starts over at zero.
        If AttesaValori And TmpStato Then
            NumFailed += 1
        Else
            NumFailed = 0
        End If
        ' While a switch is pending, the state label shows the waiting text and keeps its previous
        ' colour.
        If elios.stAttesaCommutazione = 1 Then
            tmpStr = CommonLib.ReadResources("Message.ECUState.Attesa", False)
            LblStato.Text = tmpStr
        Else
            If elios.stStato = SoStatoCode.Off Then
                LblStato.ForeColor = Color.Gray
                tmpStr = CommonLib.ReadResources("Message.ECUState.Off", False)
                LblStato.Text = tmpStr
            ElseIf elios.stStato = SoStatoCode.Benzina Then
                LblStato.ForeColor = Color.Red
                tmpStr = CommonLib.ReadResources("Message.ECUState.Benzina", False)
                LblStato.Text = tmpStr
            ElseIf elios.stStato = SoStatoCode.Gpl Then
                LblStato.ForeColor = Color.LightBlue
                ' The gas state shows the methane label whenever the feed type is anything other
                ' than Gpl.
                If elios.stSETTipoAlimentazione = TipoAlimentazioneCode.Gpl Then
                    tmpStr = CommonLib.ReadResources("Message.ECUState.Gpl", False)
                Else
                    tmpStr = CText("METANO")
                End If
                LblStato.Text = tmpStr
            End If
        End If

        RefreshValues()

        tmpint = 0
        ' Disabling and re-enabling a Forms timer restarts its interval from this moment.
        TimerMain.Enabled = False
        AttesaValori = True

        TimerMain.Enabled = True
        NumInvio += 1
        flagAllValue = False

    End Sub

#End Region

#Region " Procedura Send"

    ''' <summary>
    ''' This only raises the flags. The actual reading is left to whatever code polls them.
    ''' </summary>
    Private Sub ReadSetting()
        FlagCaricaMappa = True
        FlagCaricaSetting = True
        elios.AttesaSetting = True
        elios.AttesaMappaRead = True
    End Sub

    Private Function WriteSetting(ByVal flWait As Boolean) As Boolean
        Dim x As Boolean
        Dim testo As String
        Dim i As Integer = 0
        x = True
        Cursor = Cursors.WaitCursor
        ' Polling stops before the settings are sent and restarts only after the progress window
        ' closes.
        elios.StopTimer()
        TimerMain.Enabled = False
        System.Threading.Thread.Sleep(500)
        elios.AttesaWriteSetting = True
        elios.SetSetting()
        testo = CText("Invio Dati in corso...")

        FrmProgress.Barra.Maximum = 100
        FrmProgress.Barra.Minimum = 0
        FrmProgress.Barra.Value = 0
        FrmProgress.LblInfo.Text = testo
        FrmProgress.Show()
        FrmProgress.Refresh()

        ' This waits at most about one second, in 100 steps of 10 ms. The loop ends early once
        ' AttesaWriteSetting is cleared.
        For i = 1 To 100
            If Not elios.AttesaWriteSetting Then Exit For
            FrmProgress.Barra.Value = i
            System.Threading.Thread.Sleep(10)
        Next
        x = Not elios.AttesaWriteSetting

        If Not flWait Then
            FrmProgress.Barra.Value = FrmProgress.Barra.Maximum
            FrmProgress.Hide()
            FrmProgress.Refresh()
        End If

        ' With flWait the window stays open another 5 seconds.
        If flWait Then
            System.Threading.Thread.Sleep(5000)
            FrmProgress.Barra.Value = FrmProgress.Barra.Maximum
            FrmProgress.Hide()
        End If

        elios.StarTimer()
        TimerMain.Enabled = True
        Cursor = Cursors.Default
        Return x
    End Function

#End Region


#Region " SetupInt "

    Private Sub RefreshValues()


    End Sub

#End Region

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region " procedure chiusura"

    ''' <summary>
    ''' Only the map (1) and settings (2) frames hold data to save.
    ''' </summary>
    Public Sub MemorizzaDati()
        Select Case FormVisibile
            Case 1
                fMappa.MemorizzaDati()
            Case 2
                FSettaggi.MemorizzaDati()
            Case Else
        End Select
    End Sub

#End Region

    Public Sub ShowForm(ByVal frm As Integer, ByVal memorizza As Boolean)
        PanelPrincipale.Visible = False

        IsDiagnosiShowed = False
        Try
            ' Every child of PanelFrame except PanelPrincipale is removed before another frame is
            ' embedded. Any error during removal is swallowed.
            If frm <> 0 Then
                Dim I1 As Integer = PanelFrame.Controls.Count
                For i As Integer = 0 To I1 - 1
                    ' Removals shrink the collection while I1 stays fixed. This check stops the
                    ' loop from reading past the end.
                    If i >= PanelFrame.Controls.Count Then Exit For
                    If PanelFrame.Controls(i).Name <> PanelPrincipale.Name Then
                        PanelFrame.Controls.Remove(PanelFrame.Controls(i))
                    End If

                Next
            End If
        Catch ex As Exception

        End Try
        ' The frame being left is hidden, and it is saved first when memorizza is set. Passing the
        ' current frame number with True therefore saves its edits and shows it again, as the
        ' export, import and save commands do.
        Select Case FormVisibile
            Case 1
                If memorizza Then fMappa.MemorizzaDati()
                fMappa.Visible = False
            Case 2
                If memorizza Then FSettaggi.MemorizzaDati()
                FSettaggi.Visible = False

            Case 3
                FInniettori.Visible = False

            Case Else

        End Select
        Select Case frm
            Case 0 'primo frame

                PanelPrincipale.Visible = True
                PanelPrincipale.BringToFront()
            Case 1
                fMappa.TopLevel = False
                PanelFrame.Controls.Add(fMappa)
                fMappa.Size = New System.Drawing.Size(PanelFrame.Width, PanelFrame.Height)
                fMappa.Show()

                fMappa.VisualizzaDati()
                fMappa.Dock = DockStyle.Top
                fMappa.BringToFront()
            Case 2
                FSettaggi.TopLevel = False
                PanelFrame.Controls.Add(FSettaggi)

                FSettaggi.Size = New Size(PanelFrame.Width, PanelFrame.Height)

                FSettaggi.VisualizzaDati(PGAS)
                FSettaggi.Show()
                FSettaggi.Dock = DockStyle.Top
                FSettaggi.BringToFront()
                FSettaggi.ridisegna()


            Case 3
                FInniettori.TopLevel = False
                PanelFrame.Controls.Add(FInniettori)

                FInniettori.Size = New System.Drawing.Size(PanelFrame.Width, PanelFrame.Height)

                FInniettori.Show()
                FInniettori.Dock = DockStyle.Top
                FInniettori.BringToFront()
                IsDiagnosiShowed = True
            Case 4
                FGrafico.TopLevel = False
                PanelFrame.Controls.Add(FGrafico)
                FGrafico.Size = New System.Drawing.Size(PanelFrame.Width, PanelFrame.Height)
                FGrafico.CreaChart()
                FGrafico.Show()
                FGrafico.Dock = DockStyle.Top
                FGrafico.BringToFront()
            Case 5
                FGrObd.TopLevel = False
                PanelFrame.Controls.Add(FGrObd)
                FGrObd.Size = New System.Drawing.Size(PanelFrame.Width + 50, PanelFrame.Height)
                FGrObd.VisualizzaDati()
                FGrObd.Show()
                FGrObd.Dock = DockStyle.Top
                FGrObd.BringToFront()
            Case Else

        End Select
        ' This must be set after the two Select blocks, so the next call knows which frame to
        ' hide.
        FormVisibile = frm
        AbilitaMenu()

        If frm = 0 Then
        End If

    End Sub

    Private Sub MenuItem8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowForm(1, True)
    End Sub

    Private Sub LbMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbMonitor.Click
        ShowForm(0, True)
    End Sub

    Private Sub Lb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowForm(2, True)
    End Sub

    Private Sub MenuExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExport.Click
        ShowForm(FormVisibile, True)

        Dim sf As SaveFileDialog = New SaveFileDialog
        Dim fname As String
        Dim estensione As String

        sf.Filter = "File Pegasus | *.pgs"
        sf.DefaultExt = "pgs"
        If sf.ShowDialog <> DialogResult.None Then
            ' A cancelled dialog leaves FileName empty, so this test is what skips the export.
            If sf.FileName <> "" Then
                fname = sf.FileName
                ' The .pgs extension is forced, and the comparison ignores case. For example,
                ' "conf.txt" becomes "conf.txt.pgs", while "conf.PGS" is kept as it is.
                If System.IO.Path.HasExtension(fname) Then
                    estensione = LCase(System.IO.Path.GetExtension(fname))
                    If estensione <> ".pgs" Then fname &= ".pgs"
                Else
                    fname &= ".pgs"
                End If
                If Not PGAS.ExportFile(fname) Then
                    MsgBox(PGAS.Last_Error, MsgBoxStyle.Critical, CText("Attenzione"))
                End If

            End If
        End If

        AbilitaMenu()
    End Sub

    Private Sub MenuImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuImport.Click
        ShowForm(FormVisibile, True)
        Dim [of] As OpenFileDialog = New OpenFileDialog
        [of].Filter = "File Pegasus | *.pgs"

        If [of].ShowDialog <> System.Windows.Forms.DialogResult.None Then
            If [of].FileName <> "" Then
                ' The imported data is marked as modified, both views are refreshed, and the map
                ' is sent straight away.
                PGAS.ImportFile([of].FileName)
                PGAS.Modificato = True
                fMappa.VisualizzaDati()
                FSettaggi.VisualizzaDati(PGAS)

                LbOpen.Enabled = True
                MenuSendMap_Click(sender, e)
            End If
        End If
        ShowForm(0, False)
        ' This clears the load flags raised by ReadSetting.
        FlagCaricaMappa = False
        FlagCaricaSetting = False

    End Sub

    Private Sub LbDiagnosi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbDiagnosi.Click
        ShowForm(3, True)
    End Sub

    Private Sub MenuSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSalva.Click
        ShowForm(FormVisibile, True)
        Dim f As New FrmSalva
        f.ShowDialog()

        ShowForm(FormVisibile, False)
    End Sub

#Region " msi ismet "


    Private Sub MenuCreaDbMArche_Click(sender As System.Object, e As System.EventArgs) Handles MenuCreaDbMArche.Click
        Dim db As New Pegasus.MyDb(2, FileArchvio, "", "", "", "")
        Dim dir As String() = (IO.Directory.GetFiles(PercorsoMarche))
        For i As Integer = 0 To dir.Length - 1 Step 1
            ' Only files ending in .jpg, in any case, are used.
            If dir(i).ToLower.EndsWith(".jpg") Then
                Dim s1 As String = IO.Path.GetFileName(dir(i))
                ' The brand is the file name without its extension, with the first letter in upper
                ' case. For example, "fiat.jpg" gives "Fiat".
                Dim marca As String = Mid(s1, 1, 1).ToUpper & Mid(s1, 2, s1.LastIndexOf(".") - 1)

                Dim strsql As String = "Insert Into Marche (Marca,File) values(" & MyDb.Apic(marca) & "," & MyDb.Apic(s1) & ")"

                db.EseguiSql(strsql)
            End If
        Next
    End Sub
#End Region

End Class
