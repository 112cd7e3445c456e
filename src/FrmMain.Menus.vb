' Handlers for the main window's menus, side labels, polling timer and close event. They link the
' edited data set `PGAS`, the device object `elios` and the pages shown through `ShowForm` (1 map,
' 2 settings, 3 injectors, 4 graph), with `FormVisibile` holding the current page.
' `PGAS.Modificato` and `OpenPgas` drive the save prompts shared by open, new and close. Device
' reads and writes are asynchronous: handlers set flags or call `elios`, and `TimerMain` repeats
' reads while `elios` reports them pending, refreshes the pages and resends the map. Handlers that
' block on the device stop that timer first and restart it afterwards.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub MenuApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuApri.Click
        Dim r As Integer, FAuto As FrmMarche, FC As FrmCerca
        ' The current page is re-shown before the prompt.
        ShowForm(FormVisibile, True)
        If (OpenPgas And PGAS.Modificato = True) Then
            r = MsgBox("I dati sono stati cambiati." & vbCr & "Salvare le modifiche?", MsgBoxStyle.YesNoCancel)
            ' No carries on without saving.
            If r = MsgBoxResult.Yes Then
                ' `CloseWindow` is cleared before saving. If `Modificato` is still set after
                ' `MenuSalva_Click`, the save did not finish, so opening is abandoned and the
                ' unsaved data stays loaded.
                CloseWindow = False
                MenuSalva_Click(sender, e)
                If PGAS.Modificato Then
                    AbilitaMenu()
                    Exit Sub
                End If
            ElseIf r = MsgBoxResult.Cancel Then
                AbilitaMenu()
                Exit Sub
            End If
        End If

        ' Two dialogs run in sequence: a brand is picked first, and only a non-empty brand opens
        ' the search that yields the unit id.
        FAuto = New FrmMarche
        FAuto.ShowDialog()
        If FAuto.MarcaSel <> "" Then
            FC = New FrmCerca
            FC.marca = FAuto.MarcaSel
            If FC.ShowDialog() Then
                If FC.IdCentralina <> "" Then
                    ' After a failed `CaricaDB` the error is shown, but the data set is still
                    ' marked open and both pages are redrawn from `PGAS`.
                    If Not PGAS.CaricaDB(FC.IdCentralina) Then
                        MessageBox.Show(PGAS.Last_Error)
                    End If
                    OpenPgas = True
                    fMappa.VisualizzaDati()
                    FSettaggi.VisualizzaDati(PGAS)
                End If
            End If
        End If
        FAuto.Dispose()
        ShowForm(0, False)
    End Sub

    Private Sub MenuItaliano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItaliano.Click
        ' `CambiaLingua` runs only when the language actually changes. The current page is then
        ' shown again in either case.
        If LanguageSelected <> "it" Then
            CambiaLingua("it")
        End If
        ShowForm(FormVisibile, True)
    End Sub

    Private Sub MenuInglese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInglese.Click
        If LanguageSelected <> "en" Then
            CambiaLingua("en")
        End If
        ShowForm(FormVisibile, True)
    End Sub

    Private Sub MenuSettaggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettaggi.Click
        ShowForm(2, True)
    End Sub

    Private Sub MenuMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMap.Click
        ShowForm(1, True)
    End Sub

    Private Sub MenuInniettori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInniettori.Click
        ShowForm(3, True)
    End Sub

    Public Sub MenuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSelectAll.Click
        ' The edit commands act only while the map page (1) is visible.
        If FormVisibile <> 1 Then Exit Sub
        ' The selection runs from row 1, column 1 to the last row and column, so row and column 0
        ' stay out of it. `GestoreRowCol` is then told about the new range.
        fMappa.Grid.Row = 1
        fMappa.Grid.Col = 1
        fMappa.Grid.ColSel = fMappa.Grid.Cols.Count - 1
        fMappa.Grid.RowSel = fMappa.Grid.Rows.Count - 1
        fMappa.GestoreRowCol()
        fMappa.Grid.Focus()
    End Sub

    Public Sub MenuCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCopia.Click
        If FormVisibile <> 1 Then Exit Sub
        fMappa.Copia()
    End Sub

    Public Sub MenuIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuIncolla.Click
        If FormVisibile <> 1 Then Exit Sub
        fMappa.Incolla()
    End Sub

    Public Sub MenuInert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInert.Click
        Dim intx As Integer

        ' Start row, start column, selection row and selection column are each converted with a
        ' fallback of 0 and summed. A sum of zero, as when all four are 0, is taken as no usable
        ' range.
        intx = StrToInt(fMappa.Grid.Row, 0) + StrToInt(fMappa.Grid.Col, 0) + StrToInt(fMappa.Grid.RowSel, 0) + StrToInt(fMappa.Grid.ColSel, 0)

        If intx = 0 Then
            MsgBox(CText("Impossibile calcolare l'interpolazione") & ".")
            Exit Sub
        End If

        fMappa.Interpola(fMappa.Grid.Row, fMappa.Grid.Col, fMappa.Grid.RowSel, fMappa.Grid.ColSel)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim txt As String
        txt = TextBox1.Text
        ' The first character of the text box is the light number and the second its state. For
        ' example, "31" lights light 3.
        ON_OFF_SPIA(CInt(Mid(txt, 1, 1)), CBool(Mid(txt, 2, 1)))
    End Sub

    Public Sub ON_OFF_SPIA(ByVal Spia As Integer, ByVal accesa As Boolean)
        Dim img As Integer
        Dim pb As PictureBox
        ' Only lights 1 to 4 exist, and any other number is ignored. Each light owns two
        ' consecutive images: even for on, the next one for off. For example, light 3 off gives
        ' `img = (3-1)*2 + 1 = 5`.
        If Spia >= 1 And Spia <= 4 Then
            img = (Spia - 1) * 2
            If Not accesa Then img += 1

            ' The picture box is found by name, `sp` plus the number, searching nested controls
            ' too.
            pb = Me.Controls.Find("sp" & Spia.ToString, True)(0)
            pb.Image = ImageList1.Images(img)
        End If
    End Sub

    Private Sub TimerMain_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        ' While settings are pending, each tick asks for them again and shows the wait cursor.
        If elios.AttesaSetting Then
            Cursor = Cursors.WaitCursor
            elios.ReadSetting()
        Else
            If Cursor = Cursors.WaitCursor Then Cursor = Cursors.Default
        End If

        ' The compressed map is read only after settings are no longer pending, so settings always
        ' come first.
        If (Not elios.AttesaSetting) And elios.AttesaMappaRead Then
            Cursor = Cursors.WaitCursor
            elios.LeggiMappaCompress(Nothing)
            FlagCaricaMappa = False
        Else
            If Cursor = Cursors.WaitCursor Then Cursor = Cursors.Default
        End If
        ' Once the settings and map asked for by ReadSetting have arrived, both pages show them.
        If FlagCaricaSetting And Not elios.AttesaSetting And Not elios.AttesaMappaRead Then
            FlagCaricaSetting = False
            fMappa.VisualizzaDati()
            FSettaggi.VisualizzaDati(PGAS)
        End If

        ' A truthy `GetSerialPort` means the device is reachable, and the connect dialog is
        ' closed. Otherwise that dialog opens modally, unless the user already chose to work
        ' offline.
        If elios.GetSerialPort Then
            FlagOffline = False
            If FrmConnect.Visible Then FrmConnect.Close()
        Else
            If Not FrmConnect.Visible And Not FlagOffline Then
                FrmConnect.ShowDialog()
            End If
        End If

        AggiornaDati()

        ' Only the visible page is refreshed with live values. Page 4 gets no per-tick refresh
        ' here.
        If FormVisibile = 1 Then fMappa.AggiornaDati()
        If FormVisibile = 3 Then FInniettori.AggiornaDati()
        If FormVisibile = 2 Then FSettaggi.AggiornaDati()
        If FormVisibile = 5 Then FGrObd.AggiornaDati()

        If FlagAttesaInvio Then
            ' While a write is still pending, the map is resent once more than 3 seconds have
            ' passed since the last send. `MenuSendMap_Click` resets `UltimoInvio` and
            ' `FlagAttesaInvio`, so retries repeat about every 3 s until `elios` clears
            ' `AttesaWriteSetting`.
            If DateDiff(DateInterval.Second, UltimoInvio, Now) > 3 Then
                MenuSendMap_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim txt As String
        txt = TextBox1.Text
        ON_OFF_SPIA(CInt(Mid(txt, 1, 1)), CBool(Mid(txt, 2, 1)))
    End Sub

    Private Sub LbMappa_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbMappa.Click
        ShowForm(1, True)
    End Sub

    Private Sub LbSettaggi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LbSettaggi.Click
        ShowForm(2, True)
    End Sub

    ' commuta stato Led
    Private Sub CMTSetLed(ByVal numLed As Integer, ByVal modeOn As Boolean)
        Dim nn As Control()
        Dim namepctImg As String
        Dim pctImg As PictureBox
        Dim gphLed As Graphics
        Dim scalax As Integer
        Dim scalay As Integer
        Dim offsetx As Integer
        Dim offsety As Integer
        Dim penform As Pen
        Dim brushform As Brush
        Dim coloron As Color = Color.FromArgb(250, 10, 11)
        Dim colorof As Color = Color.FromArgb(27, 6, 247)
        Dim BrushRedON As New SolidBrush(coloron)
        Dim BrushRedOFF As New SolidBrush(colorof)
        Dim width As Integer
        Dim height As Integer
        ' Top-left corners of the seven 15×15 LEDs on the switch image, indexed by `numLed - 1`,
        ' so `numLed` must be 1 to 7. For example, LED 4 is drawn at (44, 12).
        Dim pxs() As Integer = {10, 15, 28, 44, 70, 95, 118}
        Dim pys() As Integer = {53, 35, 20, 12, 10, 10, 10}

        width = 15
        height = 15

        namepctImg = "PicCommutatore"
        nn = Me.Controls.Find(namepctImg, True)
        pctImg = CType(nn(0), PictureBox)

        ' Drawing goes straight into the picture box's bitmap, so `PicCommutatore` must already
        ' hold an image. `Refresh` then repaints it.
        gphLed = Graphics.FromImage(pctImg.Image)
        If pctImg.Width <= 0 Or pctImg.Height <= 0 Then Exit Sub

        scalax = 1
        scalay = 1
        ' LEDs 1 and 6 use the first colour and the rest the second. When off, a LED is filled
        ' black and outlined in the matching dark red or dark blue.
        If modeOn Then
            If numLed = 1 Or numLed = 6 Then
                brushform = BrushRedON
            Else
                brushform = BrushRedOFF
            End If
            gphLed.FillEllipse(brushform, pxs(numLed - 1) * scalax, pys(numLed - 1) * scalay, width * scalax, height * scalay)
        Else
            If numLed = 1 Or numLed = 6 Then
                penform = New Pen(Color.DarkRed, 2)
            Else
                penform = New Pen(Color.DarkBlue, 2)
            End If
            gphLed.FillEllipse(Brushes.Black, pxs(numLed - 1) * scalax, pys(numLed - 1) * scalay, width * scalax, height * scalay)
            gphLed.DrawEllipse(penform, pxs(numLed - 1) * scalax, pys(numLed - 1) * scalay, width * scalax, height * scalay)
            penform.Dispose()
        End If
        gphLed.Dispose()
        pctImg.Refresh()
        BrushRedON.Dispose()
        BrushRedOFF.Dispose()
    End Sub

    Sub VisualizzaCruscotto()
        ' The four gauges share one setup sequence, differing only in target picture box, numeric
        ' arguments, .NET format string, colours, line count and unit label. Only the lambda gauge
        ' gets `AutoResize`.
        grTemp.Setup(PicMonitor1, 0, 150, 5, 20, 10, 240, 158, 1, "#", False)
        grTemp.SetEnabled(True)
        grTemp.SetColorText(Brushes.Wheat)
        grTemp.SetColorBarre(Color.Red, Color.Black, Color.Black, Color.Black)
        grTemp.SetShowLine(1)
        grTemp.SetUnimis("Temp. °C", Brushes.Yellow)

        grPress.Setup(PicMonitor2, 0, 300, 5, 20, 10, 240, 158, 100, "#0.#", False)
        grPress.SetEnabled(True)
        grPress.SetColorText(Brushes.Wheat)
        grPress.SetColorBarre(Color.Red, Color.Black, Color.Black, Color.Black)
        grPress.SetShowLine(1)
        grPress.SetUnimis("Press. bar", Brushes.Yellow)

        grBatt.Setup(PicMonitor3, 0, 24, 5, 20, 10, 240, 158, 1, "#", False)
        grBatt.SetEnabled(True)
        grBatt.SetColorText(Brushes.Wheat)
        grBatt.SetColorBarre(Color.Red, Color.Black, Color.Black, Color.Black)
        grBatt.SetShowLine(1)
        grBatt.SetUnimis("Batt. Volt", Brushes.Yellow)

        grSonde.Setup(PicLambda, 0, 5000, 5, 22, 10, 240, 158, 1000, "#0.0#", False)
        grSonde.SetEnabled(True)
        grSonde.SetColorText(Brushes.Wheat)
        grSonde.SetColorBarre(Color.Blue, Color.Green, Color.Black, Color.Black)
        grSonde.SetShowLine(3)
        grSonde.SetUnimis("Lambda V", Brushes.Yellow)
        grSonde.AutoResize = 10
    End Sub

    Private Sub MenuGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGrafico.Click
        ShowForm(4, True)
    End Sub

    Private Sub MenuCalibra_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCalibra.Click
        Dim FC As FrmCalibr
        ' Calibration needs an injector type and a temperature of at least 60. Exactly 60 is
        ' accepted because the check is strictly less-than.
        If elios.stSETTipoIniettore = 0 Then
            MsgBox(CText("Selezionare Tipo Iniettore"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If elios.stTemperatura < 60 Then
            MsgBox(CText("Calibrazione possibile a temperatura maggiore di 60") & " °C", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        FC = New FrmCalibr
        FC.ShowDialog()
    End Sub

    Private Sub MenuClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClienti.Click
        Dim FrmRc As FrmRicClienti
        FrmRc = New FrmRicClienti
        FrmRc.TIPO = "CLIENTI"
        FrmRc.ShowDialog()
    End Sub

    Private Sub PicCommutatore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCommutatore.Click
        Dim Cnt As Integer
        If elios.stSETTipoIniettore = 0 Then
            MsgBox(CText("Selezionare Tipo Iniettore"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Cnt = 0
        ' Polling is stopped so the switch commands do not interleave with timer traffic.
        ' `Commuta` is then tried up to 3 times, 500 ms apart, ending early once
        ' `AttesaCommutazione` is cleared. The UI thread can block for up to about 2 s in total.
        elios.StopTimer()
        System.Threading.Thread.Sleep(500)
        elios.AttesaCommutazione = True
        Do While elios.AttesaCommutazione And Cnt < 3
            elios.Commuta(-1, False)
            System.Threading.Thread.Sleep(500)
            Cnt += 1
        Loop
        elios.StarTimer()
    End Sub

    Private Sub LbCalibra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbCalibra.Click
        Dim FC As FrmCalibr
        If elios.stSETTipoIniettore = 0 Then
            MsgBox(CText("Selezionare Tipo Iniettore"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If elios.stTemperatura < 60 Then
            MsgBox(CText("Calibrazione possibile a temperatura maggiore di 60") & " °C", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Unlike the menu entry, this route leaves the pages and stops polling while the
        ' calibration dialog is open, resuming it afterwards.
        ShowForm(0, True)
        FC = New FrmCalibr
        elios.StopTimer()
        System.Threading.Thread.Sleep(500)
        FC.ShowDialog()
        elios.StarTimer()
    End Sub

    Private Sub LbOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LbOpen.Click
        ' The labels are cross-wired: `LbOpen` sends the map to the device, and `LbSalva` reads it
        ' from the device.
        MenuSendMap_Click(sender, e)
    End Sub

    Private Sub LbSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LbSalva.Click
        MenuGetMap_Click(sender, e)
    End Sub

    Private Sub MenuMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMail.Click
        Dim NewEmail As New Frmemail
        Dim nomefile As System.IO.FileInfo
        Dim path As String

        If System.IO.File.Exists("pegasus.pgs") Then System.IO.File.Delete("pegasus.pgs")

        path = System.Windows.Forms.Application.StartupPath & "\pegasus.pgs"
        ' `PGAS` is exported to a fixed file beside the executable. The dialog shows only the file
        ' name and keeps the full path in `Tag`.
        PGAS.ExportFile(path)
        nomefile = New System.IO.FileInfo(path)
        NewEmail.TxFile.Text = nomefile.Name
        NewEmail.TxFile.Tag = path
        NewEmail.TxOggetto.Text = CText("Invio file Pegasus")
        NewEmail.txMessaggio.Text = ""
        NewEmail.ShowDialog()
    End Sub

    Public Sub AbilitaMenu()
        ' With a port, the data and device labels plus the open and import menus are enabled.
        ' Without one, only the labels are disabled, and each branch touches a different set of
        ' controls.
        If elios.GetSerialPort > 0 Then
            LbSalva.Enabled = True
            LbMonitor.Enabled = True
            LbMappa.Enabled = True
            LbDiagnosi.Enabled = True
            LbSettaggi.Enabled = True
            LbCalibra.Enabled = True

            MenuApri.Enabled = True
            MenuImport.Enabled = True
        Else
            LbOpen.Enabled = False
            LbSalva.Enabled = False
            LbMonitor.Enabled = False
            LbMappa.Enabled = False
            LbDiagnosi.Enabled = False
            LbSettaggi.Enabled = False
            LbCalibra.Enabled = False
        End If
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim r As Integer
        ' Page edits are stored first, so `Modificato` reflects them before the prompt. Yes saves
        ' and keeps the window open if the save did not finish. Cancel keeps it open. No closes
        ' without saving.
        MemorizzaDati()
        If OpenPgas And PGAS.Modificato = True Then
            r = MsgBox("I dati sono stati cambiati." & vbCr & "Salvare le modifiche?", MsgBoxStyle.YesNoCancel)
            If r = MsgBoxResult.Yes Then
                CloseWindow = False
                MenuSalva_Click(sender, e)
                If PGAS.Modificato Then e.Cancel = True
            End If
            If r = MsgBoxResult.Cancel Then e.Cancel = True
        End If
        FormInClosing = True
        CloseWindow = True
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub MenuNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNuovo.Click
        Dim r As Integer
        ShowForm(FormVisibile, True)
        ' The save prompt follows the same rules as opening. Once it is passed, the loaded data is
        ' replaced by an empty `TGAS`, which is marked open.
        If OpenPgas And PGAS.Modificato = True Then

            r = MsgBox(CText("I dati sono stati cambiati") & "." & vbCr & CText("Salvare le modifiche") & "?", MsgBoxStyle.YesNoCancel)
            If r = MsgBoxResult.Yes Then
                CloseWindow = False
                MenuSalva_Click(sender, e)
                If PGAS.Modificato Then Exit Sub
            ElseIf r = MsgBoxResult.Cancel Then
                Exit Sub
            End If

        End If
        PGAS = New TGAS
        OpenPgas = True
        ShowForm(0, False)
    End Sub

    Private Sub MenuSendMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSendMap.Click
        ' Settings-page edits are stored before `WriteSetting`, and the map is sent only when that
        ' write succeeds. When `VersCompare` returns zero or less against "1.1.4", the
        ' uncompressed transfer is used, otherwise the compressed one.
        FSettaggi.MemorizzaDati()
        If WriteSetting(False) Then
            fMappa.MemorizzaDati()
            If VersCompare(elios.VersFirmware, "1.1.4", False) <= 0 Then
                fMappa.InviaMappa()
            Else
                fMappa.InviaMappaCompress()
            End If
        End If

        FlagAttesaInvio = elios.AttesaWriteSetting
        UltimoInvio = Now
    End Sub

    Private Sub MenuGetMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGetMap.Click
        ' Confirmation is asked only when unsaved changes would be overwritten. `Modificato` is
        ' forced on during `ReadSetting` and cleared afterwards, so the data read from the device
        ' does not count as unsaved.
        If PGAS.Modificato Then
            If MsgBox(CText("Sicuro di sovrascrivere le mappe esistenti") & " ?", MsgBoxStyle.YesNo, "A T T E N Z I O N E") = MsgBoxResult.Yes Then
                PGAS.Modificato = True
                AbilitaMenu()
            Else
                Exit Sub
            End If
        Else
            PGAS.Modificato = True
            AbilitaMenu()
        End If
        ReadSetting()
        ShowForm(0, False)
        PGAS.Modificato = False
    End Sub

    Private Sub CMTBlinkLed(ByVal numLed As Integer)
        ' Each LED owns one bit of `BlinkLed`: LED `n` sets bit `n-1`. For example, LED 3 ORs in
        ' 4, and ORing twice leaves the mask unchanged.
        BlinkLed = BlinkLed Or CInt(2 ^ (numLed - 1))
    End Sub

    Private Sub ResetDati()
        ' `FormReset` suppresses the whole reset.
        If FormReset Then Exit Sub
        elios.ResetValue()

        TxtRpmMain.Text = "0"
        Sp1.Visible = False
        sp2.Visible = False
        sp3.Visible = False
        sp4.Visible = False
        LblOBDV1.Text = ""
        LblOBDV2.Text = ""
        LblOBDL1.Text = ""
        LblOBDL2.Text = ""

        grTemp.SetValues(0, 0, 0, 0, 0, 0)
        grPress.SetValues(0, 0, 0, 0, 0, 0)
        grBatt.SetValues(0, 0, 0, 0, 0, 0)
        LblLambda1.Text = ""
        LblLambda2.Text = ""
        grSonde.SetValues(0, 0, 0, 0, 0, 0)

        TxtPressMain.Text = "0"
        TxtPressMain.Text = "0"
        TxtBattMain.Text = "0"

        barraBenz.SetVal(0)
        barraGpl.SetVal(0)
        TjBenz0.Text = ""
        TjGpl0.Text = ""

        LblInfo.Text = ""
        LblEcuInfo.Text = ""
        LblEcuInfo2.Text = ""

        ToolStripStatusLabel2.Text = ""

        ' Clearing `BlinkLed` drops every blink bit before all seven LEDs are redrawn off.
        BlinkLed = 0
        CMTSetLed(1, False)
        CMTSetLed(2, False)
        CMTSetLed(3, False)
        CMTSetLed(4, False)
        CMTSetLed(5, False)
        CMTSetLed(6, False)
        CMTSetLed(7, False)

        ' The menus are re-enabled to match the current port state after the reset.
        AbilitaMenu()
    End Sub

End Class
