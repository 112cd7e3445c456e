''' <summary>
''' Fills a form with one TGAS record. On load, VisualizzaDati sets every caption through CText and
''' loads the record by the numeric id the caller put in id. It then copies the vehicle, engine,
''' component and calibration values into the text boxes. When the record carries a positive client
''' id, it reads the client's surname and name from the Clienti table through the form's MyDb
''' instance.
''' </summary>
Public Class FrmScheda

    ''' <summary>
    ''' Must hold a string that CInt can convert before the form loads, because VisualizzaDati
    ''' converts it with no check.
    ''' </summary>
    Public id As String
    Dim gas As TGAS
    Private Sub FrmScheda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VisualizzaDati()

    End Sub
    Dim db As New MyDb(2, Librearia.FileArchvio, "", "", "", "")
    Sub VisualizzaDati()
        ' Captions are set before any data is loaded, so labels are filled even if the load below
        ' throws.
        LbMarca.Text = CText("Marca")
        LbModello.Text = CText("Modello")
        LbTarga.Text = CText("Targa")
        LbDes.Text = CText("Descrizione")
        lbcognoome.Text = CText("Ragione sociale o Cognome")
        lbnome.Text = CText("Nome")
        lbind.Text = CText("Indirizzo")
        lbnumcivico.Text = CText("N.")
        lbcomune.Text = CText("Comune")
        lbtel.Text = CText("Telefono")
        lbcell.Text = CText("Cellulare")
        lbfax.Text = CText("Fax")
        lbmail.Text = CText("e-mail")
        ' Builds this caption from two separate CText results joined by a space, rather than from
        ' one phrase.
        LbNumCentralina.Text = CText("N.") & " " & CText("Centralina")
        LbMotore.Text = CText("Motore")
        Lbcilindrata.Text = CText("Cilindrata")
        LbCilindri.Text = CText("Cilindri")
        Lbcee.Text = CText("Direttiva CEE")
        LbUggelli.Text = CText("Ugelli GPL")
        Lbkm.Text = CText("Km")
        LbKw.Text = CText("Kw")
        Lbcentralina.Text = CText("Centralina")
        lbinniettori.Text = CText("Iniettori")
        lbriduttori.Text = CText("Riduttori")
        lbcalibrazione.Text = CText("Calibrazione")
        ' The ordinal prefix stays outside CText; only the word after it goes through the call.
        LbData1.Text = "1° " & CText("Data")
        LbData2.Text = "2° " & CText("Data")
        LbNota1.Text = CText("Nota")
        LbNota2.Text = CText("Nota")

        ' This local TGAS is the one loaded and read here; the field of the same name is not
        ' touched.
        Dim gas As New TGAS
        gas.CaricaDB(CInt(id))

        TxMarca.Text = gas.Marca
        TxModello.Text = gas.Modello
        TxTarga.Text = gas.Targa
        des.Text = gas.Descrizione

        ' With IdCliente at zero or below, the customer boxes keep whatever text they already had.
        If gas.IdCliente > 0 Then
            db.DammiDTB("Select * from Clienti where idCLIENTE=" & gas.IdCliente.ToString)
            ' Only the first returned row is used. When no row matches, the customer boxes are
            ' left unchanged.
            If db.DTB.Rows.Count > 0 Then
                cli.Text = db.DTB.Rows(0)("Cognome").ToString()
                TxNome.Text = db.DTB.Rows(0)("Nome").ToString()
                ' The remaining contact boxes are set to empty strings rather than filled from the
                ' row.
                txind.Text = ""
                txnumcivico.Text = ""
                txcom.Text = ""
                txpr.Text = ""
                txtel.Text = ""
                txcell.Text = ""
                txfax.Text = ""
                txmail.Text = ""
                txnotacliente.Text = ""
            End If
        End If


        TxCentralina.Text = gas.NumSerie
        TxMotore.Text = gas.Motore
        TxCilindrata.Text = gas.Cilindrata
        TxCilindri.Text = gas.NumCilindri
        TxCEE.Text = gas.DirettivaCEE
        TxUgelli.Text = gas.UGELLI
        TxKm.Text = gas.KM
        TxKw.Text = gas.KW

        ' Indices 1 to 4 of each Polaris property map to the four numbered boxes of each group.
        TxCentralina1.Text = gas.Polaris_Centralina(1)
        TxCentralina2.Text = gas.Polaris_Centralina(2)
        TxCentralina3.Text = gas.Polaris_Centralina(3)
        txCentralina4.Text = gas.Polaris_Centralina(4)

        TxInniettori1.Text = gas.Polaris_Inniettori(1)
        TxInniettori2.Text = gas.Polaris_Inniettori(2)
        TxInniettori3.Text = gas.Polaris_Inniettori(3)
        TxInniettori4.Text = gas.Polaris_Inniettori(4)

        TxRiduttori1.Text = gas.Polaris_Riduttore(1)
        TxRiduttori2.Text = gas.Polaris_Riduttore(2)
        TxRiduttori3.Text = gas.Polaris_Riduttore(3)
        TxRiduttori4.Text = gas.Polaris_Riduttore(4)

        TxCalibrazione.Text = gas.NumCalibrazione
        ' Both calibration dates are formatted through DtukToDataString before display.
        Txdata1.Text = DtukToDataString(gas.Data1Calibrazione)
        TxData2.Text = DtukToDataString(gas.Data2Calibrazione)
        TXnota.Text = gas.Nota1
    End Sub
End Class
