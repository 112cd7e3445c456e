' Event handlers for the settings form, most of which only mark that something changed by
' resetting CntMod to 0, raising FlagMod and stamping DateMod. A few handlers also enforce rules
' between paired values: a lower value is clamped so it never exceeds its partner, and the
' hot-switch value never drops below TxtTempMin. Choosing the supply type in CmbTipoGas locks or
' unlocks the gas sensor combos, stores the type on FrmMain.elios and then refills the sensor
' lists. Two grids of correction text boxes, TxCorrTemp1–10 and TxCorrPress1–14, accept only
' numeric keystrokes and move focus to the next box when Return is pressed. FComp and CEmergenza
' are small value holders.
Partial Public Class FrmSettaggi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every field is a String, including position and size, so the numbers must be converted
    ''' before they are used as coordinates.
    ''' </summary>
    Public Structure FComp
        Dim Name, Left, Top, Width, Height, Parent As String
    End Structure

    Private Sub TxtTempStrategia_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtTempStrategia.ValueChanged
        ' This three-step pattern repeats in nearly every handler below: the counter goes back to
        ' zero, the flag is raised and the current time is recorded.
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbObdType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbObdType.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TabControl1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TabControl1.KeyDown
        ' F12 counts only when Shift and Control are both held and nothing else. The equality test
        ' means Ctrl+Shift+Alt+F12 does not match.
        If e.KeyCode = Keys.F12 Then
            If Control.ModifierKeys = (Keys.Shift Or Keys.Control) Then
                Panel16.Visible = True
            End If
        End If
    End Sub

    Private Sub TxtFGPress_ValueChanged(sender As System.Object, e As System.EventArgs)
        ' Keeps TxtFGErr at or below TxtFGPress. For example, Press 50 and Err 60 makes Err 50. If
        ' the assignment raises ValueChanged again, the re-check sees equal values and stops.
        If (TxtFGPress.Value < TxtFGErr.Value) Then
            TxtFGErr.Value = TxtFGPress.Value
        End If

        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtFGErr_ValueChanged(sender As System.Object, e As System.EventArgs)
        ' This is the same cap seen from the other side: raising Err above Press pulls it straight
        ' back down to Press.
        If (TxtFGPress.Value < TxtFGErr.Value) Then
            TxtFGErr.Value = TxtFGPress.Value
        End If

        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtFGTime_ValueChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtRpmMult_ValueChanged_1(sender As System.Object, e As System.EventArgs) Handles TxtRpmMult.ValueChanged
        ' The multiplier goes into the library settings as soon as it changes. Convert.ToInt32
        ' rounds halves to the even number, so 2.5 becomes 2 and 3.5 becomes 4.
        Librearia.PGAS.Settaggi.RPM_Moltiplicatore = Convert.ToInt32(TxtRpmMult.Value)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub ChkContributo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkContributo.CheckedChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContrRPMMin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtContrRPMMin.ValueChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContrRPMMax_ValueChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContrTInjMin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtContrTInjMin.ValueChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContrTBenz_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtContrTBenz.ValueChanged
        ' Lowering TBenz drags Scompenso down with it. For example, TBenz 10 lowered to 6 with
        ' Scompenso 8 leaves Scompenso at 6.
        If (TxtContrTBenz.Value < TxtContrScompenso.Value) Then
            TxtContrScompenso.Value = TxtContrTBenz.Value
        End If

        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContrScompenso_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtContrScompenso.ValueChanged
        ' Raising Scompenso above TBenz snaps it back to TBenz, so Scompenso never exceeds TBenz.
        If (TxtContrTBenz.Value < TxtContrScompenso.Value) Then
            TxtContrScompenso.Value = TxtContrTBenz.Value
        End If

        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContribIsteresi_ValueChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbTipoGas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' Until flagLoaded is true, changing the index neither resets the sensors nor writes the
        ' supply type.
        If Not flagLoaded Then Return
        ' Index 0 forces all three gas sensor combos to their first entry and disables them. Any
        ' other index only re-enables them and keeps their current selections.
        If CmbTipoGas.SelectedIndex = 0 Then
            CmbSensTempGas.SelectedIndex = 0
            CmbSensTempGas.Enabled = False
            CmbSensPress.SelectedIndex = 0
            CmbSensPress.Enabled = False
            CmbSensPressGas.SelectedIndex = 0
            CmbSensPressGas.Enabled = False
        Else
            CmbSensTempGas.Enabled = True
            CmbSensPress.Enabled = True
            CmbSensPressGas.Enabled = True
        End If

        ' The raw index is stored, so the order of items in CmbTipoGas must match the values
        ' stSETTipoAlimentazione expects. The five refill routines run after the store.
        FrmMain.elios.stSETTipoAlimentazione = CmbTipoGas.SelectedIndex
        CbLivello()
        CbSensoreTemperatura()
        CbSensoreTemperaturaGas()
        CbSensorePressione()
        CbSensorePressioneGas()
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbLivello_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles CmbLivello.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbSensTemp_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbSensTempGas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbSensPress_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbSensPressGas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub ChkStartStop_CheckedChanged(sender As System.Object, e As System.EventArgs)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub LblFGPress_Click(sender As System.Object, e As System.EventArgs) Handles LblFGPress.Click

    End Sub

    Private Sub TxCorrTemp1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles _
            TxCorrTemp1.KeyDown, TxCorrTemp9.KeyDown,
            TxCorrTemp8.KeyDown,
            TxCorrTemp7.KeyDown, TxCorrTemp6.KeyDown,
            TxCorrTemp5.KeyDown, TxCorrTemp4.KeyDown, TxCorrTemp3.KeyDown,
            TxCorrTemp2.KeyDown, TxCorrTemp10.KeyDown
        Dim Str As String = CType(sender, TextBox).Text
        ' The box number comes from the name suffix, for example "TxCorrTemp7" gives 7. A name
        ' without a numeric suffix makes Integer.Parse throw FormatException.
        Dim NomeBox As Integer = Integer.Parse(CType(sender, TextBox).Name.Substring("TxCorrTemp".Length))
        ' The next box is looked up among TxCorrTemp1's parent's controls, so all ten boxes must
        ' sit in that same container or the lookup returns Nothing.
        Dim ctrl As Control = TxCorrTemp1.Parent
        ' Return on boxes 1 to 9 jumps to the next one, for example 3 goes to TxCorrTemp4. Box 10
        ' is the last, so focus stays there and does not wrap.
        If e.KeyCode = Keys.Return And NomeBox < 10 Then
            Dim NewName As String
            NewName = "TxCorrTemp" & (NomeBox + 1).ToString
            Dim newtbox As TextBox = CType(ctrl.Controls(NewName), TextBox)
            ' Marking the key handled keeps the text box from processing the Return itself after
            ' focus has moved.
            e.Handled = True
            newtbox.Focus()
        End If
        ' Every Return, including on the last box, records a change. Here DateMod is set two
        ' seconds ahead of now, while the other handlers stamp the current time.
        If e.KeyCode = Keys.Return Then
            CntMod = 0 : FlagMod = True
            DateMod = Now.AddSeconds(2)
        End If
    End Sub

    Private Sub TxCorrPress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles _
            TxCorrPress1.KeyDown, TxCorrPress9.KeyDown,
            TxCorrPress8.KeyDown, TxCorrPress7.KeyDown,
            TxCorrPress6.KeyDown, TxCorrPress5.KeyDown,
            TxCorrPress4.KeyDown, TxCorrPress3.KeyDown,
            TxCorrPress2.KeyDown, TxCorrPress14.KeyDown, TxCorrPress13.KeyDown,
            TxCorrPress12.KeyDown, TxCorrPress11.KeyDown,
            TxCorrPress10.KeyDown
        Dim Str As String = CType(sender, TextBox).Text
        ' The same name-suffix scheme applies here, for example "TxCorrPress12" gives 12.
        Dim NomeBox As Integer = Integer.Parse(CType(sender, TextBox).Name.Substring("TxCorrPress".Length))
        Dim ctrl As Control = TxCorrPress1.Parent
        ' The pressure grid has 14 boxes, so Return moves on from boxes 1 to 13, and box 14 keeps
        ' focus.
        If e.KeyCode = Keys.Return And NomeBox < 14 Then
            Dim NewName As String
            NewName = "TxCorrPress" & (NomeBox + 1).ToString
            Dim newtbox As TextBox = CType(ctrl.Controls(NewName), TextBox)
            e.Handled = True
            newtbox.Focus()
        End If
        ' As in the temperature grid, the change time is placed two seconds ahead on every Return.
        If e.KeyCode = Keys.Return Then
            CntMod = 0 : FlagMod = True
            DateMod = Now.AddSeconds(2)
        End If
    End Sub

    Private Sub TxCorrTemp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles  _
        TxCorrTemp1.KeyPress, TxCorrTemp2.KeyPress,
        TxCorrTemp3.KeyPress, TxCorrTemp4.KeyPress, TxCorrTemp5.KeyPress,
        TxCorrTemp6.KeyPress, TxCorrTemp7.KeyPress,
        TxCorrTemp8.KeyPress, TxCorrTemp9.KeyPress, TxCorrTemp10.KeyPress
        Dim StrTbox As String = CType(sender, TextBox).Text
        ' Only digits, the minus sign and Backspace (code 8) get through. Every other character is
        ' swallowed by setting Handled. This filters keystrokes only, not pasted text.
        If (Char.IsDigit(e.KeyChar) = True Or e.KeyChar = "-") Or
           Asc(e.KeyChar) = 8 Then
            ' Typing "-" into a box that already has text clears it first, so the minus lands at
            ' the start. For example, "12" followed by "-" leaves "-".
            If e.KeyChar = "-" AndAlso StrTbox.Length > 0 Then
                CType(sender, TextBox).Text = ""
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxCorrPress1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles  _
        TxCorrPress14.KeyPress,
        TxCorrPress13.KeyPress,
        TxCorrPress12.KeyPress,
        TxCorrPress11.KeyPress, TxCorrPress10.KeyPress,
        TxCorrPress9.KeyPress,
        TxCorrPress8.KeyPress, TxCorrPress7.KeyPress,
        TxCorrPress6.KeyPress, TxCorrPress5.KeyPress,
        TxCorrPress4.KeyPress, TxCorrPress3.KeyPress,
        TxCorrPress2.KeyPress, TxCorrPress1.KeyPress
        Dim StrTbox As String = CType(sender, TextBox).Text
        ' This is the same keystroke filter as the temperature grid: digits, minus and Backspace
        ' only.
        If (Char.IsDigit(e.KeyChar) = True Or e.KeyChar = "-") Or _
           Asc(e.KeyChar) = 8 Then
            ' A minus typed into a non-empty pressure box also wipes the existing text before the
            ' sign is inserted.
            If (e.KeyChar = "-" AndAlso StrTbox.Length > 0) Then
                CType(sender, TextBox).Text = ""
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CmbRpm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbRpm.SelectedIndexChanged
        ' Index 1 disables TxtRpmTime, and every other index enables it. IIf returns Object, which
        ' is converted to Boolean on assignment.
        TxtRpmTime.Enabled = IIf(CmbRpm.SelectedIndex = 1, False, True)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbFineGas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbFineGas.SelectedIndexChanged
        ' Index 1 shows Panel16 and any other index hides it, which also hides the panel after the
        ' F12 shortcut has revealed it.
        Panel16.Visible = IIf(CmbFineGas.SelectedIndex = 1, True, False)
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbAnticipo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbAnticipo.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub ChkCorrTemp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkCorrTemp.CheckedChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbMixFull_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbMixFull.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbOBD_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbOBD.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbObdErrori_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbObdErrori.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub ChkCorrPress_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkCorrPress.CheckedChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtContribIsteresi_ValueChanged_1(sender As System.Object, e As System.EventArgs) Handles TxtContribIsteresi.ValueChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbRipristino_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles CmbRipristino.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtRipristinoMin_ValueChanged_1(sender As System.Object, e As System.EventArgs) Handles TxtRipristinoMin.ValueChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxCorrTemp1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxCorrTemp1.TextChanged

    End Sub

    Private Sub LbCorrTemp1_Click(sender As System.Object, e As System.EventArgs) Handles LbCorrTemp1.Click

    End Sub

    Private Sub LbCorrTemp9_Click(sender As System.Object, e As System.EventArgs) Handles LbCorrTemp9.Click

    End Sub

    Private Sub ChkSV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkSV.CheckedChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbLedSet_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbLedSet.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbStartStop_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbStartStop.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbCommCaldo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbCommCaldo.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub TxtCommCaldo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtCommCaldo.ValueChanged
        ' TxtCommCaldo is kept at or above TxtTempMin. For example, a minimum of 20 with 15
        ' entered results in 20. The check runs only when TxtCommCaldo itself changes.
        If TxtCommCaldo.Value < TxtTempMin.Value Then
            TxtCommCaldo.Value = TxtTempMin.Value
        End If
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    Private Sub CmbEmergenza_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbEmergenza.SelectedIndexChanged
        CntMod = 0 : FlagMod = True : DateMod = Now
    End Sub

    ''' <summary>
    ''' Pairs a display text with a number of seconds. ToString returns the text, so a list or combo
    ''' box holding these objects shows the text while the seconds travel with the item.
    ''' </summary>
    Public Class CEmergenza
        Private _text As String
        Private _numsec As Integer

        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal Value As String)
                _text = Value
            End Set
        End Property

        Public Property NumSec() As Integer
            Get
                Return _numsec
            End Get
            Set(ByVal Value As Integer)
                _numsec = Value
            End Set
        End Property

        ''' <summary>
        ''' If Text was never set, this returns Nothing, and a list control shows an empty entry for
        ''' that item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

End Class
