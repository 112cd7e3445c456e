' Fills the settings form's drop-down lists, restores factory defaults and sends edited settings
' to the device once editing pauses. Each edit handler sets FlagMod, zeroes CntMod and stamps
' DateMod with the current time. AggiornaDati, meant to be called repeatedly, counts calls made
' after the last edit is more than a second old; on the second such call it stores the data, calls
' SetSetting and raises AttesaWriteSetting. Later calls wait for the device to clear that flag,
' resending up to three times before reporting failure. VisuaRowCol then highlights the
' temperature and pressure correction columns that match the current readings.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Partial Public Class FrmSettaggi
    Inherits System.Windows.Forms.Form

#Region "Combo Box"
    ''' <summary>
    ''' Rebuilds the level list with only the entries whose TipoAlimentazione matches the device's
    ''' current setting, so the choices change when the fuel type changes. The previous index is
    ''' kept if it still fits the new list, otherwise the first item is selected. On the first fill
    ''' SelectedIndex is -1, and -1 passes the range check, so nothing is selected.
    ''' </summary>
    Public Sub CbLivello()

        Dim ParamLiv As ParamLivello
        Dim ParamCorr As Integer = CmbLivello.SelectedIndex
        CmbLivello.Items.Clear()
        ' CollLivello is indexed from 1, as VB Collection objects are.
        For I = 1 To FrmMain.CollLivello.Count

            ParamLiv = FrmMain.CollLivello.Item(I)
            If (ParamLiv.TipoAlimentazione = FrmMain.elios.stSETTipoAlimentazione) Then
                CmbLivello.Items.Add(ParamLiv.Name)
            End If
        Next

        ' An empty placeholder guarantees index 0 exists, so the SelectedIndex assignments below
        ' and in ResetSetting cannot go out of range.
        If (CmbLivello.Items.Count = 0) Then
            CmbLivello.Items.Add("")
        End If

        If (ParamCorr < CmbLivello.Items.Count) Then
            CmbLivello.SelectedIndex = ParamCorr
        Else
            CmbLivello.SelectedIndex = 0
        End If


    End Sub
    ''' <summary>
    ''' Index 0 means automatic switching; index n from 1 to 30 maps to 500 + 100·n rpm, e.g. index
    ''' 1 is 600 rpm and index 30 is 3500 rpm.
    ''' </summary>
    Private Sub CbModalita()
        CmbModComm.Items.Clear()

        CmbModComm.Items.Add(CText("Automatico"))
        CmbModComm.Items.Add("600 rpm")
        CmbModComm.Items.Add("700 rpm")
        CmbModComm.Items.Add("800 rpm")
        CmbModComm.Items.Add("900 rpm")
        CmbModComm.Items.Add("1000 rpm")
        CmbModComm.Items.Add("1100 rpm")
        CmbModComm.Items.Add("1200 rpm")
        CmbModComm.Items.Add("1300 rpm")
        CmbModComm.Items.Add("1400 rpm")
        CmbModComm.Items.Add("1500 rpm")
        CmbModComm.Items.Add("1600 rpm")
        CmbModComm.Items.Add("1700 rpm")
        CmbModComm.Items.Add("1800 rpm")
        CmbModComm.Items.Add("1900 rpm")
        CmbModComm.Items.Add("2000 rpm")
        CmbModComm.Items.Add("2100 rpm")
        CmbModComm.Items.Add("2200 rpm")
        CmbModComm.Items.Add("2300 rpm")
        CmbModComm.Items.Add("2400 rpm")
        CmbModComm.Items.Add("2500 rpm")
        CmbModComm.Items.Add("2600 rpm")
        CmbModComm.Items.Add("2700 rpm")
        CmbModComm.Items.Add("2800 rpm")
        CmbModComm.Items.Add("2900 rpm")
        CmbModComm.Items.Add("3000 rpm")
        CmbModComm.Items.Add("3100 rpm")
        CmbModComm.Items.Add("3200 rpm")
        CmbModComm.Items.Add("3300 rpm")
        CmbModComm.Items.Add("3400 rpm")
        CmbModComm.Items.Add("3500 rpm")

        If (CmbModComm.Items.Count = 0) Then
            CmbModComm.Items.Add("")
        End If

        CmbModComm.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Same rpm table as CbModalita, but index 0 means the minimum-rpm restore is disabled; index 9
    ''' is 1400 rpm. The list always restarts at index 0, whatever was selected before.
    ''' </summary>
    Private Sub CbRipristinoMin()
        Dim ParamCorr As Integer = CmbRipristino.SelectedIndex
        CmbRipristino.Items.Clear()

        CmbRipristino.Items.Add(CText("Disabilitato"))
        CmbRipristino.Items.Add("600 rpm")
        CmbRipristino.Items.Add("700 rpm")
        CmbRipristino.Items.Add("800 rpm")
        CmbRipristino.Items.Add("900 rpm")
        CmbRipristino.Items.Add("1000 rpm")
        CmbRipristino.Items.Add("1100 rpm")
        CmbRipristino.Items.Add("1200 rpm")
        CmbRipristino.Items.Add("1300 rpm")
        CmbRipristino.Items.Add("1400 rpm")
        CmbRipristino.Items.Add("1500 rpm")
        CmbRipristino.Items.Add("1600 rpm")
        CmbRipristino.Items.Add("1700 rpm")
        CmbRipristino.Items.Add("1800 rpm")
        CmbRipristino.Items.Add("1900 rpm")
        CmbRipristino.Items.Add("2000 rpm")
        CmbRipristino.Items.Add("2100 rpm")
        CmbRipristino.Items.Add("2200 rpm")
        CmbRipristino.Items.Add("2300 rpm")
        CmbRipristino.Items.Add("2400 rpm")
        CmbRipristino.Items.Add("2500 rpm")
        CmbRipristino.Items.Add("2600 rpm")
        CmbRipristino.Items.Add("2700 rpm")
        CmbRipristino.Items.Add("2800 rpm")
        CmbRipristino.Items.Add("2900 rpm")
        CmbRipristino.Items.Add("3000 rpm")
        CmbRipristino.Items.Add("3100 rpm")
        CmbRipristino.Items.Add("3200 rpm")
        CmbRipristino.Items.Add("3300 rpm")
        CmbRipristino.Items.Add("3400 rpm")
        CmbRipristino.Items.Add("3500 rpm")

        If (CmbRipristino.Items.Count > 0) Then
            CmbRipristino.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Lists every injector type in collection order, without filtering and without restoring a
    ''' selection; the empty placeholder keeps index 0 valid for ResetSetting(True).
    ''' </summary>
    Public Sub CbIniettori()
        Dim Param As ParamIniettore
        Dim ParamCorr As Integer = CmbIniettore.SelectedIndex
        CmbIniettore.Items.Clear()
        For I = 1 To FrmMain.CollIniettori.Count
            Param = FrmMain.CollIniettori.Item(I)
            CmbIniettore.Items.Add(Param.Name)
        Next

        If (CmbIniettore.Items.Count = 0) Then
            CmbIniettore.Items.Add("")
        End If
    End Sub
    ''' <summary>
    ''' Index 0 disables OBD correction, 1 selects fast and 2 selects slow.
    ''' </summary>
    Private Sub CbTipoCorrezioneObd()
        CmbObdCorr.Items.Clear()
        CmbObdCorr.Items.Add(CText("Disabilitato"))
        CmbObdCorr.Items.Add(CText("Veloci"))
        CmbObdCorr.Items.Add(CText("Lenti"))
        If (CmbObdCorr.Items.Count < 0) Then
            CmbObdCorr.Items.Add("")
        End If
        CmbObdCorr.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Index 0 is automatic protocol detection; index k ≥ 1 is the (k-1)-th entry of
    ''' FrmMain.strOBDType in enumeration order, so the list order must stay in step with that
    ''' array.
    ''' </summary>
    Private Sub CbTipoProtocollo()
        CmbObdType.Items.Clear()
        CmbObdType.Items.Add(CText("Automatico"))
        For Each obdType As String In FrmMain.strOBDType
            CmbObdType.Items.Add(obdType)
        Next
        If (CmbObdType.Items.Count < 0) Then
            CmbObdType.Items.Add("")
        End If
        CmbObdType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbMixFull()

        CmbMixFull.Items.Clear()
        CmbMixFull.Items.Add(CText("Disabilitato"))
        CmbMixFull.Items.Add(CText("Abilitato"))
        CmbMixFull.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbObd()

        CmbOBD.Items.Clear()
        CmbOBD.Items.Add(CText("Disabilitato"))
        CmbOBD.Items.Add(CText("Abilitato"))
        CmbOBD.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbObdErrori()

        CmbObdErrori.Items.Clear()
        CmbObdErrori.Items.Add(CText("Disabilitato"))
        CmbObdErrori.Items.Add(CText("Abilitato"))
        CmbObdErrori.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Index 0 derives rpm from injection time and index 1 uses a dedicated rpm signal.
    ''' </summary>
    Private Sub CbSegnaleRpm()
        CmbRpm.Items.Clear()
        CmbRpm.Items.Add(CText("Da Tempo Iniezione"))
        CmbRpm.Items.Add(CText("Segnale Rpm"))
        CmbRpm.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Index 0 is disabled; indexes 1 and 2 select an advance of 1 and of 2.
    ''' </summary>
    Private Sub CbAnticipo()
        CmbAnticipo.Items.Clear()
        CmbAnticipo.Items.Add(CText("Disabilitato"))
        CmbAnticipo.Items.Add(CText("Anticipo di 1"))
        CmbAnticipo.Items.Add(CText("Anticipo di 2"))
        CmbAnticipo.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbStartStop()
        CmbStartStop.Items.Clear()
        CmbStartStop.Items.Add(CText("Disabilitato"))
        CmbStartStop.Items.Add(CText("Abilitato"))
        CmbStartStop.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbLedSet()
        CmbLedSet.Items.Clear()
        CmbLedSet.Items.Add(CText("Disabilitato"))
        CmbLedSet.Items.Add(CText("Abilitato"))
        CmbLedSet.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Index 0 is the standard end-of-gas behaviour and index 1 is custom.
    ''' </summary>
    Private Sub CbFineGas()
        CmbFineGas.Items.Clear()
        CmbFineGas.Items.Add(CText("Standard"))
        CmbFineGas.Items.Add(CText("Personalizzata"))
        CmbFineGas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 is disabled and index 1 is enabled.
    ''' </summary>
    Private Sub CbCommutazioneACaldo()
        CmbCommCaldo.Items.Clear()
        CmbCommCaldo.Items.Add(CText("Disabilitato"))
        CmbCommCaldo.Items.Add(CText("Abilitato"))
        CmbCommCaldo.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Items are CEmergenza objects rather than strings, so each choice carries its NumSec value: 0
    ''' for disabled, -1 for enabled. No selection is set here; ResetSetting selects index 1.
    ''' </summary>
    Private Sub CbEmergenza()
        CmbEmergenza.Items.Clear()
        CmbEmergenza.Items.Add(New CEmergenza With {.Text = CText("Disabilitato"), .NumSec = 0})
        CmbEmergenza.Items.Add(New CEmergenza With {.Text = CText("Abilitato"), .NumSec = -1})

    End Sub


