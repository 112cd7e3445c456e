Public Class FrmCerca
    Public marca As String = ""
    ''' <summary>
    ''' The id of the record chosen; it stays empty if the window closes without a choice.
    ''' </summary>
    Public IdCentralina As String = ""
    Dim db As New MyDb(2, FileArchvio, "", "", "", "")

    Private Sub FrmCerca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CText("Apri")
        Lb1.Text = marca
        LbCerca.Text = CText("Cerca")
        BtConferma.Text = CText("Conferma")
        BtAnnulla.Text = CText("Annulla")
        grid(0, 1) = CText("Marca")
        grid(0, 2) = CText("Modello")
        grid(0, 3) = CText("Descrizione")
        grid(0, 4) = CText("Targa")
        CaricaDati()
    End Sub

    ''' <summary>
    ''' The records of the brand chosen in FrmMarche (of every brand for "Tutte le marche") whose
    ''' model, description or plate holds the text searched. Column 0, hidden, holds the id.
    ''' </summary>
    Private Sub CaricaDati()
        Dim testo As String = "%" & TxCerca.Text.Trim & "%"
        Dim sql As String = "Select id,Marca,Modello,Descrizione,Targa from Archivio where (Modello like ? or Descrizione like ? or Targa like ?)"
        If marca = CText("Tutte") Or marca.Trim.ToLower = "tutte le marche" Then
            db.DammiDTB(sql & " order by Marca,Modello,Descrizione", testo, testo, testo)
        Else
            db.DammiDTB(sql & " and Marca=? order by Modello,Descrizione", testo, testo, testo, marca)
        End If
        ElencaRighe(grid, db.DTB)
    End Sub

    Private Sub TxCerca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxCerca.TextChanged
        CaricaDati()
    End Sub

    Private Sub BtConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtConferma.Click, grid.DoubleClick
        If grid.Row < 1 Then Exit Sub
        IdCentralina = grid(grid.Row, 0)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAnnulla.Click
        IdCentralina = ""
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
