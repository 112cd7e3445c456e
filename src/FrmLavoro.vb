''' <summary>
''' Shows readings from FrmMain.elios in labels and lists the INTERVENTI rows stored for that
''' elios's NumCentralina in a grid, newest ID first, with a hidden panel for adding or editing a
''' row. Load creates db and records the designer height, then Shown collapses the form by
''' deltaHeight and fills labels and grid through VisualizzaDati, which ends by calling CaricaDb.
''' BtnNuovo or a grid double-click expands the form and shows PanelNew, and BtnSalva inserts or
''' updates depending on IdRow. A successful save, BtnAnnulla and closing all clear IdRow and
''' restore the height, so IdRow is the state every handler shares.
''' </summary>
Public Class FrmLavoro
    Dim db As MyDb
    ''' <summary>
    ''' Recorded once in Load. Every collapsed height is computed from it rather than from the
    ''' current height.
    ''' </summary>
    Dim originalHeight As Integer
    Const deltaHeight As Integer = 70

    ''' <summary>
    ''' "" means BtnSalva inserts a new row and the panel was not opened from the grid. Otherwise it
    ''' holds the ID text of the grid row being edited.
    ''' </summary>
    Dim IdRow As String
    Private Sub FrmLavoro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the full height so that if Load runs again on this instance, originalHeight is
        ' not read from a collapsed form.
        Me.Height = originalHeight
        IdRow = ""
    End Sub

    Private Sub FrmLavoro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = CText("Scheda Interventi")
        LblCapC.Text = CText("N. Centralina")
        LblCapHw.Text = CText("Vers. Hardware")
        LblCapFw.Text = CText("Vers. Firmware")
        LblCapCalibr.Text = CText("N. Calibrazioni")
        LblCapDataPrima.Text = CText("Data Prima Calibrazione")
        LblCapDataUltima.Text = CText("Data Ultima Calibrazione")
        LblCapBenzina.Text = CText("Tempo Utilizzo Benzina")
        LblCapGpl.Text = CText("Tempo Utilizzo Gpl")
        LblCapParziale.Text = CText("Tempo Utilizzo Parziale")
        LblEditKm.Text = CText("Km")
        LblEditIntervento.Text = CText("Descrizione Intervento")

        BtnReset.Text = CText("Reset Parziale")
        BtnAnnulla.Text = CText("Annulla")
        BtnNuovo.Text = CText("Nuovo")
        BtnSalva.Text = CText("Salva")

        TextButton(CText("Esci"), btclose, False)

        ' Row 0 is the header, so data rows start at 1, matching lb + 1 in CaricaDb.
        grid(0, 0) = "ID"
        grid(0, 1) = CText("Data")
        grid(0, 2) = CText("Tempo Parziale")
        grid(0, 3) = CText("Km")
        grid(0, 4) = CText("Descrizione Intervento")


        db = New MyDb(2, FileArchvio, "", "", "", "")
        originalHeight = Me.Height
        IdRow = ""

    End Sub

    Private Sub FrmLavoro_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the form is collapsed relative to the recorded height. A
        ' designer height of 400 gives 330 with PanelNew's area cut off.
        Me.Height = originalHeight - deltaHeight
        PanelNew.Visible = False
        BtnNuovo.Enabled = True
        BtnSalva.Enabled = False
        BtnAnnulla.Enabled = False
        VisualizzaDati()
    End Sub
    Private Sub VisualizzaDati()
        LblNumC.Text = FrmMain.elios.NumCentralina
        LblHw.Text = FrmMain.elios.VersHardware
        LblFw.Text = FrmMain.elios.VersFirmware
        LblCalibrazioni.Text = FrmMain.elios.stCALNum
        ' Dates appear only after at least one calibration. Years are stored as offsets from 2000
        ' and "0#" pads to two digits, so day 5, month 3, year 24 gives "05/03/2024".
        If FrmMain.elios.stCALNum > 0 Then
            LblDataPrima.Text = Format(FrmMain.elios.stCALFirstDD, "0#") & "/" & Format(FrmMain.elios.stCALFirstMM, "0#") & "/" & (FrmMain.elios.stCALFirstYY + 2000).ToString
            LblDataUltima.Text = Format(FrmMain.elios.stCALLastDD, "0#") & "/" & Format(FrmMain.elios.stCALLastMM, "0#") & "/" & (FrmMain.elios.stCALLastYY + 2000).ToString
        Else
            LblDataPrima.Text = ""
            LblDataUltima.Text = ""
        End If
        LblBenzina.Text = FrmMain.elios.GetTempoBenzina
        LblGpl.Text = FrmMain.elios.GetTempoGpl
        LblParziale.Text = FrmMain.elios.GetTempoParziale

        CaricaDb()
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click


        ' Any answer other than Yes cancels.
        If MsgBox(CText("Azzerare Tempo Parziale ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub

        ' The timer is stopped around ResetParziale with a one-second pause on each side, which
        ' blocks the UI thread for about two seconds.
        FrmMain.elios.StopTimer()

        Threading.Thread.Sleep(1000)
        FrmMain.elios.ResetParziale()
        Threading.Thread.Sleep(1000)
        FrmMain.elios.StarTimer()
        VisualizzaDati()
        ' VisualizzaDati has just set LblParziale from GetTempoParziale, so this line forces the
        ' label to zero. BtnSalva stores this label text as TEMPOPARZIALE.
        LblParziale.Text = "0:00"
    End Sub
    Private Sub CaricaDb()
        Dim sqlst As String
        sqlst = "SELECT ID,NUMCENTRALINA,DATAINTERVENTO,TEMPOPARZIALE,KM,DESCRIZIONE FROM INTERVENTI "
        ' Doubling single quotes keeps the embedded value a single SQL string literal.
        sqlst = sqlst & " WHERE NUMCENTRALINA='" & FrmMain.elios.NumCentralina.ToString.Replace("'", "''") & "' ORDER BY ID DESC"
        Dim Dta As Date
        db.DammiDTB(sqlst)
        ' The row count includes the header, so 3 records need 4 grid rows.
        If db.DTB.Rows.Count > 1 Then grid.Rows.Count = db.DTB.Rows.Count + 1
        For lb As Integer = 0 To db.DTB.Rows.Count - 1
            grid.Rows(lb + 1).Height = 25
            grid(lb + 1, 0) = db.DTB.Rows(lb).Item("Id").ToString
            Dta = CDate(db.DTB.Rows(lb).Item("DataIntervento"))
            grid(lb + 1, 1) = Format(Dta, "dd/MM/yyyy")
            grid(lb + 1, 2) = db.DTB.Rows(lb).Item("TempoParziale").ToString
            grid(lb + 1, 3) = db.DTB.Rows(lb).Item("Km").ToString
            grid(lb + 1, 4) = db.DTB.Rows(lb).Item("Descrizione").ToString

            grid.Rows(lb + 1).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter

        Next
    End Sub
   
    Private Sub BtnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuovo.Click
        BtnNuovo.Enabled = False
        BtnSalva.Enabled = True
        BtnAnnulla.Enabled = True
        Me.Height = Me.Height + deltaHeight
        PanelNew.Visible = True
        TxtKm.Text = ""
        TxtDescr.Text = ""


    End Sub

    Private Sub BtnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalva.Click
        Dim sqlstr As String

        If IdRow = "" Then
            sqlstr = "INSERT INTO INTERVENTI (NUMCENTRALINA,DATAINTERVENTO,TEMPOPARZIALE,KM,DESCRIZIONE) VALUES ("
            sqlstr = sqlstr & MyDb.Apic(FrmMain.elios.NumCentralina.ToString)
            ' The timestamp goes inside # delimiters with the month first.
            sqlstr = sqlstr & ",#" & Format(Now, "MM/dd/yyyy HH:mm:ss") & "#"
            sqlstr = sqlstr & "," & MyDb.Apic(LblParziale.Text)
            ' Val keeps only a leading number, so "12a" becomes 12 and "abc" becomes 0.
            sqlstr = sqlstr & "," & MyDb.Apic(Val(TxtKm.Text).ToString)
            sqlstr = sqlstr & "," & MyDb.Apic(TxtDescr.Text)
            sqlstr = sqlstr & ")"
        Else
            sqlstr = "UPDATE INTERVENTI SET "
            ' An update changes only KM and DESCRIZIONE, and the stored date and partial time stay
            ' as inserted.
            sqlstr = sqlstr & " KM=" & MyDb.Apic(Val(TxtKm.Text).ToString)
            sqlstr = sqlstr & ",DESCRIZIONE=" & MyDb.Apic(TxtDescr.Text)
            ' Val turns IdRow into a number, so the ID is written without quotes.
            sqlstr = sqlstr & " WHERE ID=" & Val(IdRow).ToString
        End If
        db.EseguiSql(sqlstr)
        ' Success is judged only by Last_Error being empty. On failure the panel and IdRow stay as
        ' they are, so the user can retry.
        If db.Last_Error.Trim.Length > 0 Then
            MsgBox(db.Last_Error)

        Else
            CaricaDb()
            BtnNuovo.Enabled = True
            BtnSalva.Enabled = False
            BtnAnnulla.Enabled = False
            Me.Height = originalHeight - deltaHeight
            PanelNew.Visible = False
            IdRow = ""
        End If
    End Sub

    Private Sub grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.DoubleClick
        Dim IdVerify As String = grid(grid.Row, 0)
        ' An empty ID cell holds no record, so nothing opens.
        If IdVerify = "" Then Exit Sub
        ' The form grows only when no row is already being edited, so double-clicking another row
        ' does not add deltaHeight again.
        If IdRow = "" Then Me.Height = Me.Height + deltaHeight
        IdRow = IdVerify
        TxtKm.Text = grid(grid.Row, 3)
        TxtDescr.Text = grid(grid.Row, 4)

        BtnNuovo.Enabled = False
        BtnSalva.Enabled = True
        BtnAnnulla.Enabled = True
        PanelNew.Visible = True
    End Sub

    Private Sub btclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnulla.Click
        BtnNuovo.Enabled = True
        BtnSalva.Enabled = False
        BtnAnnulla.Enabled = False
        ' Collapsing from originalHeight rather than from the current height gives the same result
        ' however often the form grew.
        Me.Height = originalHeight - deltaHeight
        PanelNew.Visible = False
        IdRow = ""
    End Sub
End Class