#End Region

    Sub Modificato()

    End Sub

    ''' <summary>
    ''' Performs one step of the periodic refresh: a reset requested by the device, then the
    ''' acknowledgement check for a pending write, then the debounced send, and finally the live
    ''' highlighting.
    ''' </summary>
    Public Sub AggiornaDati()
        ' The flag is cleared before the reset runs, so one request causes exactly one reset.
        If (FrmMain.elios.AttesaReset = True) Then
            FrmMain.elios.AttesaReset = False
            BtnReset_Click(Nothing, Nothing)
        End If

        ' While a write is pending, AttesaWriteSetting dropping to False means the device accepted
        ' it, and all edit state is cleared. If it is still True after the third send, the write
        ' is abandoned and an error is shown.
        If (waitForSetting = True) Then
            If (FrmMain.elios.AttesaWriteSetting = False) Then
                FlagMod = False
                invioErrato = 0
                CntMod = 0
                LblSetInfo1.Visible = False
                LblSetInfo1.Refresh()
                waitForSetting = False
            Else
                If (invioErrato >= 3) Then
                    FlagMod = False
                    invioErrato = 0
                    CntMod = 0
                    LblSetInfo1.Text = CText("Invio dati fallito.Riprovare")
                    LblSetInfo1.Visible = True
                    LblSetInfo1.Refresh()
                    waitForSetting = False
                End If
            End If
        End If

        ' Debounce: the send happens only on the second call made after DateMod is more than a
        ' second old by DateDiff's count. Any edit in between zeroes CntMod and restamps DateMod,
        ' which restarts the wait.
        If (FlagMod = True) Then
            If DateDiff(DateInterval.Second, DateMod, Now) > 1 Then
                CntMod = CntMod + 1
                If (CntMod = 2) Then


                    LblSetInfo1.Text = CText("Invio Dati in corso...")
                    LblSetInfo1.Visible = True
                    LblSetInfo1.Refresh()
                    ' The device timer is stopped around the write, and the two sleeps block the
                    ' calling thread for about 1.5 s in total. MemorizzaDati runs before
                    ' SetSetting so its data is in place when SetSetting is called.
                    FrmMain.elios.StopTimer()
                    System.Threading.Thread.Sleep(1000)
                    MemorizzaDati()
                    FrmMain.elios.AttesaWriteSetting = True

                    FrmMain.elios.SetSetting()

                    ' FlagMod stays True, so if no acknowledgement arrives the same debounce
                    ' resends the data. invioErrato counts sends: after the third send, the next
                    ' call that still finds AttesaWriteSetting True gives up.
                    waitForSetting = True
                    CntMod = 0
                    DateMod = Now
                    invioErrato = invioErrato + 1
                    System.Threading.Thread.Sleep(500)
                    FrmMain.elios.StarTimer()
                End If
            End If
        End If


        ' Runs on every call, even while a write is pending.
        VisuaRowCol()

    End Sub
    ''' <summary>
    ''' Highlights in red the single temperature label and the single pressure label whose band
    ''' holds the current reading, clearing all other labels first.
    ''' </summary>
    Sub VisuaRowCol()
        Dim Col As Label
        Dim value As Double

        value = FrmMain.elios.stTemperatura
        Col = Nothing


        ' The thresholds are tested from high to low, and each later match overwrites Col, so the
        ' smallest bound that is ≥ value wins. For example, 45 matches ≤100 down to ≤50 and
        ' selects LbCorrTemp5. A value above 100 leaves Col Nothing, and no label is highlighted.
        If (value <= 100) Then Col = LbCorrTemp10
        If (value <= 90) Then Col = LbCorrTemp9
        If (value <= 80) Then Col = LbCorrTemp8
        If (value <= 70) Then Col = LbCorrTemp7
        If (value <= 60) Then Col = LbCorrTemp6
        If (value <= 50) Then Col = LbCorrTemp5
        If (value <= 40) Then Col = LbCorrTemp4
        If (value <= 30) Then Col = LbCorrTemp3
        If (value <= 20) Then Col = LbCorrTemp2
        If (value <= 10) Then Col = LbCorrTemp1

        LbCorrTemp1.BackColor = Color.Transparent
        LbCorrTemp2.BackColor = Color.Transparent
        LbCorrTemp3.BackColor = Color.Transparent
        LbCorrTemp4.BackColor = Color.Transparent
        LbCorrTemp5.BackColor = Color.Transparent
        LbCorrTemp6.BackColor = Color.Transparent
        LbCorrTemp7.BackColor = Color.Transparent
        LbCorrTemp8.BackColor = Color.Transparent
        LbCorrTemp9.BackColor = Color.Transparent
        LbCorrTemp10.BackColor = Color.Transparent

        LbCorrTemp1.Refresh()
        LbCorrTemp2.Refresh()
        LbCorrTemp3.Refresh()
        LbCorrTemp4.Refresh()
        LbCorrTemp5.Refresh()
        LbCorrTemp6.Refresh()
        LbCorrTemp7.Refresh()
        LbCorrTemp8.Refresh()
        LbCorrTemp9.Refresh()
        LbCorrTemp10.Refresh()

        If (Not IsNothing(Col)) Then
            Col.BackColor = Color.Red
            Col.Refresh()
        End If


        'PRESSIONE

        value = FrmMain.elios.stPressione

        ' Same rule in steps of 0.1: 1.25 selects LbCorrPress7 (≤1.3), anything at or below 0.7
        ' selects LbCorrPress1, and anything above 2 highlights nothing.
        Col = Nothing

        If (value <= 2) Then Col = LbCorrPress14
        If (value <= 1.9) Then Col = LbCorrPress13
        If (value <= 1.8) Then Col = LbCorrPress12
        If (value <= 1.7) Then Col = LbCorrPress11
        If (value <= 1.6) Then Col = LbCorrPress10
        If (value <= 1.5) Then Col = LbCorrPress9
        If (value <= 1.4) Then Col = LbCorrPress8
        If (value <= 1.3) Then Col = LbCorrPress7
        If (value <= 1.2) Then Col = LbCorrPress6
        If (value <= 1.1) Then Col = LbCorrPress5
        If (value <= 1) Then Col = LbCorrPress4
        If (value <= 0.9) Then Col = LbCorrPress3
        If (value <= 0.8) Then Col = LbCorrPress2
        If (value <= 0.7) Then Col = LbCorrPress1

        LbCorrPress1.BackColor = Color.Transparent
        LbCorrPress2.BackColor = Color.Transparent
        LbCorrPress3.BackColor = Color.Transparent
        LbCorrPress4.BackColor = Color.Transparent
        LbCorrPress5.BackColor = Color.Transparent
        LbCorrPress6.BackColor = Color.Transparent
        LbCorrPress7.BackColor = Color.Transparent
        LbCorrPress8.BackColor = Color.Transparent
        LbCorrPress9.BackColor = Color.Transparent
        LbCorrPress10.BackColor = Color.Transparent
        LbCorrPress11.BackColor = Color.Transparent
        LbCorrPress12.BackColor = Color.Transparent
        LbCorrPress13.BackColor = Color.Transparent
        LbCorrPress14.BackColor = Color.Transparent


        LbCorrPress1.Refresh()
        LbCorrPress2.Refresh()
        LbCorrPress3.Refresh()
        LbCorrPress4.Refresh()
        LbCorrPress5.Refresh()
        LbCorrPress6.Refresh()
        LbCorrPress7.Refresh()
        LbCorrPress8.Refresh()
        LbCorrPress9.Refresh()
        LbCorrPress10.Refresh()
        LbCorrPress11.Refresh()
        LbCorrPress12.Refresh()
        LbCorrPress13.Refresh()
        LbCorrPress14.Refresh()

        If (Not IsNothing(Col)) Then
            Col.BackColor = Color.Red
            Col.Refresh()
        End If

        'VisuationLed

        If (FrmMain.elios.stSETLEDSETContributo) Then
            ' The contribution LED label follows the device flag directly and turns red while it
            ' is set.
            LblContrTBenz.BackColor = Color.Red
        Else
            LblContrTBenz.BackColor = Color.Transparent
        End If
        LblContrTBenz.Refresh()
    End Sub

#Region "Numeric Events"

    ''' <summary>
    ''' Limits the value to 0 (disabled) or at least 2500 rpm. A step up from 0 to 250 jumps to
    ''' 2500, and a step down from 2500 to 2250 drops to 0. Any other value between 0 and 2500 is
    ''' raised to 2500. Setting Value re-raises this handler, but 0 and 2500 match no branch, so it
    ''' runs only one extra time.
    ''' </summary>
    Private Sub TxtOverBoost_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtOverBoost.ValueChanged
        If (TxtOverBoost.Value = 250) Then
            TxtOverBoost.Value = 2500
        ElseIf (TxtOverBoost.Value = 2250) Then
            TxtOverBoost.Value = 0
        ElseIf (TxtOverBoost.Value > 0 And TxtOverBoost.Value < 2500) Then
            TxtOverBoost.Value = 2500
        End If
        If (TxtOverBoost.Value = 0) Then
            LblOverBoostM.Text = CText("Disabilitato")
        Else
            LblOverBoostM.Text = CText("GIRI")
        End If
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub
    
    ''' <summary>
    ''' 0 disables the strategy; any other value is shown in milliseconds.
    ''' </summary>
    Private Sub TxtStrInj_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtStrInj.ValueChanged
        If (TxtStrInj.Value = 0) Then
            LblStrInjM.Text = CText("Disabilitato")
        Else
            LblStrInjM.Text = "mS"
        End If


        CntMod = 0
        FlagMod = True
        DateMod = Now

    End Sub

    Private Sub BtnReset_Click(sender As System.Object, e As System.EventArgs) Handles BtnReset.Click
        ResetSetting()
    End Sub
    ''' <summary>
    ''' Puts every setting back to its default value. Controls whose handlers are wired with Handles
    ''' raise FlagMod when their value actually changes, so a reset is sent to the device like a
    ''' manual edit. The injector is reset only when flagAll is True, because it depends on the
    ''' installed hardware.
    ''' </summary>
    Public Sub ResetSetting(Optional flagAll As Boolean = False)

        TxtMinTime.Value = 15
        TxtTempMin.Value = 35
        TxtDisattivazione.Value = 4
        CmbModComm.SelectedIndex = 0
        TxtRitardo.Value = 0
        CmbRipristino.SelectedIndex = 0
        TxtRipristinoMin.Value = 0

        TxtOverBoost.Value = 0
        TxtRitBoost.Value = 0

        CmbMixFull.SelectedIndex = 0

        CmbRpm.SelectedIndex = 0
        TxtRpmTime.Value = 0.9D
        TxtRpmMult.Value = 120

        ' Requires controls named NumericUpDown1 to NumericUpDown8 somewhere in the form's control
        ' tree; Find(...)(0) throws if one of them is missing.
        For I = 1 To 8
            Dim NumUP As NumericUpDown = DirectCast(Me.Controls.Find("NumericUpDown" + I.ToString, True)(0), NumericUpDown)
            NumUP.Value = 0
        Next

        CmbOBD.SelectedIndex = 0
        CmbObdCorr.SelectedIndex = 0
        CmbObdErrori.SelectedIndex = 0


        CmbLivello.SelectedIndex = 0
        CmbSensTemp.SelectedIndex = 0

        TxtStrRit.Value = 0
        TxtCorrBanc2.Value = 0

        CmbLedSet.SelectedIndex = 0

        ChkSV.Checked = False
        SVNumGiri.Value = SVNumGiri.Minimum
        SVAttesa.Value = SVAttesa.Minimum
        SVTempo.Value = SVTempo.Minimum

        ' Default temperature correction table, one value per band that VisuaRowCol highlights,
        ' from ≤10 to ≤100.
        TxCorrTemp1.Text = "-12"
        TxCorrTemp2.Text = "-10"
        TxCorrTemp3.Text = "-8"
        TxCorrTemp4.Text = "-5"
        TxCorrTemp5.Text = "-2"
        TxCorrTemp6.Text = "0"
        TxCorrTemp7.Text = "0"
        TxCorrTemp8.Text = "2"
        TxCorrTemp9.Text = "3"
        TxCorrTemp10.Text = "5"
        TxtDeltaTemp.Value = 0
        TxtStrInj.Value = 0
        If (flagAll) Then
            CmbIniettore.SelectedIndex = 0
        End If
        TxtTempStrategia.Value = 0
        ChkTransitori.Checked = False

        TxtTrTemp.Value = 0
        TxtTrDelta.Value = 0.2D
        TxtTrTempo.Value = 0
        TrackTr.Value = 0
        ' Assigning TrackTr.Value does not raise Scroll, so the label is set here directly.
        LblCorrTr.Text = "0"

        CmbObdType.SelectedIndex = 0
        CmbFineGas.SelectedIndex = 0
        TxtFGPress.Value = 0.7D
        TxtFGTime.Value = 1
        TxtFGErr.Value = 0.3D

        ChkContributo.Checked = False
        TxtContrRPMMin.Value = 500
        TxtContrRPMMax.Value = 8000
        TxtContrTInjMin.Value = 4
        TxtContrTBenz.Value = 2
        TxtContrScompenso.Value = 0
        TxtContribIsteresi.Value = 10


        CmbStartStop.SelectedIndex = 0

        CmbTipoGas.SelectedIndex = 0
        CmbSensTemp.SelectedIndex = 0
        CmbSensTempGas.SelectedIndex = 0
        CmbSensPress.SelectedIndex = 0
        CmbSensPressGas.SelectedIndex = 0
        ChkCorrTemp.Checked = False
        ChkCorrPress.Checked = False

        ' Default pressure correction table, one value per band from ≤0.7 to ≤2.
        TxCorrPress1.Text = "20"
        TxCorrPress2.Text = "18"
        TxCorrPress3.Text = "14"
        TxCorrPress4.Text = "10"
        TxCorrPress5.Text = "6"
        TxCorrPress6.Text = "2"
        TxCorrPress7.Text = "-2"
        TxCorrPress8.Text = "-6"
        TxCorrPress9.Text = "-10"
        TxCorrPress10.Text = "-14"
        TxCorrPress11.Text = "-16"
        TxCorrPress12.Text = "-16"
        TxCorrPress13.Text = "-16"
        TxCorrPress14.Text = "-16"

        CmbCommCaldo.SelectedIndex = 0
        ' TxtTempMin was set to 35 earlier, so 60 already satisfies the rule in
        ' TxtTempMin_ValueChanged that the hot-switch temperature is not below the minimum.
        TxtCommCaldo.Value = 60
        ' Index 1 is the enabled emergency item, with NumSec -1.
        CmbEmergenza.SelectedIndex = 1

        CmbAnticipo.SelectedIndex = 0
    End Sub

    Private Sub CmbIniettore_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbIniettore.SelectedIndexChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    ''' <summary>
    ''' Clears any FlagMod raised while the controls were being filled before the form appeared.
    ''' Setting DateMod an hour into the future makes the DateDiff in AggiornaDati negative, so
    ''' nothing is sent until a real edit restamps it.
    ''' </summary>
    Private Sub FrmSettaggi_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        FlagMod = False
        CntMod = 0
        DateMod = Now().AddHours(1)
    End Sub

    Private Sub TxtMinTime_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtMinTime.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    ''' <summary>
    ''' Keeps the hot-switch temperature at or above the minimum: if the minimum is raised to 70
    ''' while TxtCommCaldo holds 60, TxtCommCaldo becomes 70.
    ''' </summary>
    Private Sub TxtTempMin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtTempMin.ValueChanged
        If (TxtCommCaldo.Value < TxtTempMin.Value) Then
            TxtCommCaldo.Value = TxtTempMin.Value
        End If
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub
    Private Sub TxtDisattivazione_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtDisattivazione.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub CmbModComm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbModComm.SelectedIndexChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtRitardo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtRitardo.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub CmbRipristino_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtRipristinoMin_ValueChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtRitBoost_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtRitBoost.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub ChkMixFull_CheckedChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now

    End Sub


    Private Sub TxtMFDelay_ValueChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtRpmTime_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtRpmTime.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub ChkOBD_CheckedChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub CmbObdCorr_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub ChkErrori_CheckedChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtCorrBanc2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtCorrBanc2.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub CmbLivello_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub CmbSensTemp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtStrRit_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtStrRit.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtDeltaTemp_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtDeltaTemp.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub SVNumGiri_ValueChanged(sender As System.Object, e As System.EventArgs) Handles SVNumGiri.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub SVAttesa_ValueChanged(sender As System.Object, e As System.EventArgs) Handles SVAttesa.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub SVTempo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles SVTempo.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub ChkCil1_CheckedChanged(sender As System.Object, e As System.EventArgs)

        DateMod = Now()
        CntMod = 0

    End Sub

    Private Sub ChkLedSet_CheckedChanged(sender As System.Object, e As System.EventArgs)

        CntMod = 0
        FlagMod = True
        DateMod = Now

    End Sub
    ''' <summary>
    ''' Scroll fires only on user moves. The label mirrors the bar's integer value, and the edit is
    ''' flagged for sending.
    ''' </summary>
    Private Sub TrackTr_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackTr.Scroll

        Dim trValue As TrackBar = DirectCast(sender, TrackBar)
        LblCorrTr.Text = CStr(trValue.Value)
        CntMod = 0
        FlagMod = True
        DateMod = Now

    End Sub


    Private Sub ChkTransitori_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkTransitori.CheckedChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    ''' <summary>
    ''' Shared by TxtTrTemp and TxtTrTempo, so a change to either one schedules a send.
    ''' </summary>
    Private Sub TxtTrTemp_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtTrTempo.ValueChanged, TxtTrTemp.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtTrDelta_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtTrDelta.ValueChanged
        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

    Private Sub TxtTrTempo_ValueChanged(sender As System.Object, e As System.EventArgs)

        CntMod = 0
        FlagMod = True
        DateMod = Now
    End Sub

#End Region

End Class
