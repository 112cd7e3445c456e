''' <summary>
''' Advanced > N° Seriale: gives the control unit a new serial number, the hardware code and the unit
''' number that its probe reply carries.
''' </summary>
Public Class FrmSerial

    Private Sub FrmSerial_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = CText("N° Seriale")
        LblHardware.Text = CText("Hardware")
        LblNumero.Text = CText("Numero centralina")
        BtnScrivi.Text = CText("Scrivi")
        BtnEsci.Text = CText("Esci")
        TxtHardware.Text = FrmMain.elios.VersHardware
        TxtNumero.Text = FrmMain.elios.NumCentralina.ToString
    End Sub

    Private Sub BtnScrivi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnScrivi.Click
        ' The hardware code is 8 characters and the unit number fits 8 hex digits.
        If TxtHardware.Text.Trim.Length <> 8 OrElse Not IsNumeric(TxtNumero.Text) OrElse Val(TxtNumero.Text) < 0 OrElse Val(TxtNumero.Text) > UInteger.MaxValue Then
            MsgBox(CText("Numero di serie non valido"), MsgBoxStyle.Exclamation)
            Return
        End If
        FrmMain.elios.ScriviSeriale(TxtHardware.Text.Trim, CLng(TxtNumero.Text))
        Me.Close()
    End Sub

    Private Sub BtnEsci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEsci.Click
        Me.Close()
    End Sub
End Class
