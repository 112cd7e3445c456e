' Collects a recipient, subject, message and one attachment file, then passes them to InviaMail.
' The file picker shows the chosen file's short name in TxFile.Text and keeps its full path in
' TxFile.Tag, which is what gets sent; the clear button resets both. The confirm handler checks
' the fields before sending and closes the form afterwards. All visible captions pass through
' CText on load.
Imports System.IO
Public Class Frmemail

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim r As DialogResult
        OpenFileDialog1.Filter = "File Pegasus|*.pgs|Firmware Pegasus|*.fmw"
        OpenFileDialog1.FileName = "*.pgs"
        r = OpenFileDialog1.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            Dim inf As New FileInfo(OpenFileDialog1.FileName)
            TxFile.Text = inf.Name
            ' Tag holds the full path, and the send step reads it instead of the displayed name.
            TxFile.Tag = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TxFile.Text = ""
        TxFile.Tag = ""
    End Sub

    Private Sub Frmemail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CText("Invia e-mail")
        Lb1.Text = CText("Invia e-mail")
        Call TextButton(CText("Invia"), imgConferma, False)
        Call TextButton(CText("Annulla"), ImgChiudi, False)
        LbDest.Text = CText("Invia A")
        LbOggetto.Text = CText("Oggetto")
        LbMessaggio.Text = CText("Messaggio")
    End Sub

    Private Sub imgConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgConferma.Click
        Dim Mssmail As String = ""
        Dim mailA As String = ""
        mailA = txA.Text.Trim
        If mailA = "" Then
            Mssmail = CText("Specificare un indirizzo e-mail") & Chr(13)
        ElseIf mailA.IndexOf("@") < 0 Then
            Mssmail = CText("Indirizzo e-mail non valido") & Chr(13)
        End If
        ' Each failing check assigns rather than appends, so with an empty subject and no
        ' attachment only the attachment message is shown.
        If TxOggetto.Text.Trim = "" Then Mssmail = CText("Specificare un oggetto per l'email") & Chr(13)
        If TxFile.Text = "" Then Mssmail = CText("Specificare un allegato da inviare") & Chr(13)
        If Mssmail <> "" Then
            MessageBox.Show(Mssmail, CText("ATTENZIONE"))
        Else
            Call InviaMail(txA.Text, txA.Text.Trim, "Pegasus OBD", "assistenza-tecnica@support.example", TxOggetto.Text.Trim, txMessaggio.Text, CStr(TxFile.Tag))
            ' The form closes right after InviaMail returns.
            Me.Close()
        End If
    End Sub

    Private Sub ImgChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgChiudi.Click
        Me.Close()
    End Sub
End Class
