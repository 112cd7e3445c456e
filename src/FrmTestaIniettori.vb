''' <summary>
''' Passes five form control values to FrmMain.elios.SettaIniettore, stopping its timer first and
''' restarting it afterwards.
''' </summary>
Public Class FrmTestaIniettori

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FrmMain.elios.StopTimer()
        ' Half-second pauses on each side of the call block the UI thread for about one second in
        ' total.
        Threading.Thread.Sleep(500)
        ' CInt rounds both duty values to integers with banker's rounding, so 2.5 becomes 2; the
        ' other three values pass through unconverted.
        FrmMain.elios.SettaIniettore(1, TxtSpeedup.Value, CInt(TxtDuty.Value), TxtDelta.Value, TxtSpeedPwm.Value, CInt(TxtDutyPwm.Value))
        Threading.Thread.Sleep(500)
        FrmMain.elios.StarTimer()
    End Sub
End Class
