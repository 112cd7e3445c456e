' Holds the settings form's resize data, its list filling, and the copying of settings between a
' TGAS record and the controls. CaricaAllComponenti snapshots control bounds into aComp, and
' RidisegnaComponent later scales those bounds. Inizia fills the combo boxes and resets the
' modification counters, so it must run before VisualizzaDati, which sets SelectedIndex values
' that only make sense once the items exist. MemorizzaDati reads the controls back into PGAS,
' partly through m and partly through PGAS directly.
#Region " Imports "

Imports System.Math
Imports System.Collections
Imports System.Windows.Forms.Form
Imports Pegasus.Librearia

#End Region

Partial Public Class FrmSettaggi
    Inherits System.Windows.Forms.Form

#Region " Funzione Ridimensionamento "

    ''' <summary>
    ''' Records the panel size and the name and bounds of PanelMain's direct children and their
    ''' children, two levels only; deeper controls are not recorded. aComp is replaced on every
    ''' call, so this should run while controls still have their original layout, since
    ''' RidisegnaComponent divides these stored numbers.
    ''' </summary>
    Public Sub CaricaAllComponenti()
        PmainW = PanelMain.Width
        PmainH = PanelMain.Height

        aComp = New ArrayList
        For i As Integer = 0 To PanelMain.Controls.Count - 1
            CaricaComponente(PanelMain.Controls(i))
            For j As Integer = 0 To PanelMain.Controls(i).Controls.Count - 1
                CaricaComponente(PanelMain.Controls(i).Controls(j))
            Next

        Next

    End Sub

    ''' <summary>
    ''' Appends a new FComp snapshot for the control; nothing stops duplicates, and a second control
    ''' with the same name is stored but never found, because GetComponent returns the first match.
    ''' </summary>
    Public Sub CaricaComponente(ByVal c As Control)
        Dim CC As FComp
        CC = New FComp
        CC.Name = c.Name
        CC.Left = c.Left
        CC.Top = c.Top
        CC.Width = c.Width
        CC.Height = c.Height
        aComp.Add(CC)
    End Sub

    ''' <summary>
    ''' Linear, case-insensitive search by control name; returns Nothing when the control was never
    ''' recorded.
    ''' </summary>
    Public Function GetComponent(ByVal c As Control) As FComp
        Dim cDef As FComp = Nothing, cTemp As FComp
        cTemp = New FComp
        For i As Integer = 0 To aComp.Count - 1
            cTemp = CType(aComp(i), FComp)
            If cTemp.Name.ToLower = c.Name.ToLower Then
                Return cTemp
            End If
        Next
        Return cDef
    End Function

    ''' <summary>
    ''' Divides the recorded bounds by w and h, so the ratios must be original size over new size:
    ''' with a recorded Left of 200 and w = 2, Left becomes 100. The Double results are converted to
    ''' Integer with banker's rounding, so 101 / 2 = 50.5 becomes 50. The control must have been
    ''' recorded first, otherwise c1 is Nothing and reading its Left throws.
    ''' </summary>
    Public Sub RidisegnaComponent(ByVal c As Control, ByVal w As Double, ByVal h As Double)
        Dim c1 As FComp
        c1 = New FComp
        c1 = GetComponent(c)
        c.Left = c1.Left / w
        c.Top = c1.Top / h
        c.Width = c1.Width / w
        c.Height = c1.Height / h
        c.BringToFront()
    End Sub

    Public Sub ridisegna()
        CentraPanel(Panel2, Me)
        ' Embedded again, the page comes back under Mono with PanelMain drawn over the tabs, whose
        ' place in the order has not changed: moving them restacks them.
        TabControl1.SendToBack()
        TabControl1.BringToFront()
    End Sub

