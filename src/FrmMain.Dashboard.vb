' Drives the main window's live dashboard from the state fields of elios and fills the lookup
' tables that dashboard reads. AggiornaDati is the refresh routine: it first handles the
' bootloader, disconnected and engine-off states, then sets status labels, warning indicators and
' blinking LEDs, and only when elios.stFlagShow is set does it redraw gauges, injection times,
' device info and the injector label. showLivello is called from that redraw; it turns the raw
' level reading into a five-LED bar using a CollLivello row chosen by elios.stSETTipoLivello, then
' sets the status LEDs. SetupIniettori and SetupLivello must run before these lookups, since
' AggiornaDati reads CollIniettori by key and showLivello reads CollLivello by position. Sp1_Click
' pauses both timers while it reads and clears errors.
Partial Public Class FrmMain
	Inherits Form

	''' <summary>
	''' Several branches return early, so code added at the end runs only when connected, not off,
	''' and with stFlagShow set.
	''' </summary>
	Private Sub AggiornaDati()
		Dim dato As Integer
		Dim r As New Random()


		' With the bootloader flag set nothing else is shown: the label reports no firmware,
		' MenuItem6_Click_1 is invoked and the routine returns.
		If elios.stBootloader = True Then
			LblInfo.Text = "NO FIRMWARE"
			MenuItem6_Click_1(Nothing, Nothing)
			Return
		End If


		'IMPOSTO IL LED E TIMER BENZINA E GPL SE PRESENTI

		If elios.GetSerialPort <= 0 Then
			If elios.GetSerialError = "" Then
				LblInfo.Text = CText("Connessione in corso....") & " " & elios.GetPortName()
				ResetDati()
			Else
				LblInfo.Text = elios.GetPortName & ": " & elios.GetSerialError
				Resetted = False
			End If
		Else
			' While a switch-over is pending the status label shows that instead of the fuel
			' state, and the stStato -1 early return below is not reached.
			If elios.stAttesaCommutazione = 1 Then
				LblStato.ForeColor = Color.Red
				tmpStr = CText("Attesa Commutazione")
				LblStato.Text = tmpStr
			Else

				' stStato -1 means off: data are reset, FormReset is set, and the routine returns
				' before RPM, indicators and LEDs are touched. Values 0 and 1 pick the petrol or
				' gas label, with the gas text chosen by stSETTipoAlimentazione.
				If elios.stStato = -1 Then
					LblStato.ForeColor = Color.DarkGray
					tmpStr = CText("Off")
					LblStato.Text = tmpStr
					ResetDati()
					FormReset = True
					Return
				End If
				If elios.stStato = 0 Then
					LblStato.ForeColor = Color.Red
					tmpStr = CText("Benzina")
					LblStato.Text = tmpStr
					FormReset = False
				ElseIf elios.stStato = 1 Then
					LblStato.ForeColor = Color.Blue

					If elios.stSETTipoAlimentazione = 0 Then
						tmpStr = CText("Gpl")
					Else
						tmpStr = CText("METANO")
					End If
					LblStato.Text = tmpStr
					FormReset = False
				End If

			End If


			TxtRpmMain.Text = elios.stGiri

			If elios.stOBD = 1 Then
				sp3.Visible = True
				' A negative stOBDType would be an invalid index into strOBDType, so the tooltip
				' is skipped. The tooltip is reset only when its text differs, so repeated
				' refreshes do not rewrite it.
				If elios.stOBDType >= 0 Then
					If (toolTip1.GetToolTip(sp3) = strOBDType(elios.stOBDType)) = False Then
						toolTip1.SetToolTip(sp3, strOBDType(elios.stOBDType))
					End If
				End If
				If elios.stMIL = 1 Then
					sp2.Visible = True
				Else
					sp2.Visible = False
				End If
			Else
				sp3.Visible = False
				sp2.Visible = False
			End If

			'SE RPM NON PRESENTE E SETTATO RILEVAMENTO
			If Not elios.stRPMPresent And PGAS.Settaggi.RPM_DaSegnale = True Then
				' Visible only when RPM is expected from the signal per PGAS settings but elios
				' reports none present.
				sp4.Visible = True
			Else
				sp4.Visible = False
			End If
			If elios.stNumErrori > 0 Then
				Sp1.Visible = True
			Else
				Sp1.Visible = False
			End If

			'inutile faccio lampeggiare i led visibili
			BlinkCounter += 1
			' The counter is incremented before this test, so it cycles 1 to 9 and then 0. The
			' loop below treats values 0 to 4 as the on half and 5 to 9 as the off half, giving a
			' ten-refresh blink period.
			If BlinkCounter = 10 Then
				BlinkCounter = 0
			End If
			If BlinkLed > 0 Then
				For I As Integer = 0 To 6
					If BlinkLed And CInt(2 ^ I) Then
						If BlinkCounter < 5 Then
							CMTSetLed(I + 1, 1)
						Else
							CMTSetLed(I + 1, 0)
						End If
					End If
				Next
			End If


			' LblBank2 turns red when stRPMSplit is 1 and otherwise copies LblBank1's colour, so
			' it follows any colour change made to LblBank1.
			If elios.stRPMSplit = 1 Then LblBank2.ForeColor = Color.Red Else LblBank2.ForeColor = LblBank1.ForeColor

			' Each active setting flag highlights its label green. Inactive ones go transparent,
			' so the highlight clears when the flag drops.
			If elios.stSETLEDSETAccellerazione Then LblStrAcc.BackColor = Color.Green Else LblStrAcc.BackColor = Color.Transparent
			If elios.stSETLEDSETOverboost Then LblStrBoost.BackColor = Color.Green Else LblStrBoost.BackColor = Color.Transparent
			If elios.stSETLEDSETRipristinoMinimo Then LblStrRMin.BackColor = Color.Green Else LblStrRMin.BackColor = Color.Transparent
			If elios.stSETLEDSETSalvavalvole Then LblStrSV.BackColor = Color.Green Else LblStrSV.BackColor = Color.Transparent
			If elios.stSETLEDSETTransitori Then LblStrTrans.BackColor = Color.Green Else LblStrTrans.BackColor = Color.Transparent


			' Everything below runs only when elios has raised stFlagShow. Clearing it here makes
			' later calls skip this part until the flag is set again, while the status and LED
			' logic above still runs on every call.
			If elios.stFlagShow = False Then Exit Sub
			elios.stFlagShow = False

			LblOBDV1.Text = elios.stIntegratoreBank1.ToString
			LblOBDV2.Text = elios.stIntegratoreBank2.ToString
			LblOBDL1.Text = elios.stIntegratoreLBank1.ToString
			LblOBDL2.Text = elios.stIntegratoreLBank2.ToString


			'SE LA CENTRALINA E' STATA Resettata
			If elios.ECURestarted = True Then
				' After an ECU restart the injector-prompt guard is cleared so the prompt can open
				' again, and MenuGetMap_Click runs instead of the rest of the refresh.
				isSettingShowed = False
				MenuGetMap_Click(Nothing, Nothing)
				Return
			End If

			'CONTROLLO SE C'è STATA UNA CONNESSIONE O DISCONNESSIONE
			If elios.FlagConnect = True Then
				' Each flag is reset before AbilitaMenu, so the menus are re-evaluated once per
				' connect or disconnect event.
				elios.FlagConnect = False
				AbilitaMenu()
			End If
			If elios.FlagDisconnect = True Then
				elios.FlagDisconnect = False
				AbilitaMenu()
			End If

			dato = CInt(elios.stTemperatura)
			grTemp.SetValues(dato, 0, 0, 0, 0, 0)
			' Pressure is scaled by 100 to an integer for the gauge, so 1.25 becomes 125. CInt
			' rounds halves to even.
			dato = CInt(elios.stPressione * 100)
			grPress.SetValues(dato)
			dato = CInt(elios.stBatt)
			grBatt.SetValues(dato)
			' Type 0 shows both lambda readings in volts (millivolts divided by 1000, so 450 gives
			' 0.45 V). Any other type reuses the same two labels for map pressure in bar and gas
			' temperature, swaps the caption labels and leaves grSonde untouched.
			If elios.stSETTipoAlimentazione = 0 Then
				Label1.Visible = True
				Label2.Visible = True
				Label3.Visible = False
				Label4.Visible = False
				LblLambda1.Text = Format((elios.stLambda1 / 1000), "#0.0#") & " V"
				LblLambda2.Text = Format((elios.stLambda2 / 1000), "#0.0#") & " V"
				grSonde.SetValues(elios.stLambda1, elios.stLambda2)
			Else
				Label1.Visible = False
				Label2.Visible = False
				Label3.Visible = True
				Label4.Visible = True
				LblLambda1.Text = Format((elios.stPressioneMap), "#0.0#") & " bar"
				LblLambda2.Text = Format((elios.stTemperaturaGas), "#0.0#") & " °C"
			End If
			TxtTempMain.Text = Format((elios.stTemperatura), "#0")
			TxtPressMain.Text = Format((elios.stPressione), "#0.0#")
			TxtBattMain.Text = Format((elios.stBatt), "#0.0#")

			' The injection bar and time go to the petrol or gas side according to stStato; both
			' use TempoBenzina times 10 and injector 0's MsBenzina. Any other state empties both
			' sides.
			If elios.stStato = 0 Then
				barraBenz.SetVal(elios.TempoBenzina * 10)
				TjBenz0.Text = Format((elios.Iniettori(0).MsBenzina), "#0.00#")
			ElseIf elios.stStato = 1 Then
				barraGpl.SetVal(elios.TempoBenzina * 10)
				TjGpl0.Text = Format((elios.Iniettori(0).MsBenzina), "#0.00#")
			Else
				barraBenz.SetVal(0)
				barraGpl.SetVal(0)
				TjBenz0.Text = ""
				TjGpl0.Text = ""
			End If
			showLivello()

			' LblInfo is rewritten on each flagged refresh. It shows the switch-over error while
			' waiting and is otherwise blank, unless injector type 0 replaces it with the
			' selection prompt.
			If elios.GetSerialPort <= 0 Then
				LblInfo.Text = CText("Connessione in corso....")
			Else
				If elios.stAttesaCommutazione Then
					LblInfo.Text = elios.GetErrOnComm
				Else
					LblInfo.Text = ""
				End If

				Dim strEcuVers As String = "Fmw ver. " + elios.VersFirmware
				LblEcuInfo.Text = strEcuVers
				Dim strEcuCalibrations As String = CText("Nr. Calibrazioni") & " " & elios.stCALNum
				' The last calibration date is appended only when at least one calibration is
				' recorded. Because + binds tighter than &, 2000 is added to stCALLastYY before
				' the text is joined.
				If (elios.stCALNum > 0) Then strEcuCalibrations = strEcuCalibrations & vbCr & CText("Ult. Calibr.") & "  " & elios.stCALLastDD & "-" & elios.stCALLastMM & "-" & elios.stCALLastYY + 2000
				LblEcuInfo2.Text = strEcuCalibrations
				Dim strEcuVersion As String = "S/N " & elios.VersHardware & "-" & elios.NumCentralina
				ToolStripStatusLabel2.Text = strEcuVersion

				If elios.stSETTipoIniettore = 0 Then
					LblInfo.Text = CText("Selezionare Tipo Iniettore")
				End If
			End If

			'MAIN TIMER
			LblTimerBenz.Text = elios.GetTempoBenzina
			LblTimerGpl.Text = elios.GetTempoGpl

			Try
				' CollIniettori keys are the Key numbers converted to strings, so ToString matches
				' them. An unknown type makes the lookup throw, and the Catch blanks the label in
				' red.
				Dim inj As ParamIniettore = CollIniettori(elios.stSETTipoIniettore.ToString)
				LblTipoInj.Text = inj.Name

				If elios.stSETTipoIniettore = 0 Then
					LblTipoInj.BackColor = Color.Red
					' Type 0 is the placeholder row. The selection dialog opens once, guarded by
					' isSettingShowed and skipped while elios.AttesaSetting is set; the guard is
					' cleared again only on an ECU restart.
					If isSettingShowed = False And elios.AttesaSetting = False Then
						LblTipoInj_Click(Nothing, Nothing)
						isSettingShowed = True
					End If
				Else
					LblTipoInj.BackColor = Color.YellowGreen
				End If
			Catch ex As Exception
				LblTipoInj.Text = ""
				LblTipoInj.BackColor = Color.Red
			End Try
		End If
	End Sub
	''' <summary>
	''' Converts elios.stADCLivello into a level step of 0, 25, 50, 75 or 100, lights LEDs 1 to 5
	''' accordingly, then sets status LEDs 6 and 7. Each half has its own empty Catch, so a failure
	''' in the level part stops its LED updates but the status part still runs.
	''' </summary>
	Private Sub showLivello()
		Dim TipAlim As Integer
		Dim RowFound As ParamLivello
		Dim ArrVal As Integer
		Dim value As Integer
		Dim v1, v2, v3, v4 As Integer
		Dim v5 As Integer
		Dim sgn As Integer

		Try

			TipAlim = CInt(elios.stSETTipoLivello)
			' A negative level type exits the whole routine, so the status LEDs are skipped as
			' well.
			If TipAlim < 0 Then
				Exit Sub
			End If
			' CollLivello is read by 1-based position, not by key. Rows were added with Key 1, 2,
			' ... in order, so type 0 selects the first row, and reordering SetupLivello changes
			' which row each stored type selects.
			RowFound = CollLivello.Item(TipAlim + 1)
			' The raw reading is divided by 4 and rounded; for example, 802 gives 200 because
			' 200.5 rounds to even.
			value = CInt(elios.stADCLivello / 4)


			' Value is read as hex by character position: chars 1-2, char 3 as the direction flag,
			' then four thresholds from chars 5-6, 7-8, 9-10 and 11-12. Char 4 is not read.
			v1 = CInt("&h" & Mid(RowFound.Value, 1, 2))
			sgn = CInt("&h" & Mid(RowFound.Value, 3, 1))
			If sgn = 0 Then
				v2 = CInt("&h" & Mid(RowFound.Value, 5, 2))
				v3 = CInt("&h" & Mid(RowFound.Value, 7, 2))
				v4 = CInt("&h" & Mid(RowFound.Value, 9, 2))
				v5 = CInt("&h" & Mid(RowFound.Value, 11, 2))
			Else
				' For a non-zero direction flag, the thresholds and the reading are all mirrored
				' as 256 minus the value. This turns a descending scale into an ascending one, so
				' the comparisons below stay the same; for example, a reading of 200 becomes 56.
				v2 = 256 - CInt("&h" & Mid(RowFound.Value, 5, 2))
				v3 = 256 - CInt("&h" & Mid(RowFound.Value, 7, 2))
				v4 = 256 - CInt("&h" & Mid(RowFound.Value, 9, 2))
				v5 = 256 - CInt("&h" & Mid(RowFound.Value, 11, 2))
				value = 256 - value
			End If

			' Later tests overwrite earlier ones, so the result is the highest threshold exceeded,
			' which assumes the thresholds ascend. With thresholds 20, 40, 60 and 80, a value of
			' 50 gives 50. A value equal to a threshold does not pass it.
			ArrVal = 0
			If value > v2 Then ArrVal = 25
			If value > v3 Then ArrVal = 50
			If value > v4 Then ArrVal = 75
			If value > v5 Then ArrVal = 100

			' Step 0 lights LED 1 alone. Each higher step lights LED 2 plus one more LED, so step
			' 100 lights LEDs 2 to 5.
			If ArrVal = 0 Then
				CMTSetLed(1, 1)
				CMTSetLed(2, 0)
				CMTSetLed(3, 0)
				CMTSetLed(4, 0)
				CMTSetLed(5, 0)
			End If
			If ArrVal = 25 Then
				CMTSetLed(1, 0)
				CMTSetLed(2, 1)
				CMTSetLed(3, 0)
				CMTSetLed(4, 0)
				CMTSetLed(5, 0)
			End If
			If ArrVal = 50 Then
				CMTSetLed(1, 0)
				CMTSetLed(2, 1)
				CMTSetLed(3, 1)
				CMTSetLed(4, 0)
				CMTSetLed(5, 0)
			End If
			If ArrVal = 75 Then
				CMTSetLed(1, 0)
				CMTSetLed(2, 1)
				CMTSetLed(3, 1)
				CMTSetLed(4, 1)
				CMTSetLed(5, 0)
			End If
			If ArrVal = 100 Then
				CMTSetLed(1, 0)
				CMTSetLed(2, 1)
				CMTSetLed(3, 1)
				CMTSetLed(4, 1)
				CMTSetLed(5, 1)
			End If

		Catch ex As Exception

		End Try

		Try
			'Gestisco i led di stato
			If elios.stLedSet = 1 Then
				CMTSetLed(7, 1)
				BlinkLed = 0
				CMTBlinkLed(6)
			Else
				If elios.stStato = 0 Then
					CMTSetLed(6, 1)
					If elios.stAttesaCommutazione = 0 Then CMTSetLed(7, 0)

				Else
					CMTSetLed(6, 0)
					CMTSetLed(7, 1)
				End If
				If elios.stAttesaCommutazione = 0 Then
					BlinkLed = 0
				Else
					CMTBlinkLed(7)
				End If
			End If

		Catch ex As Exception

		End Try

	End Sub
	''' <summary>
	''' Rebuilds CollIniettori from fixed rows. Row 0 is the placeholder whose name comes from
	''' CText, and AggiornaDati treats it as no injector chosen.
	''' </summary>
	Private Sub SetupIniettori()
		CollIniettori.Clear()

		tmpStr = CText("Selezionare Tipo Iniettore")

		Dim ParIniettore As ParamIniettore


		ParIniettore.Name = tmpStr
		ParIniettore.Key = 0
		ParIniettore.SpeedUp = 3
		ParIniettore.DutyCycle = 35
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0

		' Collection keys are strings, so the numeric Key is stored as text and AggiornaDati must
		' look it up with stSETTipoIniettore.ToString.
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "VALTEK TYPE 30"
		ParIniettore.Key = 1
		ParIniettore.SpeedUp = 4
		ParIniettore.DutyCycle = 35
		ParIniettore.DeltaIniettore = 10
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "MATRIX XJ 322"
		ParIniettore.Key = 2
		ParIniettore.SpeedUp = 3
		ParIniettore.DutyCycle = 37
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "MATRIX HD 344"
		ParIniettore.Key = 3
		ParIniettore.SpeedUp = 1.5
		ParIniettore.DutyCycle = 41
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 1
		ParIniettore.DutySpeedUp = 5
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "MATRIX HD 544"
		ParIniettore.Key = 4
		ParIniettore.SpeedUp = 3
		ParIniettore.DutyCycle = 39
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "EIS "
		ParIniettore.Key = 5
		ParIniettore.SpeedUp = 4
		ParIniettore.DutyCycle = 35
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "RAIL IG1 APACHE "
		ParIniettore.Key = 6
		ParIniettore.SpeedUp = 4
		ParIniettore.DutyCycle = 36
		ParIniettore.DeltaIniettore = 10
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "RAIL IG3 HORIZON"
		ParIniettore.Key = 7
		ParIniettore.SpeedUp = 4
		ParIniettore.DutyCycle = 20
		ParIniettore.DeltaIniettore = 5
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		' SpeedupPwm and DutySpeedUp are not assigned for this row, so it keeps the values set for
		' the previous row (both 0).
		ParIniettore.Name = "RAIL IG5 NOUMEA"
		ParIniettore.Key = 8
		ParIniettore.SpeedUp = 5
		ParIniettore.DutyCycle = 35
		ParIniettore.DeltaIniettore = 10
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "MATRIX XJ 522"
		ParIniettore.Key = 9
		ParIniettore.SpeedUp = 3
		ParIniettore.DutyCycle = 34
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)

		ParIniettore.Name = "MATRIX XJ 544"
		ParIniettore.Key = 10
		ParIniettore.SpeedUp = 3
		ParIniettore.DutyCycle = 37
		ParIniettore.DeltaIniettore = 0
		ParIniettore.SpeedupPwm = 0
		ParIniettore.DutySpeedUp = 0
		CollIniettori.Add(ParIniettore, ParIniettore.Key)


	End Sub
	''' <summary>
	''' Rebuilds CollLivello. showLivello reads it by position, so row order, not the Key value,
	''' decides which stored type each row serves, and each Value is parsed there as hex fields.
	''' </summary>
	Public Sub SetupLivello()
		CollLivello.Clear()

		Dim ParLivello As ParamLivello

		ParLivello.Name = "STARGAS 0-5V"
		ParLivello.Key = 1
		ParLivello.Value = "000034669AD0"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "STARGAS 0-90R"
		ParLivello.Key = 2
		ParLivello.Value = "01010B172637"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "BRC 0-90R"
		ParLivello.Key = 3
		ParLivello.Value = "02010B172637"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "LANDI 1060"
		ParLivello.Key = 4
		ParLivello.Value = "03021D40569B"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM 2014"
		ParLivello.Key = 5
		ParLivello.Value = "0412C9AD8538"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM 2016"
		ParLivello.Key = 6
		ParLivello.Value = "05125A36220F"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM 02200"
		ParLivello.Key = 7
		ParLivello.Value = "0601101B2C3A"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEU02204"
		ParLivello.Key = 8
		ParLivello.Value = "0712C9AC8438"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEU02205"
		ParLivello.Key = 9
		ParLivello.Value = "08021D40569B"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEU02206"
		ParLivello.Key = 10
		ParLivello.Value = "09125A36230F"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEU02207"
		ParLivello.Key = 11
		ParLivello.Value = "0A12CEBAA48E"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEU02208"
		ParLivello.Key = 12
		ParLivello.Value = "0B12CEBAA58F"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SERU2201"
		ParLivello.Key = 13
		ParLivello.Value = "0C026BD6D6D6"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "ICOM SEC2006"
		ParLivello.Key = 14
		ParLivello.Value = "0D125935220F"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "SCHRAMIFA Type L7"
		ParLivello.Key = 15
		ParLivello.Value = "0E011926323C"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "AEB 0-90R 105"
		ParLivello.Key = 16
		ParLivello.Value = "0F020F1D2E3C"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "AEB 0-90R 130"
		ParLivello.Key = 17
		ParLivello.Value = "1002111D2B39"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "AEB 1050"
		ParLivello.Key = 18
		ParLivello.Value = "1112C4A17630"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "LOVATO"
		ParLivello.Key = 19
		ParLivello.Value = "1212CEBAA48E"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "EMER MTV51034"
		ParLivello.Key = 20
		ParLivello.Value = "1312B9A1732E"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "EMER MTV51034-V"
		ParLivello.Key = 21
		ParLivello.Value = "140214304C6D"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "EMER MTV51084"
		ParLivello.Key = 22
		ParLivello.Value = "15010E182A3A"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "STARGAS 90-0R"
		ParLivello.Key = 23
		ParLivello.Value = "16113726170B"
		ParLivello.TipoAlimentazione = 0
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "SENSATA 55PP31-01"
		ParLivello.Key = 24
		ParLivello.Value = "170039517090"
		ParLivello.TipoAlimentazione = 1
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "SENSATA 55PP32-01"
		ParLivello.Key = 25
		ParLivello.Value = "170039517090"
		ParLivello.TipoAlimentazione = 1
		CollLivello.Add(ParLivello, ParLivello.Key)

		ParLivello.Name = "AEB"
		ParLivello.Key = 26
		ParLivello.Value = "170039517090"
		ParLivello.TipoAlimentazione = 1
		CollLivello.Add(ParLivello, ParLivello.Key)
	End Sub

	''' <summary>
	''' FormInClosing is set before Close so it is already true while the closing events run.
	''' </summary>
	Private Sub PicClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		FormInClosing = True
		Me.Close()
	End Sub

	''' <summary>
	''' Both menu entries open the print dialog modally, and Using disposes it once ShowDialog
	''' returns.
	''' </summary>
	Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click, MenuPrint.Click
		Using tmpFrm As New FrmStampa()
			tmpFrm.ShowDialog()
		End Using
	End Sub

	Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

	End Sub

	''' <summary>
	''' Reads and shows the error list, then optionally clears it. The form timer and elios's timer
	''' are stopped around each exchange and restarted afterwards, with 500 ms pauses.
	''' </summary>
	Private Sub Sp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sp1.Click
		'mostro gli errori
		Dim esci As Boolean = False
		If esci = True Then Exit Sub
		Dim numtentativi As Integer = 0

		'Stoppo il Timer
		TimerMain.Enabled = False
		elios.StopTimer()
		System.Threading.Thread.Sleep(500)
		elios.AttesaErrori = True

		' Polls up to five times, 500 ms apart, until elios.AttesaErrori is no longer True. After
		' the fifth failed try the user is asked: Yes resets the counter for five more tries,
		' while No ends the loop and the current stStrError is shown anyway.
		While (elios.AttesaErrori = True And numtentativi < 5)
			elios.LeggiErrori()
			System.Threading.Thread.Sleep(500)
			numtentativi += 1
			If numtentativi = 5 And elios.AttesaErrori = True Then
				esci = (MsgBox(CText("Lettura dati fallita.Riprovare ?"), MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
				If esci = True Then numtentativi = 0
			End If
		End While

		' Timers restart before the dialog opens, so live updates continue while FrmErrori is
		' shown.
		elios.StarTimer()
		TimerMain.Enabled = True
		FrmErrori.SetStringErrors(elios.stStrError)
		System.Threading.Thread.Sleep(500)


		FrmErrori.SetErrors(elios.stStrError)
		FrmErrori.ShowDialog()

		'se ha scelto di cancellare gli errori
		If FrmErrori.DoClear = False Then Exit Sub
		' Clearing runs only when the dialog reports DoClear. CancellaErrori is sent once with the
		' timers stopped, without the retry loop used for reading.
		numtentativi = 0
		elios.StopTimer()
		TimerMain.Enabled = False
		System.Threading.Thread.Sleep(500)

		elios.AttesaErrori = True
		elios.CancellaErrori()
		elios.StarTimer()
		TimerMain.Enabled = True
	End Sub

End Class
