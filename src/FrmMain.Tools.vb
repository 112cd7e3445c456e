' Holds the main form's menu and label handlers for device tools: firmware update, OBD and serial
' dialogs, calibration reading, ECU reset and format, language change and exit. Most device
' actions stop both TimerMain and the elios timer, wait, call one elios method, then restart both
' timers; several then call elios.Disconnect. The firmware handler puts the unit into bootloader
' mode and flashes it in the same click, and BootFlag stops it from running twice at once.
Imports Microsoft.VisualBasic.Strings
Imports System.Threading
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a control's name and its position and size, all stored as strings.
    ''' </summary>
    Public Structure FComp
        Public Name As String
        Public Left As String
        Public Top As String
        Public Width As String
        Public Height As String
    End Structure

    Private Sub MenuItem6_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim MessageText As String
        Dim answer As String

        ' BootFlag guards against re-entry and is cleared on every exit path below, so a second
        ' click while an update runs does nothing.
        If BootFlag = True Then Exit Sub

        BootFlag = True
        MessageText = CText("Update firmware")
        ' The style flags OkCancel (1) plus AbortRetryIgnore (2) add up to 3, which is the
        ' Yes/No/Cancel button set, so only Yes continues.
        If Not MsgBox(MessageText, MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
            BootFlag = False
            Exit Sub
        End If
        OParDialog.Title = "Aggiornamento Firmware"
        OParDialog.Filter = "Firmware Elios|*.fmw"
        OParDialog.DefaultExt = "fmw"
        If Not OParDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BootFlag = False
            Exit Sub
        End If
        ' The extension is checked only when the name has one; .fmw and .s19 continue and any
        ' other extension aborts.
        If IO.Path.HasExtension(OParDialog.FileName) = True Then
            answer = LCase(IO.Path.GetExtension(OParDialog.FileName))
            If answer = ".fmw" Then
            ElseIf answer = ".s19" Then
            Else
                MsgBox(CText("File non valido"))
                BootFlag = False
                Exit Sub
            End If
        End If

        ResetDati()
        ' When the unit is not in bootloader mode, RunBootloader is sent every 500 ms, at most 3
        ' times, until AttesaBoot becomes False.
        If elios.stBootloader = False Then
            Dim count As Integer
            count = 0
            Cursor = Cursors.WaitCursor
            TimerMain.Enabled = False
            elios.StopTimer()
            Thread.Sleep(500)
            elios.AttesaBoot = True
            While (elios.AttesaBoot = True And count < 3)
                elios.RunBootloader()
                Thread.Sleep(500)
                count += 1
            End While
            TimerMain.Enabled = True
            elios.StarTimer()
            Cursor = Cursors.Default
            FlagReload = True
        End If
        ' This is tested again after the block above, so if that block left the unit in bootloader
        ' mode, flashing goes ahead in the same click.
        If elios.stBootloader = True Then
            Dim count As Integer
            count = 0
            Cursor = Cursors.WaitCursor
            TimerMain.Enabled = False
            elios.StopTimer()
            Thread.Sleep(500)
            elios.AttesaFirmware = True
            ' InvioFirmware is retried every 500 ms, at most 10 times (about 5 s), until
            ' AttesaFirmware becomes False. The image is then sent from the chosen file.
            While (elios.AttesaFirmware = True And count < 10)
                elios.InvioFirmware()
                Thread.Sleep(500)
                count += 1
            End While
            Thread.Sleep(1000)
            Cursor = Cursors.Default
            ' On success the bootloader state is cleared and the link is disconnected. The timers
            ' restart whatever the result.
            If elios.AggiornaFirmware(OParDialog.FileName) = True Then
                elios.stBootloader = False
                FlagReload = True
                elios.Disconnect()
                Thread.Sleep(1000)
            End If
            TimerMain.Enabled = True
            elios.StarTimer()
        End If
        BootFlag = False
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the sp3 button. Both timers stay stopped while the OBD dialog is
    ''' open, because ShowDialog blocks until it closes.
    ''' </summary>
    Private Sub AvviaOBD()
        TimerMain.Enabled = False
        elios.StopTimer()
        My.Forms.FrmOBD.ShowDialog()
        elios.StarTimer()
        TimerMain.Enabled = True
    End Sub
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        AvviaOBD()
    End Sub

    Private Sub sp3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sp3.Click
        AvviaOBD()
    End Sub
    ''' <summary>
    ''' The link is disconnected after the serial dialog closes and the timers restart.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        TimerMain.Enabled = False
        elios.StopTimer()
        My.Forms.FrmSerial.ShowDialog()
        TimerMain.Enabled = True
        elios.StarTimer()
        elios.Disconnect()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        CreaFileFirmware()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        My.Forms.FrmAboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends the range 10 to 220, with a one-second pause before and after while both timers are
    ''' stopped.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        TimerMain.Enabled = False
        elios.StopTimer()
        Thread.Sleep(1000)
        elios.SetRangeElettrovalvole(10, 220)
        Thread.Sleep(1000)
        TimerMain.Enabled = True
        elios.StarTimer()
        elios.Disconnect()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        ShowForm(5, True)
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Dim startTime As Date
        Cursor = Cursors.WaitCursor
        startTime = Now
        ' Waits at most 5 seconds for stTotalLife to become non-zero. DoEvents keeps messages and
        ' timer ticks running meanwhile. DateDiff counts whole seconds, so the wait ends once 5
        ' whole seconds have passed.
        While (elios.stTotalLife = 0 And DateDiff(DateInterval.Second, startTime, Now) < 5)
            Application.DoEvents()
        End While
        TimerMain.Enabled = False
        elios.StopTimer()
        Thread.Sleep(1000)
        elios.LeggiNumCalibr()
        Thread.Sleep(1000)
        TimerMain.Enabled = True
        elios.StarTimer()
        Cursor = Cursors.Default
        My.Forms.FrmLavoro.ShowDialog()
    End Sub

    Private Sub LblTipoInj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTipoInj.Click
        ' Selects the first settings tab before the settings view is opened.
        FSettaggi.TabControl1.SelectedIndex = 0
        LbSettaggi_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The timer panel and its four labels all open the same work-counter view as MenuItem15.
    ''' </summary>
    Private Sub PanelTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelTimer.Click, LblTGpl.Click, LblTBenz.Click, LblTimerBenz.Click, LblTimerGpl.Click
        MenuItem15_Click(sender, e)
    End Sub
    Private Sub MenuItem23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        ' Only a Yes answer resets the ECU. The link is disconnected afterwards.
        If Not MsgBox(CText("ParametriFabbrica"), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then Return
        elios.StopTimer()
        TimerMain.Enabled = False
        Thread.Sleep(500)
        elios.ResettaECU()
        elios.StarTimer()
        elios.Disconnect()
        TimerMain.Enabled = True
    End Sub
    Private Sub MenuUscita_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuUscita.Click
        ' FormInClosing is set before Close(), so it is already True while the form's closing
        ' events run.
        FormInClosing = True
        Close()
    End Sub
    Private Sub MenuTedesco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTedesco.Click
        ' The language changes only when it differs from the current one, but the visible form is
        ' redrawn in every case.
        If Not LanguageSelected = "de" Then
            CambiaLingua("de")
        End If
        ShowForm(FormVisibile, True)
    End Sub
    Private Sub FrmMain_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub FrmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub sp3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sp3.MouseHover
        ' Clears every tooltip on the form whenever the pointer rests on sp3.
        Me.toolTip1.RemoveAll()
    End Sub

    Private Sub PicBatt_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same stop, wait 500 ms, act, restart and disconnect sequence as the ECU reset, but calls
    ''' FormattaECU.
    ''' </summary>
    Private Sub MenuItem24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        elios.StopTimer()
        TimerMain.Enabled = False
        Thread.Sleep(500)
        elios.FormattaECU()
        elios.StarTimer()
        elios.Disconnect()
        TimerMain.Enabled = True
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        FrmTestaIniettori.ShowDialog()
    End Sub

    Private Sub LbUscita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbUscita.Click
        FormInClosing = True
        Close()
    End Sub

    Private Sub LblOBDL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblOBDL1.Click

    End Sub

    Private Sub LblBank1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblBank1.Click

    End Sub

    Private Sub PanelObd_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelObd.Paint

    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        If Not MsgBox(CText("MsgResetParametri"), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then Return
        ' Raises AttesaReset and then opens the settings view.
        elios.AttesaReset = True
        LbSettaggi_Click(sender, e)
    End Sub

End Class
