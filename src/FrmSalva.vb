''' <summary>
''' Edits and saves the record held in the shared PGAS object: vehicle, client, component and
''' calibration data for a control unit. On load, the brand combo is filled from the Marche table
''' first, then each label is translated through CText and the controls are filled from PGAS.
''' Conferma checks both dates and the required description. When description, brand or model
''' changed, it looks for an existing dati row, copies the controls back into PGAS with text
''' uppercased and trimmed, and calls PGAS.SalvaDB. The chosen client is shown in cli.Text, while
''' its id travels in cli.Tag.
''' </summary>
Public Class FrmSalva
    Dim Marca As String
    ''' <summary>
    ''' One database wrapper serves the brand list, the client lookup and the duplicate check; each
    ''' query's rows are read from db.DTB right after its DammiDTB call.
    ''' </summary>
    Dim db As New MyDb(2, FileArchvio, "", "", "", "")
    Private Sub FrmSalva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled first, because VisualizzaDati searches its items for PGAS.Marca
        ' and appends the brand if it is missing.
        CaricaCbMarche()
        VisualizzaDati()
    End Sub
    Public Sub CaricaCbMarche()
        Dim i As Integer = 0
        db.DammiDTB("Select Marca from Marche order by marca")
        Me.CbMarca.Items.Clear()
        ' The blank entry takes index 0, so table row r lands at combo index r and i can be used
        ' directly as SelectedIndex; with no match, i stays 0 and the blank is selected.
        Me.CbMarca.Items.Add("")
        Dim x As String
        For r As Integer = 1 To db.DTB.Rows.Count - 1
            x = db.DTB.Rows(r).Item("Marca").ToString.ToUpper
            ' An exact, case-sensitive comparison against the upper-cased brand name.
            If x = PGAS.Marca Then
                i = r
            End If
            CbMarca.Items.Add(x)
        Next
        CbMarca.SelectedIndex = i
    End Sub
    Public Sub VisualizzaDati()
        Me.Text = CText("   ")
        Me.Lb1.Text = CText("Salva Centralina")
        TextButton(CText("Conferma"), imgConferma, False)
        TextButton(CText("Annulla"), ImgChiudi, False)
        LbMarca.Text = CText("Marca")
        LbModello.Text = CText("Modello")
        LbTarga.Text = CText("Targa")
        LbDes.Text = CText("Descrizione")
        LbCliente.Text = CText("Cliente")
        LbNumCentralina.Text = CText("N.") & " " + CText("Centralina")
        LbMotore.Text = CText("Motore")
        lbCilindrata.Text = CText("Cilindrata")
        LbCilindri.Text = CText("Cilindri")
        lbcee.Text = CText("Direttiva CEE")
        Lbuggelli.Text = CText("Ugelli GPL")
        lbkm.Text = CText("Km")
        lbkw.Text = CText("Kw")
        lbcentralina.Text = CText("Centralina")
        lbinniettori.Text = CText("Iniettori")
        lbriduttori.Text = CText("Riduttori")
        lbcalibrazione.Text = CText("Calibrazione")
        LbData1.Text = "1° " + CText("Data")
        LbData2.Text = "2° " + CText("Data")
        LbNota.Text = CText("Nota")

        '---------------------------------carica dati nei controlli
        Dim Row As Integer
        ' Nothing values become "" so IndexOf and the string comparisons in Conferma work; an
        ' empty brand matches the blank item at index 0.
        If IsNothing(PGAS.Marca) Then PGAS.Marca = ""
        If IsNothing(PGAS.Modello) Then PGAS.Modello = ""
        If IsNothing(PGAS.Descrizione) Then PGAS.Descrizione = ""
        If IsNothing(PGAS.Nota1) Then PGAS.Nota1 = ""
        Row = CbMarca.Items.IndexOf(PGAS.Marca)
        ' A brand absent from Marche is appended and selected, so the stored value is still shown
        ' and written back by Conferma.
        If Row < 0 Then
            CbMarca.Items.Add(PGAS.Marca)
            CbMarca.SelectedIndex = CbMarca.Items.Count - 1
        End If
        TxModello.Text = PGAS.Modello
        TxTarga.Text = PGAS.Targa
        des.Text = PGAS.Descrizione
        ' An id of zero or less means no client, so the lookup is skipped and cli stays empty.
        If PGAS.IdCliente > 0 Then
            db.DammiDTB("Select IdCliente,Cognome+' '+Nome as Cliente from Clienti where IdCliente=" + PGAS.IdCliente.ToString)
            If db.DTB.Rows.Count < 1 Then
                ' When no row is found, only the text changes; cli.Tag is not set here.
                cli.Text = CText("Cliente non trovato in archivio")
            Else
                cli.Text = db.DTB.Rows(0).Item("Cliente").ToString
                ' Conferma saves the id from Tag, not the displayed name.
                cli.Tag = db.DTB.Rows(0).Item("IdCliente").ToString
            End If
        End If
        TxCentralina.Text = PGAS.NumSerie
        TxMotore.Text = PGAS.Motore
        TxCilindrata.Text = PGAS.Cilindrata
        TxCilindri.Text = PGAS.NumCilindri
        TxCEE.Text = PGAS.DirettivaCEE
        TxUgelli.Text = PGAS.UGELLI
        TxKm.Text = PGAS.KM
        TxKw.Text = PGAS.KW
        ' The component arrays are used at indexes 1 to 4, one textbox per slot.
        TxCentralina1.Text = PGAS.Polaris_Centralina(1)
        TxCentralina2.Text = PGAS.Polaris_Centralina(2)
        TxCentralina3.Text = PGAS.Polaris_Centralina(3)
        txCentralina4.Text = PGAS.Polaris_Centralina(4)

        TxInniettori1.Text = PGAS.Polaris_Inniettori(1)
        TxInniettori2.Text = PGAS.Polaris_Inniettori(2)
        TxInniettori3.Text = PGAS.Polaris_Inniettori(3)
        TxInniettori4.Text = PGAS.Polaris_Inniettori(4)

        TxRiduttori1.Text = PGAS.Polaris_Riduttore(1)
        TxRiduttori2.Text = PGAS.Polaris_Riduttore(2)
        TxRiduttori3.Text = PGAS.Polaris_Riduttore(3)
        TxRiduttori4.Text = PGAS.Polaris_Riduttore(4)


        TxCalibrazione.Text = PGAS.NumCalibrazione
        ' Stored dates are shown through DtukToDataString, and Conferma turns them back with
        ' TxToDtuk.
        Txdata1.Text = DtukToDataString(PGAS.Data1Calibrazione)
        TxData2.Text = DtukToDataString(PGAS.Data2Calibrazione)
        TXnota.Text = PGAS.Nota1
    End Sub
    Private Sub imgConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgConferma.Click
        ' DataEsatta has already warned the user and focused the bad box, so the save just stops.
        If DataEsatta(Txdata1) = False Then Exit Sub
        If DataEsatta(TxData2) = False Then Exit Sub
        If des.Text.Trim = "" Then
            MsgBox(CText("Il campo descrizione obbligatorio") + ".", MsgBoxStyle.Critical, CText("A T T E N Z I O N E"))
            Exit Sub
        End If

        ' Set to True only when description, brand or model differs from the loaded record and no
        ' dati row has the new combination; if the fields are unchanged or the user agrees to
        ' overwrite, it stays False when passed to SalvaDB.
        Dim anuovo As Boolean
        anuovo = False
        If PGAS.Descrizione <> des.Text.Trim Or PGAS.Marca <> CbMarca.Text.Trim Or PGAS.Modello <> TxModello.Text.Trim Then
            db.DammiDTB("Select id from dati where Marca=" + MyDb.Apic(CbMarca.Text.Trim) + " and Modello=" + MyDb.Apic(TxModello.Text.Trim) + " and descrizione=" + MyDb.Apic(des.Text.Trim))
            If db.DTB.Rows.Count >= 1 Then
                If MsgBox(CText("Mappa") + " (" + des.Text.Trim + ") " + CText("esistente") + vbCr + CText("Si intende sovrascrivere tale mappa") + " ?", MsgBoxStyle.YesNo, "A T T E N Z I O N E") = MsgBoxResult.No Then Exit Sub
            Else
                anuovo = True
            End If
        End If
        PGAS.Marca = CbMarca.Text.ToUpper.Trim
        PGAS.Modello = TxModello.Text.ToUpper.Trim
        PGAS.Targa = TxTarga.Text.ToUpper.Trim
        PGAS.Descrizione = des.Text.ToUpper.Trim

        ' Tag holds the id from the database lookup or the client search, or "0" after Button2.
        PGAS.IdCliente = cli.Tag
        PGAS.NumSerie = TxCentralina.Text.ToUpper.Trim
        PGAS.Motore = TxMotore.Text.ToUpper.Trim
        PGAS.Cilindrata = TxCilindrata.Text.ToUpper.Trim
        PGAS.NumCilindri = TxCilindri.Text.ToUpper.Trim
        PGAS.DirettivaCEE = TxCEE.Text.ToUpper.Trim
        PGAS.UGELLI = TxUgelli.Text.ToUpper.Trim
        PGAS.KM = TxKm.Text.ToUpper.Trim
        PGAS.KW = TxKw.Text.ToUpper.Trim

        PGAS.Polaris_Centralina(1) = TxCentralina1.Text.Trim.ToUpper
        PGAS.Polaris_Centralina(2) = TxCentralina2.Text.Trim.ToUpper
        PGAS.Polaris_Centralina(3) = TxCentralina3.Text.Trim.ToUpper
        PGAS.Polaris_Centralina(4) = txCentralina4.Text.Trim.ToUpper

        PGAS.Polaris_Inniettori(1) = TxInniettori1.Text.Trim.ToUpper
        PGAS.Polaris_Inniettori(2) = TxInniettori2.Text.Trim.ToUpper
        PGAS.Polaris_Inniettori(3) = TxInniettori3.Text.Trim.ToUpper
        PGAS.Polaris_Inniettori(4) = TxInniettori4.Text.Trim.ToUpper

        PGAS.Polaris_Riduttore(1) = TxRiduttori1.Text.Trim.ToUpper
        PGAS.Polaris_Riduttore(2) = TxRiduttori2.Text.Trim.ToUpper
        PGAS.Polaris_Riduttore(3) = TxRiduttori3.Text.Trim.ToUpper
        PGAS.Polaris_Riduttore(4) = TxRiduttori4.Text.Trim.ToUpper

        PGAS.NumCalibrazione = TxCalibrazione.Text.ToUpper.Trim
        PGAS.Data1Calibrazione = TxToDtuk(Txdata1)
        PGAS.Data2Calibrazione = TxToDtuk(TxData2)
        PGAS.Nota1 = TXnota.Text.ToUpper.Trim
        ' If saving fails, Last_Error is shown but the form still closes, and PGAS keeps the
        ' edited values.
        If PGAS.SalvaDB(anuovo) = False Then
            MsgBox(PGAS.Last_Error, MsgBoxStyle.Critical, CText("A T T E N Z I O N E"))
        End If
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim x As New FrmRicClienti
        x.TIPO = "CENTRALINA"
        ' The dialog is modal; its CognomeNome and IdCliente are read after it closes and before
        ' Dispose, whatever way it was closed.
        x.ShowDialog()
        cli.Text = x.CognomeNome
        cli.Tag = x.IdCliente
        x.Dispose()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cli.Text = ""
        ' "0" makes the saved IdCliente zero, so the next load skips the client lookup.
        cli.Tag = "0"
    End Sub
    Private Sub Txdata1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txdata1.KeyPress
        ' Backspace passes and every other non-digit is dropped; the slashes come from
        ' TextChanged.
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar < "0" Or e.KeyChar > "9" Then e.Handled = True
    End Sub
    Private Sub Txdata1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txdata1.LostFocus, TxData2.LostFocus
    End Sub
    Public Function DataEsatta(ByVal tx As TextBox) As Boolean
        ' An empty date is accepted; dataUK returning "" counts as invalid.
        If tx.Text = "" Then Return True
        If dataUK(tx.Text) = "" Then
            MsgBox(CText("La data indicata non e' valida"), MsgBoxStyle.Information, "Attenzione")
            tx.Focus()
            tx.SelectAll()
            Return False
        End If
        Return True
    End Function

    Private Sub Txdata1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txdata1.TextChanged, TxData2.TextChanged
        Dim a As String = sender.text
        Dim barra As String = "/"
        ' All slashes are stripped and the digits are rebuilt: with MaxLength 10, "0112202"
        ' becomes "01/12/202", while "011" becomes "01/1"; at most 4 digits are kept with
        ' MaxLength 5 and 8 with MaxLength 10.
        a = Replace(a, barra, "", 1)
        If sender.maxlength = 5 Then a = Mid(a, 1, 4)
        If sender.maxlength = 10 Then a = Mid(a, 1, 8)
        If Len(a) > 4 Then
            a = Mid(a, 1, 2) + barra + Mid(a, 3, 2) + barra + Mid(a, 5)
        End If
        If Len(a) = 3 Or Len(a) = 4 Then
            a = Mid(a, 1, 2) + barra + Mid(a, 3, 2)
        End If
        ' Assigning Text raises TextChanged again, but that pass yields the same string, so this
        ' check ends the loop; the caret is then sent to the end.
        If a <> sender.Text Then
            sender.text = a
            sender.selectionstart = sender.maxlength
        End If
    End Sub

    Private Sub ImgChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgChiudi.Click
        ' Closes without writing anything back to PGAS.
        Me.Close()
    End Sub
End Class
