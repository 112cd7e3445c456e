Public Class FrmRicClienti
    ''' <summary>
    ''' "CENTRALINA" (FrmSalva) picks a customer for the record; "CLIENTI" (File > Clienti) only
    ''' lists and adds them.
    ''' </summary>
    Public TIPO As String = ""
    ''' <summary>The customer picked, "surname name"; it stays empty if none is picked.</summary>
    Public CognomeNome As String = ""
    Public IdCliente As String = "0"
    Dim db As New MyDb(2, FileArchvio, "", "", "", "")

    Private Sub FrmRicClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CText("Clienti")
        Lb1.Text = CText("Clienti")
        LbCerca.Text = CText("Cerca")
        LbCognome.Text = CText("Cognome")
        LbNome.Text = CText("Nome")
        BtNuovo.Text = CText("Nuovo cliente")
        BtConferma.Text = CText("Conferma")
        BtChiudi.Text = CText("Esci")
        BtConferma.Visible = (TIPO = "CENTRALINA")
        grid(0, 1) = CText("Cognome")
        grid(0, 2) = CText("Nome")
        CaricaDati()
    End Sub

    ''' <summary>
    ''' The customers whose surname or name holds the text searched. Column 0, hidden, holds the id.
    ''' </summary>
    Private Sub CaricaDati()
        Dim testo As String = "%" & TxCerca.Text.Trim & "%"
        db.DammiDTB("Select IdCliente,Cognome,Nome from Clienti where Cognome like ? or Nome like ? order by Cognome,Nome", testo, testo)
        ElencaRighe(grid, db.DTB)
    End Sub

    Private Sub TxCerca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxCerca.TextChanged
        CaricaDati()
    End Sub

    ''' <summary>Adds the customer typed, then lists the customers with that surname.</summary>
    Private Sub BtNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNuovo.Click
        If TxCognome.Text.Trim = "" Then
            MsgBox(CText("Il campo cognome obbligatorio") + ".", MsgBoxStyle.Critical, CText("A T T E N Z I O N E"))
            Exit Sub
        End If
        If db.EseguiSql("Insert into Clienti (Cognome,Nome) values(?,?)", TxCognome.Text.Trim, TxNome.Text.Trim) < 0 Then
            MsgBox(db.Last_Error, MsgBoxStyle.Critical, CText("A T T E N Z I O N E"))
            Exit Sub
        End If
        TxCerca.Text = TxCognome.Text.Trim
        TxCognome.Text = ""
        TxNome.Text = ""
    End Sub

    Private Sub BtConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtConferma.Click, grid.DoubleClick
        If TIPO <> "CENTRALINA" Or grid.Row < 1 Then Exit Sub
        IdCliente = grid(grid.Row, 0)
        CognomeNome = grid(grid.Row, 1) & " " & grid(grid.Row, 2)
        Me.Close()
    End Sub

    Private Sub BtChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChiudi.Click
        Me.Close()
    End Sub
End Class