#End Region

    ''' <summary>
    ''' flagLoaded stays False while the lists are rebuilt and becomes True only at the end, after
    ''' the modification state and the send-error count have been reset.
    ''' </summary>
    Public Sub Inizia()
        flagLoaded = False
        CbAlimentazione()
        CbModalita()
        CbLivello()
        CbRipristinoMin()
        CbIniettori()
        CbSensoreTemperatura()
        CbSensoreTemperaturaGas()
        CbSensorePressione()
        CbSensorePressioneGas()
        CbTipoCorrezioneObd()
        CbTipoProtocollo()
        CbSegnaleRpm()
        CbMixFull()
        CbObd()
        CbObdErrori()
        CbLedSet()
        CbAnticipo()
        CbStartStop()
        CbFineGas()
        CbCommutazioneACaldo()
        CbEmergenza()
        cntMod = 0
        flagMod = False
        dateMod = Now
        waitForSetting = False
        flagLoaded = True
        invioErrato = 0
    End Sub

    ''' <summary>
    ''' The stored TipoAlimentazione is the item position, so 0 selects the first entry and 1 the
    ''' second.
    ''' </summary>
    Private Sub CbAlimentazione()
        CmbTipoGas.Items.Clear()
        CmbTipoGas.Items.Add(CText("GPL"))
        CmbTipoGas.Items.Add(CText("METANO"))
        CmbTipoGas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' In the four sensor lists, the stored setting is the item's position. Inserting or reordering
    ''' items changes what a stored value means. With TORVILIN_STD there is only index 0, so a
    ''' stored value above 0 cannot be shown.
    ''' </summary>
    Private Sub CbSensoreTemperatura()
        CmbSensTemp.Items.Clear()
        ' The choice depends on the supply type held by FrmMain.elios when this runs, not on the
        ' current CmbTipoGas selection.
        If FrmMain.elios.stSETTipoAlimentazione = StAlimentazione.TORVILIN_STD Then
            CmbSensTemp.Items.Add("TORVILIN STANDARD")
        Else
            CmbSensTemp.Items.Add(CText("NON SELEZIONATO"))
            CmbSensTemp.Items.Add("NTC 4.7 KOhm")
            CmbSensTemp.Items.Add("NTC 10  KOhm")
        End If
        CmbSensTemp.SelectedIndex = 0
    End Sub

    Private Sub CbSensoreTemperaturaGas()
        CmbSensTempGas.Items.Clear()
        If FrmMain.elios.stSETTipoAlimentazione = StAlimentazione.TORVILIN_STD Then
            CmbSensTempGas.Items.Add("TORVILIN STANDARD")
        Else
            CmbSensTempGas.Items.Add(CText("NON SELEZIONATO"))
            CmbSensTempGas.Items.Add("NTC 4.7 KOhm")
            CmbSensTempGas.Items.Add("NTC 10  KOhm")
            ' This fourth entry exists only in the gas temperature list, so index 3 is valid here
            ' but not for CmbSensTemp.
            CmbSensTempGas.Items.Add("SENSATA 51CP17")
        End If

        CmbSensTempGas.SelectedIndex = 0
    End Sub

    Private Sub CbSensorePressione()
        CmbSensPress.Items.Clear()
        If FrmMain.elios.stSETTipoAlimentazione = StAlimentazione.TORVILIN_STD Then
            CmbSensPress.Items.Add("TORVILIN STANDARD")
        Else
            CmbSensPress.Items.Add(CText("NON SELEZIONATO"))
            CmbSensPress.Items.Add("SENSATA 51GP17")
            CmbSensPress.Items.Add("MOTOROLA MPXH6400")
        End If

        CmbSensPress.SelectedIndex = 0
    End Sub

    Private Sub CbSensorePressioneGas()
        CmbSensPressGas.Items.Clear()
        If FrmMain.elios.stSETTipoAlimentazione = StAlimentazione.TORVILIN_STD Then
            CmbSensPressGas.Items.Add("TORVILIN STANDARD")
        Else
            CmbSensPressGas.Items.Add(CText("NON SELEZIONATO"))
            CmbSensPressGas.Items.Add("SENSATA 51GP17")
            CmbSensPressGas.Items.Add("MOTOROLA MPXH6400")
            ' Index 3 is valid only in this pressure list, not in CmbSensPress.
            CmbSensPressGas.Items.Add("MAP VEICOLO")
        End If

        CmbSensPressGas.SelectedIndex = 0
    End Sub

#Region " Visualizza Dati "

    ''' <summary>
    ''' First relabels every tab, label and check box through CText, then copies the record into the
    ''' controls. The whole body sits in a Try with an empty Catch. Any exception ends the copy at
    ''' that point and the remaining controls keep their previous values. Examples are an index
    ''' outside a list's item count, a value outside a NumericUpDown's Minimum/Maximum, or a
    ''' Controls.Find that matches nothing.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal r As TGAS)
        Try
            TabPage3.Text = CText("Configurazione Iniziale")
            TabPage1.Text = CText("Commutazione")
            TabPage5.Text = CText("Compensazioni")
            TabPage6.Text = CText("Strategie")
            TabPage7.Text = CText("Altre Configurazioni")

            LblTipoInj.Text = CText("Tipo Iniettore")
            LblLivello.Text = CText("Tipo Sensore Livello")
            LTipoCalcolo.Text = CText("Segnale RPM")
            LTempoMin.Text = CText("Tempo minimo")
            LblMult.Text = CText("Moltiplicatore")
            LblMinTime.Text = CText("Tempo minimo")
            LblTempMin.Text = CText("Temperatura  minima")
            LblDisattivazione.Text = CText("Temperatura Min.  Disattivazione")
            LbModalita.Text = CText("Modalita")
            LblRitardo.Text = CText("Ritardo")
            LblTipoGas.Text = CText("Tipo Alimentazione")
            LblSensTemp.Text = CText("Sensore Temperatura Riduttore")
            LblSensTempGas.Text = CText("Sensore Temperatura Gas")
            LblSensPress.Text = CText("Sensore Pressione Gas")
            LblSensPressGas.Text = CText("Sensore Pressione Map")
            LblRipristino.Text = CText("Ripristino Minimo")
            LblRitRipristino.Text = CText("Ritardo Ripristino Min.")

            LblOverBoost.Text = CText("OVERBOOST")
            LblRitBoost.Text = CText("Ritardo OVERBOOST")
            LTempoMin.Text = CText("Tempo minimo")

            LblStrInj.Text = CText("Strategia Accelerazione")
            LblStrInjM.Text = CText("Disabilitato")

            LblStrRit.Text = CText("Tempo Strategia")
            LblTempStrategia.Text = CText("Temperatura max strategia")
            LblObdCorr.Text = CText("Tipo Correzione")
            LblObdType.Text = CText("Tipo Protocollo")
            LbSi.Text = CText("Correzioni su singolo iniettori")

            LblDeltaTemp.Text = CText("Delta Temperatura")
            LblStartStop.Text = CText("StartStop")

            ChkSV.Text = CText("Strategia 2Fuel")
            LblCommCaldo.Text = CText("Commutazione a caldo")
            LblSetInfo1.Text = CText("Invio Dati in corso...")

            ChkTransitori.Text = CText("Transitori")
            LblTrTemp.Text = CText("Temperatura  massima")
            LblTrDelta.Text = CText("Delta Iniezione")
            LblTrTempo.Text = CText("Durata")
            LblTrCorr.Text = CText("Correzione")

            LblFGPress.Text = CText("Pressione Fine Gas")
            LblFGTime.Text = CText("Tempo")
            LblFGErr.Text = CText("Soglia Errore")
            ChkContributo.Text = CText("Contributo Benzina")
            LblContrTInjMin.Text = CText("Tempo Iniezione") & " Min."
            LblContrTBenz.Text = CText("Contributo Benzina")
            LblContrScompenso.Text = CText("Scompenso Gas")
            LblContribIsteresi.Text = CText("Nr. Iniettate")
            LblCorrBank2.Text = CText("Correzione Bancata 2")
            Label35.Text = CText("Funzionamento a minimo")
            Label40.Text = CText("Funzionamento ad alti giri")
            Label34.Text = CText("Elimina Errori")

            ChkCorrTemp.Text = CText("Correzione su Temperatura")
            ChkCorrPress.Text = CText("Correzione su Pressione")
            LblWait.Text = CText("Attesa")
            LblTime.Text = CText("Tempo")
            Label42.Text = CText("Accelerazione")
            Label44.Text = CText("Anticipo Sequenza")

            LblEmergenza.Text = CText("Partenze emergenza")
            Label46.Text = CText("Gestione Fine Gas")
            Label47.Text = CText("Gestione Fine Gas")

            LblSetInfo1.Visible = False

            TxtMinTime.Value = r.Settaggi.TempoMin
            TxtTempMin.Value = r.Settaggi.TempoMinimo
            TxtDisattivazione.Value = r.Settaggi.TemperMinDisattivata

            ' Stored indexes are applied directly, so the lists must already hold enough items,
            ' which Inizia ensures.
            CmbModComm.SelectedIndex = r.Settaggi.Modalita

            TxtRitardo.Value = r.Settaggi.Ritardo

            CmbRipristino.SelectedIndex = r.Settaggi.RipristinoMin
            TxtRipristinoMin.Value = r.Settaggi.RitardoRipristinoMin

            TxtOverBoost.Value = r.Settaggi.OverBOOST
            TxtRitBoost.Value = r.Settaggi.RitardoOverBOOST

            CmbIniettore.SelectedIndex = r.Settaggi.TipoInniettore

            CmbLivello.SelectedIndex = r.Settaggi.TipoSensoreLivello

            CmbSensTemp.SelectedIndex = r.Settaggi.SensoreTemperatura

            ' Booleans become list positions: True selects index 1, False index 0; MemorizzaDati
            ' reverses this mapping.
            CmbLedSet.SelectedIndex = IIf(r.Settaggi.LedSet, 1, 0)

            TxtStrInj.Value = r.Settaggi.StrategiaAcc
            TxtStrRit.Value = r.Settaggi.RitardoStrAcc
            TxtTempStrategia.Value = r.Settaggi.TempMaxStrAcc

            CmbRpm.SelectedIndex = IIf(r.Settaggi.RPM_DaSegnale, 1, 0)
            TxtRpmTime.Value = r.Settaggi.RPM_TempoMinimo
            TxtRpmMult.Value = r.Settaggi.RPM_Moltiplicatore

            CmbMixFull.SelectedIndex = IIf(r.Settaggi.MixFull, 1, 0)

            ' NumericUpDown1 to NumericUpDown8 show Inniettori(11) to Inniettori(18); for example
            ' i = 3 reads Inniettori(13). Find searches nested controls and takes the first match.
            For i As Integer = 1 To 8
                Dim numericUpDownX As NumericUpDown = CType(Controls.Find("NumericUpDown" & i.ToString, True)(0), NumericUpDown)
                numericUpDownX.Value = r.Inniettori(i + 10)
            Next

            ' Inniettori(15) is also the value shown in NumericUpDown5.
            TxtCorrBanc2.Value = r.Inniettori(15)

            CmbOBD.SelectedIndex = IIf(r.Settaggi.OBD_FLAG, 1, 0)
            CmbObdCorr.SelectedIndex = r.Settaggi.OBD_TipoCorrezioni
            CmbObdErrori.SelectedIndex = IIf(r.Settaggi.OBD_CancellazioniErrori, 1, 0)
            TxtDeltaTemp.Value = r.Settaggi.DeltaTemperatura

            ChkSV.Checked = r.Settaggi.SVEnabled
            SVNumGiri.Value = r.Settaggi.SVGiri
            SVAttesa.Value = r.Settaggi.SVWait
            SVTempo.Value = r.Settaggi.SVTime


            ' CorrOnTemp is read from positions 1 to 10, while CorrPress further down is read from
            ' 0 to 13.
            For i As Integer = 1 To 10
                Dim txCorrTemp As TextBox = CType(Controls.Find("TxCorrTemp" & i.ToString, True)(0), TextBox)
                txCorrTemp.Text = r.Settaggi.CorrOnTemp(i).ToString
            Next

            ChkTransitori.Checked = r.Settaggi.Transitori
            TxtTrTemp.Value = r.Settaggi.TempMaxTransitori
            TxtTrDelta.Value = r.Settaggi.DeltaTransitori
            TxtTrTempo.Value = r.Settaggi.DurataTransitori
            ' MemorizzaDati takes this correction back from LblCorrTr's text, not from the track
            ' bar, so the label is what gets stored.
            TrackTr.Value = r.Settaggi.CorrTransitori
            LblCorrTr.Text = r.Settaggi.CorrTransitori.ToString


            CmbObdType.SelectedIndex = r.Settaggi.OBDProtocolType

            CmbFineGas.SelectedIndex = IIf(r.Settaggi.FineGasEnabled, 1, 0)
            TxtFGPress.Value = r.Settaggi.FineGasPress
            TxtFGTime.Value = r.Settaggi.FineGasTime
            TxtFGErr.Value = r.Settaggi.FineGasErr


            ChkContributo.Checked = r.Settaggi.ContributoBenzina

            ' The ToString result is converted back to Decimal when it is assigned to Value.
            TxtContrRPMMin.Value = r.Settaggi.ContributoRPMMIn.ToString
            TxtContrRPMMax.Value = r.Settaggi.ContributoRPMMax.ToString

            TxtContrTInjMin.Value = r.Settaggi.ContributoTInjMin.ToString
            TxtContrTBenz.Value = r.Settaggi.ContributoTempoBenzina.ToString
            TxtContrScompenso.Value = r.Settaggi.ScompensoGpl.ToString
            TxtContribIsteresi.Value = r.Settaggi.GiriIsteresi.ToString

            CmbTipoGas.SelectedIndex = r.Settaggi.TipoAlimentazione
            CmbSensTempGas.SelectedIndex = r.Settaggi.TipoSensoreTemperaturaGas
            CmbSensPress.SelectedIndex = r.Settaggi.TipoSensorePressione
            CmbSensPressGas.SelectedIndex = r.Settaggi.TipoSensorePressioneGas

            CmbStartStop.SelectedIndex = IIf(r.Settaggi.StartAndStop, 1, 0)
            ChkCorrTemp.Checked = r.Settaggi.CorrOnTempEnabled
            ChkCorrPress.Checked = r.Settaggi.CorrPressEnabled
            Dim sName As String
            ' TxCorrPress1 to TxCorrPress14 map to CorrPress(0) to CorrPress(13), for example
            ' TxCorrPress1 shows CorrPress(0).
            For i As Integer = 1 To 14
                sName = "TxCorrPress" & i.ToString
                Dim txCorrPress As TextBox = CType(Controls.Find(sName, True)(0), TextBox)
                txCorrPress.Text = r.Settaggi.CorrPress(i - 1)
            Next
            ' Called directly so the handler runs even when the loaded index matched the current
            ' one, in which case no SelectedIndexChanged event is raised. The handler must accept
            ' Nothing for both arguments.
            CmbTipoGas_SelectedIndexChanged(Nothing, Nothing)
            CmbCommCaldo.SelectedIndex = IIf(r.Settaggi.CommutazioneACaldoEnabled, 1, 0)
            ' The temperature is clamped to the control's range before assignment, because a
            ' NumericUpDown throws on a Value outside Minimum and Maximum. A stored value below
            ' Minimum is raised to Minimum.
            If r.Settaggi.CommutazioneACaldoTemp < TxtCommCaldo.Minimum Then r.Settaggi.CommutazioneACaldoTemp = TxtCommCaldo.Minimum
            If r.Settaggi.CommutazioneACaldoTemp > TxtCommCaldo.Maximum Then r.Settaggi.CommutazioneACaldoTemp = TxtCommCaldo.Maximum
            TxtCommCaldo.Value = r.Settaggi.CommutazioneACaldoTemp
            CmbAnticipo.SelectedIndex = r.Settaggi.AnticipoSequenza
            ' Looks for the item whose NumSec equals the stored seconds. If nothing matches, the
            ' For loop leaves emergenza at Items.Count, the test below fails, and the first item
            ' is chosen. With three items and no match, emergenza ends at 3 and index 0 is
            ' selected.
            Dim ind As Integer = r.Settaggi.PartenzeEmergenza
            Dim emergenza As Integer = -1
            For emergenza = 0 To CmbEmergenza.Items.Count - 1
                If CType(CmbEmergenza.Items(emergenza), CEmergenza).NumSec = ind Then
                    Exit For
                End If
            Next

            If emergenza < CmbEmergenza.Items.Count Then
                CmbEmergenza.SelectedIndex = emergenza
            Else
                CmbEmergenza.SelectedIndex = 0
            End If

            Refresh()


        Catch ex As Exception


        End Try
        ' These run even when the Try block was cut short, so the modification state is reset
        ' after every load. dateMod is moved an hour past the current time.
        flagMod = False
        cntMod = 0
        dateMod = Now.AddHours(1)
    End Sub

#End Region

#Region " Memorizza Dati "

    ''' <summary>
    ''' Copies the controls into PGAS: most fields through m and the With block, while Inniettori
    ''' and the CorrOnTemp loop write to PGAS directly. Conversions with CInt use banker's rounding,
    ''' so a Decimal 2.5 becomes 2.
    ''' </summary>
    Public Sub MemorizzaDati()
        Dim m As Tsettaggi = PGAS.Settaggi
        With m
            .TempoMin = CInt(TxtMinTime.Value)
            .TempoMinimo = CInt(TxtTempMin.Value)
            .TemperMinDisattivata = CInt(TxtDisattivazione.Value)
            .Modalita = CmbModComm.SelectedIndex
            .Ritardo = CInt(TxtRitardo.Value)
            .RipristinoMin = CmbRipristino.SelectedIndex
            .RitardoRipristinoMin = CInt(TxtRipristinoMin.Value)
            .OverBOOST = CInt(TxtOverBoost.Value)
            .RitardoOverBOOST = CInt(TxtRitBoost.Value)
            .TipoInniettore = CmbIniettore.SelectedIndex
            .TipoSensoreLivello = CmbLivello.SelectedIndex
            .SensoreTemperatura = CmbSensTemp.SelectedIndex
            ' Index 1 gives True; any other index, including -1 when nothing is selected, gives
            ' False.
            .LedSet = CBool(IIf(CmbLedSet.SelectedIndex = 1, True, False))

            .StrategiaAcc = TxtStrInj.Value
            .RitardoStrAcc = CInt(TxtStrRit.Value)
            .TempMaxStrAcc = CInt(TxtTempStrategia.Value)

            .RPM_DaSegnale = CBool(IIf(CmbRpm.SelectedIndex = 1, True, False))
            .RPM_TempoMinimo = TxtRpmTime.Value
            .RPM_Moltiplicatore = CInt(TxtRpmMult.Value)
            .MixFull = CBool(IIf(CmbMixFull.SelectedIndex = 1, True, False))

            ' The mix label is always the fixed list of eight positions, whatever the MixFull
            ' choice.
            .LabelMixFull = "1,2,3,4,5,6,7,8"

            ' Inniettori(11) to (14) are set to 0 and (15) to (18) all take TxtCorrBanc2. With
            ' TxtCorrBanc2 = 7 the eight slots become 0,0,0,0,7,7,7,7.
            For i As Integer = 1 To 8
                Dim numericUpDownX As NumericUpDown = CType(Controls.Find("NumericUpDown" & i.ToString, True)(0), NumericUpDown)
                If (i < 5) Then
                    PGAS.Inniettori(i + 10) = 0
                Else
                    PGAS.Inniettori(i + 10) = CInt(TxtCorrBanc2.Value)
                End If
            Next
            ' Attesa is always stored as 0.5, with no control behind it.
            .Attesa = 0.5D
            .OBD_FLAG = CBool(IIf(CmbOBD.SelectedIndex = 1, True, False))
            .OBD_TipoCorrezioni = CmbObdCorr.SelectedIndex
            .OBD_CancellazioniErrori = CBool(IIf(CmbObdErrori.SelectedIndex = 1, True, False))
            .DeltaTemperatura = CInt(TxtDeltaTemp.Value)

            .SVEnabled = ChkSV.Checked
            ' LabelSV lists all eight positions only when the strategy is enabled, otherwise it is
            ' empty.
            .LabelSV = IIf(ChkSV.Checked, "1,2,3,4,5,6,7,8", "")
            .SVGiri = CInt(SVNumGiri.Value)
            .SVTime = CSng(SVTempo.Value)
            .SVWait = CSng(SVAttesa.Value)

            .CorrOnTempEnabled = ChkCorrTemp.Checked
            For i As Integer = 1 To 10
                Dim txCorrTemp As TextBox = CType(Controls.Find("TxCorrTemp" & i.ToString, True)(0), TextBox)
                ' Val reads the leading number and ignores the rest, so empty or non-numeric text
                ' stores 0 and "12abc" stores 12. It always expects a period as the decimal
                ' separator.
                PGAS.Settaggi.CorrOnTemp(i) = Val(txCorrTemp.Text)
            Next
            .Transitori = ChkTransitori.Checked
            .TempMaxTransitori = CInt(TxtTrTemp.Value)
            .DeltaTransitori = TxtTrDelta.Value
            .DurataTransitori = TxtTrTempo.Value
            ' CInt on the label text throws if the text is not numeric, and this method has no Try
            ' to absorb it.
            .CorrTransitori = CInt(LblCorrTr.Text)

            .OBDProtocolType = CmbObdType.SelectedIndex

            .FineGasEnabled = IIf(CmbFineGas.SelectedIndex = 1, True, False)
            .FineGasPress = CDbl(TxtFGPress.Value)
            .FineGasTime = CDbl(TxtFGTime.Value)
            .FineGasErr = CDbl(TxtFGErr.Value)


            .ContributoBenzina = ChkContributo.Checked

            .ContributoRPMMIn = CInt(TxtContrRPMMin.Value)
            ' The maximum RPM control is forced to 8000 before being read, so whatever was loaded
            ' or typed is replaced. The same is done below with 0 for Scompenso and 10 for
            ' Isteresi.
            TxtContrRPMMax.Value = 8000
            .ContributoRPMMax = CInt(TxtContrRPMMax.Value)
            .ContributoTInjMin = TxtContrTInjMin.Value
            .ContributoTempoBenzina = TxtContrTBenz.Value

            TxtContrScompenso.Value = 0
            .ScompensoGpl = TxtContrScompenso.Value
            TxtContribIsteresi.Value = 10
            .GiriIsteresi = CInt(TxtContribIsteresi.Value)

            .TipoAlimentazione = CmbTipoGas.SelectedIndex
            .TipoSensoreTemperaturaGas = CmbSensTempGas.SelectedIndex
            .TipoSensorePressione = CmbSensPress.SelectedIndex
            .TipoSensorePressioneGas = CmbSensPressGas.SelectedIndex
            .StartAndStop = CBool(IIf(CmbStartStop.SelectedIndex = 1, True, False))
            .AnticipoSequenza = CmbAnticipo.SelectedIndex
            .CorrPressEnabled = ChkCorrPress.Checked
            Dim sName As String, sVal As String
            For i As Integer = 1 To 14
                sName = "TxCorrPress" & i.ToString
                Dim txCorrPress As TextBox = CType(Controls.Find(sName, True)(0), TextBox)
                sVal = txCorrPress.Text
                ' A blank box is stored as 0. Integer.Parse still throws on text such as "1.5" or
                ' "abc", unlike the Val used for CorrOnTemp.
                If (sVal.Trim.Length = 0) Then sVal = "0"

                .CorrPress(i - 1) = Integer.Parse(sVal)
            Next


            .CommutazioneACaldoEnabled = CBool(IIf(CmbCommCaldo.SelectedIndex = 1, True, False))
            .CommutazioneACaldoTemp = CInt(TxtCommCaldo.Value)


            ' With no selection the emergency starts are stored as 0 seconds. Otherwise NumSec of
            ' the chosen CEmergenza is stored, the same value VisualizzaDati matches against.
            If IsNothing(CmbEmergenza.SelectedItem) Then
                .PartenzeEmergenza = 0
            Else
                .PartenzeEmergenza = CType(CmbEmergenza.SelectedItem, CEmergenza).NumSec
            End If


        End With


    End Sub

#End Region

End Class
