''' <summary>
''' Drives a calibration run on the shared FrmMain.elios object and shows its live readings. The
''' start handler turns the radio-button choices into numeric type and correction codes, resends the
''' start command until elios clears AttesaCal or ten tries pass, sizes the progress bar and enables
''' TimerEventi. Each tick copies temperature, pressure, lambda and injector values into labels and
''' the two CProgressBar strips, and moves the bar to stAvanzCalibr. A run ends when the bar reaches
''' its maximum, when ECURestarted is set, or through StopCalibrazione, which the stop button and
''' closing during a run both use. Each of these paths unlocks the option groups and re-enables
''' start.
''' </summary>
Public Class FrmCalibr

    ''' <summary>
    ''' Custom bars drawn into PicBarInjB and PicBarInjG; Load binds them and sets a maximum of 500,
    ''' and each tick feeds only the one matching stStato.
    ''' </summary>
    Private barInjBenz As New CProgressBar
    Private barInjGpl As New CProgressBar
    ''' <summary>
    ''' Dark grey set in Load, restored on whichever injector box is not highlighted red.
    ''' </summary>
    Private DefaultColor As Color
    '----------------------------------------------------------------

    #Region "Pubbliche"

    ''' <summary>
    ''' The 3000-rpm captions join a fixed number to a CText result, so only the word part is
    ''' translated.
    ''' </summary>
    Public Sub VisualizzaDati()

        Me.Text = CText("Calibrazione")
        'gruppo tipo calibrazione
        FrmTipo.Text = CText("Tipo Calibrazione")
        RadMin.Text = CText("Minimo")
        RadGiri.Text = "3000 " & CText("Giri")
        RadAttuale.Text = CText("Correggi mappa attuale")
        RadAll.Text = CText("Minimo") & " + 3000 " & CText("Giri")
        'gruppo tipo correzione
        FrmCorr.Text = CText("Tipo Correzione")
        RadMappa.Text = CText("Ignora mappa attuale")
        RadValue.Text = CText("Correzione Iniziale")

        LblTimeCycle.Text = CText("Tempo singola misura (sec.)")

        LblMesg.Text = CText("Regolare motore a 3000 giri")

    End Sub

    ''' <summary>
    ''' Set True when btstart starts a run; Shown and StopCalibrazione reset it to False, while
    ''' normal completion and the ECURestarted error path leave it as it is.
    ''' </summary>
    Public FlagOk As Boolean

    #End Region  'Pubbliche
    '----------------------------------------------------------------

    Private Sub TimerEventi_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEventi.Tick
        Dim StrNomeMappa As String

        ' Checked before any reading is shown: a restarted ECU ends the run as a failure, with the
        ' same control reset as a normal finish but no map-load request.
        If FrmMain.elios.ECURestarted Then
            '***Fermare il timer*****************************
            TimerEventi.Enabled = False
            Barra.Value = Barra.Maximum

            Barra.Refresh()

            FrmTipo.Enabled = True
            FrmCorr.Enabled = True
            TimeCycle.Enabled = True
            TextButton(CText("Avvio"), btstart, False)
            TextButton(CText("Ferma"), btstop, True)

            btstart.Enabled = True
            btstop.Enabled = False
            btexit.Enabled = True

            MsgBox(CText("Calibrazione terminata con errore. Riprovare"), MsgBoxStyle.Critical)

        Else
            LblTemp.Text = Format(FrmMain.elios.stTemperatura, "#,#") & "°C"
            LblPress.Text = Format(FrmMain.elios.stPressione, "#0.0#") & " bar"
            ' Raw lambda values are divided by 1000, so 450 shows as 0.45 V (separator follows the
            ' current culture).
            LblLambda1.Text = Format(FrmMain.elios.stLambda1 / 1000, "#0.0#") & " V"
            LblLambda2.Text = Format(FrmMain.elios.stLambda2 / 1000, "#0.0#") & " V"

            ' stStato 0 highlights the petrol box, anything else the LPG box; both take their text
            ' from Iniettori(0).MsBenzina and their bar value from TempoBenzina times 10, against
            ' the bar maximum of 500.
            If FrmMain.elios.stStato = 0 Then
                ' l'elios ha termianta o sta terminando il ciclo del benzina
                TjBenz.BackColor = System.Drawing.Color.Red
                TjGpl.BackColor = DefaultColor

                TjBenz.Text = Format(FrmMain.elios.Iniettori(0).MsBenzina, "#0.00#")
                barInjBenz.SetVal(FrmMain.elios.TempoBenzina * 10)
            Else
                ' l'elios ha terminato o sta terminando il ciclo della gpl 
                TjBenz.BackColor = DefaultColor
                TjGpl.BackColor = System.Drawing.Color.Red

                TjGpl.Text = Format(FrmMain.elios.Iniettori(0).MsBenzina, "#0.00#")
                barInjGpl.SetVal(FrmMain.elios.TempoBenzina * 10)
            End If

            ' stAvanzCalibr has to stay between Barra.Minimum and Barra.Maximum, since
            ' ProgressBar.Value throws outside that range.
            Barra.Value = FrmMain.elios.stAvanzCalibr
            Barra.Refresh()

            If Barra.Value = Barra.Maximum Then
                ' The timer is stopped before the message box because a WinForms timer keeps
                ' ticking while a modal box is open.
                TimerEventi.Enabled = False
                Barra.Value = Barra.Maximum

                Barra.Refresh()

                FrmTipo.Enabled = True
                FrmCorr.Enabled = True
                TimeCycle.Enabled = True
                TextButton(CText("Avvio"), btstart, False)
                TextButton(CText("Ferma"), btstop, True)

                btstart.Enabled = True
                btstop.Enabled = False
                btexit.Enabled = True

                StrNomeMappa = TxtStart.Text

                MsgBox(CText("Fine Calibrazione"), MsgBoxStyle.Information)

                ' Set only after the user dismisses the completion message; no other path in this
                ' form requests a map load.
                FrmMain.FlagCaricaMappa = True

            End If
            If RadAll.Checked Then

                ' With RadAll, LblMesg shows while progress is strictly between 2×TimeCycle and
                ' 2×TimeCycle+10; for TimeCycle 5 that is steps 11 to 19.
                If FrmMain.elios.stAvanzCalibr > (TimeCycle.Value * 2) _
                    And FrmMain.elios.stAvanzCalibr < (TimeCycle.Value * 2) + 10 Then
                    LblMesg.Visible = True
                Else
                    LblMesg.Visible = False
                End If
            ElseIf RadGiri.Checked Then
                ' With RadGiri, LblMesg shows only for progress steps 0 to 9.
                If FrmMain.elios.stAvanzCalibr < 10 Then LblMesg.Visible = True Else LblMesg.Visible = False

            Else
                LblMesg.Visible = False
            End If

        End If
    End Sub

    Private Sub FrmCalibr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' A disabled start button means a run is active; closing then needs a confirmed stop, and
        ' declining it cancels the close.
        If Not btstart.Enabled Then 'Finito ma hanno premuto subito avvio e poi esci prima che iniziasse

            If Not StopCalibrazione() Then
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub FrmCalibr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Cursor = Cursors.WaitCursor

        barInjBenz.Setup(PicBarInjB)
        barInjBenz.Max = 500 'ms
        barInjBenz.colBarra = Brushes.Red

        barInjGpl.Setup(PicBarInjG)
        barInjGpl.Max = 500 'ms
        barInjGpl.colBarra = Brushes.LightGreen


        DefaultColor = Color.FromArgb(64, 64, 64)

        TextButton(CText("Avvio"), btstart, True)
        TextButton(CText("Ferma"), btstop, True)
        TextButton(CText("Esci"), btexit, True)
        btstart.Enabled = True
        btstop.Enabled = False
        btexit.Enabled = True

        Call VisualizzaDati()

        TextButton(CText("Avvio"), btstart, False)
        TextButton(CText("Ferma"), btstop, True)
        TextButton(CText("Esci"), btexit, False)

        Cursor = Cursors.Default
        
    End Sub

    'Esegue lo stop delle calibrazione e la reinizializzazione delle variabili
    Private Function StopCalibrazione() As Boolean
        Dim repeat As Integer = 0

        ' Returns False without sending anything when the answer is not Yes, which FormClosing
        ' turns into a cancelled close.
        If MsgBox(CText("Interrompere la calibrazione ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
            Return False
        End If

        'Comando per fermare Elios Interface e Phoenix
        FrmMain.elios.AttesaStopCal = True

        ' Resends the stop command every 500 ms until elios clears AttesaStopCal or ten tries
        ' pass, so the UI thread can block about 5 seconds; the form resets either way.
        Do While FrmMain.elios.AttesaStopCal And repeat < 10
            FrmMain.elios.StopCalibrazione()
            System.Threading.Thread.Sleep(500)
            repeat += 1
        Loop
        FrmTipo.Enabled = True
        FrmCorr.Enabled = True
        TimeCycle.Enabled = True

        TextButton(CText("Avvio"), btstart, False)
        TextButton(CText("Ferma"), btstop, True)

        btstart.Enabled = True
        btstop.Enabled = False

        TimerEventi.Enabled = False

        StopCalibrazione = True
        FlagOk = False
    End Function

    Private Sub FrmCalibr_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FrmTipo.Enabled = True
        FrmCorr.Enabled = True
        TimeCycle.Enabled = True
        TextButton(CText("Avvio"), btstart, False)
        TextButton(CText("Ferma"), btstop, True)
        btstart.Enabled = True
        btstop.Enabled = False
        ' Each time the form appears it returns to the idle layout: options unlocked, start on,
        ' stop off, bar empty.
        Barra.Value = 0
        LblMesg.Visible = False

        FlagOk = False
    End Sub

    Private Sub RadValue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' TxtStart only matters with RadValue, whose number btstart sends as the initial
        ' correction.
        TxtStart.Enabled = RadValue.Checked
    End Sub

    Private Sub SetupDescrizioni()
        SetDescription(Me)
    End Sub


    Private Sub btstart_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btstop_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btexit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub btstart_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btstart.Click
        Dim cont As Integer
        Dim tipo As Integer
        Dim corr As Integer

        If FrmMain.elios.ECURestarted Then

        End If
        TjBenz.BackColor = DefaultColor
        TjGpl.BackColor = DefaultColor

        ' Later checks override earlier ones, and with nothing checked tipo and corr stay 0. tipo:
        ' 0 minimum, 1 3000 rpm, 2 both; corr: 0 ignore map, 1 correct current map, 2 initial
        ' value.
        If RadMin.Checked = True Then
            tipo = 0
        End If
        If RadGiri.Checked = True Then
            tipo = 1
        End If
        If RadAll.Checked = True Then
            tipo = 2
        End If
        If RadMappa.Checked = True Then
            corr = 0
        End If
        If RadAttuale.Checked = True Then
            corr = 1
        End If
        If RadValue.Checked = True Then
            corr = 2
        End If

        'Comando per far partire la calibrazione
        cont = 0
        FrmMain.elios.AttesaCal = True
        ' Up to ten sends 500 ms apart while AttesaCal stays True; the form switches to the
        ' running layout even if the flag never clears.
        Do While FrmMain.elios.AttesaCal And cont < 10
            ' Val reads the leading number of TxtStart, 0 if there is none, and CInt rounds it, so
            ' 12.6 is sent as 13.
            FrmMain.elios.AvviaCalibrazione(tipo, CInt(TimeCycle.Value), corr, CInt(Val(TxtStart.Text)))
            System.Threading.Thread.Sleep(500)
            cont += 1
        Loop

        Barra.Minimum = 0
        ' Maximum is 4×TimeCycle+11, so with TimeCycle 5 the bar ends at 31; reaching it is what
        ' ends the run in the tick handler.
        Barra.Maximum = TimeCycle.Value * 4 + 10 + 1
        Barra.Value = 0

        Barra.Refresh()


        FrmTipo.Enabled = False
        FrmCorr.Enabled = False
        TimeCycle.Enabled = False
        ' While running, the start caption is drawn with True and the stop caption with False, the
        ' reverse of the idle layout.
        TextButton(CText("Avvio"), btstart, True)
        TextButton(CText("Ferma"), btstop, False)
        btstart.Enabled = False
        btstop.Enabled = True
        TimerEventi.Enabled = True

        FlagOk = True
    End Sub

    Private Sub btstop_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btstop.Click
        'Esegue lo stop della calbirazione con la reinizializzazione dei campi
        StopCalibrazione()

    End Sub

    Private Sub btexit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btexit.Click

        Me.Close()

    End Sub
End Class
