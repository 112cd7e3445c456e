''' <summary>
''' The vehicle archive, each test on a new archive made from the shipped schema in a temporary
''' folder: records, the save form's checks, customers, the work log, the brands and MyDb's errors.
''' </summary>
Public Class ArchiveTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own archive under a new GUID name, because xUnit makes a new instance per
    ''' test; Dispose deletes it afterwards.
    ''' </summary>
    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
    Private ReadOnly db As Pegasus.MyDb

    Public Sub New()
        TestEnv.LoadTexts()
        Pegasus.CommonLib.LanguageSelected = "it"
        ' The empty file must exist before MyDb opens it: the last test shows that MyDb does not
        ' create an archive that is missing.
        IO.File.Create(file).Dispose()
        ' TGAS and the forms take no MyDb, so they reach this archive through FileArchvio. The
        ' logo folder keeps its trailing separator because file names are appended to it directly,
        ' as in PercorsoMarche & r("File").
        Pegasus.Librearia.FileArchvio = file
        Pegasus.Librearia.PercorsoMarche = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Marche") & Path.DirectorySeparatorChar
        db = New Pegasus.MyDb(Pegasus.MyDriver.Access2007, file)
        ' The shipped schema is run on the empty archive. EseguiSql gives a negative count on
        ' failure, so the assert then shows Last_Error.
        Assert.True(db.EseguiSql(IO.File.ReadAllText("Archivio.sql")) >= 0, db.Last_Error)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(file)
    End Sub

    ''' <summary>Raises a control's event the way a user's click or double-click would.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal handler As String)
        ' OnClick and OnDoubleClick are protected, so they are found by reflection on Control and
        ' invoked on the instance, which runs the form's handlers for that control.
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' SalvaDB(True) inserts a new row; the test stops with Last_Error if that fails.
    ''' </summary>
    Private Shared Function Salva(ByVal marca As String, ByVal modello As String, ByVal descrizione As String) As Pegasus.TGAS
        Dim gas As New Pegasus.TGAS With {.Marca = marca, .Modello = modello, .Descrizione = descrizione}
        Assert.True(gas.SalvaDB(True), gas.Last_Error)
        Return gas
    End Function

    <Fact>
    Public Sub SavedRecordLoadsBackWholeAndAnUpdateFindsItByItsKeys()
        Dim gas As New Pegasus.TGAS With {.Marca = "FIAT", .Modello = "PUNTO", .Descrizione = "1.2 8V", .Nota1 = "L'AUTO", .IdCliente = 3, .c9 = "X"}
        gas.Polaris_Riduttore(5) = "R5"
        gas.Mappa.Map(4, 6) = 21
        gas.Settaggi.TempoMin = 12
        gas.Settaggi.OBD_FLAG = True
        gas.Inniettori(2) = 1
        Assert.True(gas.SalvaDB(True), gas.Last_Error)
        ' SalvaDB(False) updates the row: only KM changes, so reading back "120000" below shows
        ' the update found the inserted row.
        gas.KM = "120000"
        Assert.True(gas.SalvaDB(False), gas.Last_Error)

        Dim back As New Pegasus.TGAS
        ' The insert gave the record its row's id.
        Assert.True(back.CaricaDB(gas.id), back.Last_Error)
        Assert.Equal("PUNTO", back.Modello)
        Assert.Equal("L'AUTO", back.Nota1)
        Assert.Equal("120000", back.KM)
        Assert.Equal(3, back.IdCliente)
        Assert.Equal("R5", back.Polaris_Riduttore(5))
        Assert.Equal("X", back.c9)
        ' Release is never set by the test; the value 5 comes from the save and load path itself.
        Assert.Equal(CByte(5), back.Release)
        Assert.Equal(21, back.Mappa.Map(4, 6))
        Assert.Equal(12, back.Settaggi.TempoMin)
        Assert.True(back.Settaggi.OBD_FLAG)
        Assert.Equal(1, back.Inniettori(2))
    End Sub

    <Fact>
    Public Sub SaveFormShowsTheCustomerChecksTheDescriptionAndAsksBeforeOverwriting()
        ' In a fresh archive this first customer is expected to get id 1, which the record below
        ' refers to.
        db.EseguiSql("Insert into Clienti (Cognome,Nome) values(?,?)", "ROSSI", "MARIO")
        Salva("FIAT", "PUNTO", "1.2 8V")
        Pegasus.Librearia.PGAS = New Pegasus.TGAS With {.IdCliente = 1}
        Using f As New Pegasus.FrmSalva
            f.Show()
            Assert.Equal("ROSSI MARIO", f.cli.Text)
            f.CbMarca.SelectedItem = "FIAT"
            f.TxModello.Text = "punto"
            ' The description is still empty here, so the first confirm must raise exactly one
            ' dialog, and it must not be the overwrite question.
            Using dialogs As New DialogAnswerer("OK")
                Raise(f.imgConferma, "OnClick")
                ' Mono draws a message box's text itself: its buttons tell the dialogs apart.
                Assert.DoesNotContain("No", dialogs.Texts.Single())
            End Using
            ' The same brand, model and description, in other case, are found through the view dati.
            f.des.Text = "1.2 8v"
            ' The second confirm matches the saved record, so the overwrite question appears;
            ' answering No must leave PGAS.Descrizione unset.
            Using dialogs As New DialogAnswerer("No")
                Raise(f.imgConferma, "OnClick")
                Assert.Contains("No", dialogs.Texts.Single())
            End Using
            Assert.Equal("", Pegasus.Librearia.PGAS.Descrizione)
            ' Answering Yes overwrites the existing row instead of adding one: Single() below
            ' fails if there are two rows.
            Using dialogs As New DialogAnswerer("Yes")
                Raise(f.imgConferma, "OnClick")
            End Using
        End Using
        db.DammiDTB("Select id, IdCliente from Archivio")
        Assert.Equal(1L, db.DTB.Rows.Cast(Of DataRow).Single()("IdCliente"))
        ' The printed card is the one of the row overwritten, with the record and its customer.
        Assert.Equal(db.DTB.Rows(0)("id").ToString, Pegasus.Librearia.PGAS.id)
        Using card As New Pegasus.FrmScheda With {.id = Pegasus.Librearia.PGAS.id}
            card.VisualizzaDati()
            Assert.Equal("PUNTO", card.TxModello.Text)
            Assert.Equal("MARIO", card.TxNome.Text)
        End Using
        ' A record imported from a file, which no row holds, is added when saved under its own keys.
        Pegasus.Librearia.PGAS = New Pegasus.TGAS With {.Marca = "FIAT", .Modello = "PANDA", .Descrizione = "1.1"}
        ' A record with no matching row is inserted without any dialog, and PGAS.id takes the new
        ' row's id.
        Using f As New Pegasus.FrmSalva, dialogs As New DialogAnswerer("OK")
            f.Show()
            Raise(f.imgConferma, "OnClick")
            Assert.Empty(dialogs.Texts)
        End Using
        ' Rows are ordered by id, so row 1 is the second insert, PANDA.
        db.DammiDTB("Select id, Modello from Archivio order by id")
        Assert.Equal("PANDA", db.DTB.Rows(1)("Modello"))
        Assert.Equal(db.DTB.Rows(1)("id").ToString, Pegasus.Librearia.PGAS.id)
    End Sub

    <Fact>
    Public Sub CustomerAddedInTheListIsPickedForTheRecord()
        Using f As New Pegasus.FrmRicClienti With {.TIPO = "CENTRALINA"}
            f.Show()
            ' The apostrophe checks that the surname reaches the database and the grid intact.
            f.TxCognome.Text = "O'NEIL"
            f.TxNome.Text = "ANNA"
            f.BtNuovo.PerformClick()
            ' Grid row 0 is the header, so row 1 column 1 is the first customer's surname.
            Assert.Equal("O'NEIL", f.grid(1, 1))
            ' Confirming with no row chosen gives IdCliente "0"; after row 1 is chosen it gives
            ' "1".
            f.BtConferma.PerformClick()
            Assert.Equal("0", f.IdCliente)
            f.grid.Row = 1
            f.BtConferma.PerformClick()
            Assert.Equal("1", f.IdCliente)
            Assert.Equal("O'NEIL ANNA", f.CognomeNome)
        End Using
    End Sub

    <Fact>
    Public Sub OpenListsTheBrandsRecordsOrAllAndSearchesModelDescriptionAndPlate()
        Salva("FIAT", "PUNTO", "1.2 8V")
        Dim panda As Pegasus.TGAS = Salva("FIAT", "PANDA", "1.1")
        panda.Targa = "ZZ999ZZ"
        Assert.True(panda.SalvaDB(False))
        Salva("FORD", "KA", "1.3")
        ' The brand is given as "Fiat" against stored "FIAT", so matching ignores case. Three grid
        ' rows are the header plus the two FIAT records.
        Using f As New Pegasus.FrmCerca With {.marca = "Fiat"}
            f.Show()
            Assert.Equal(3, f.grid.Rows.Count)
            ' "zz9" matches part of the plate "ZZ999ZZ" regardless of case, which leaves the
            ' header and PANDA.
            f.TxCerca.Text = "zz9"
            Assert.Equal(2, f.grid.Rows.Count)
            Assert.Equal("PANDA", f.grid(1, 2))
            f.BtConferma.PerformClick()
            ' Without a chosen row the id is "", unlike the customers list's "0". Row 1 then gives
            ' "2", PANDA's id as the second insert.
            Assert.Equal("", f.IdCentralina)
            f.grid.Row = 1
            f.BtConferma.PerformClick()
            Assert.Equal("2", f.IdCentralina)
        End Using
        ' The translated "all" entry lists every record: three records plus the header make four
        ' rows.
        Using f As New Pegasus.FrmCerca With {.marca = Pegasus.Librearia.CText("Tutte")}
            f.Show()
            Assert.Equal(4, f.grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub WorkLogSavesAnInterventionListsItWithItsDateAndEditsIt()
        Dim elios As Pegasus.CElios = Pegasus.My.MyProject.Forms.FrmMain.elios
        ' These calendar fields are set on the main window's CElios as if the unit had reported
        ' them. The form is expected to read them while it shows, so the count goes back to 0
        ' afterwards; year 26 appears as 2026.
        elios.stCALNum = 1 : elios.stCALFirstDD = 14 : elios.stCALFirstMM = 12 : elios.stCALFirstYY = 26
        Using f As New Pegasus.FrmLavoro, errors As New DialogAnswerer("OK")
            f.Show()
            Application.DoEvents()
            elios.stCALNum = 0
            ' The unit's first calibration, as it reports day, month and year.
            Assert.Equal("14/12/2026", f.LblDataPrima.Text)
            f.BtnNuovo.PerformClick()
            f.TxtKm.Text = "12500"
            f.TxtDescr.Text = "TAGLIANDO D'ESTATE"
            f.BtnSalva.PerformClick()
            ' A new intervention is dated today in dd/MM/yyyy. Column 3 holds the km and column 4
            ' the description.
            Assert.Equal(Format(Today, "dd/MM/yyyy"), f.grid(1, 1))
            Assert.Equal("TAGLIANDO D'ESTATE", f.grid(1, 4))
            f.grid.Row = 1
            ' A double-click loads the row for editing, so the next save changes the row instead
            ' of adding one.
            Raise(f.grid, "OnDoubleClick")
            f.TxtKm.Text = "12600"
            f.BtnSalva.PerformClick()
            Assert.Equal("12600", f.grid(1, 3))
            Assert.Empty(errors.Texts)
        End Using
        ' The unit the main window last talked to (none offline: 0).
        db.DammiDTB("Select NumCentralina from Interventi")
        ' Single() proves that the edit updated the intervention, which also stores the main
        ' window's unit number as text.
        Assert.Equal(Pegasus.My.MyProject.Forms.FrmMain.elios.NumCentralina.ToString, db.DTB.Rows.Cast(Of DataRow).Single()(0))
    End Sub

    <Fact>
    Public Sub BrandsHaveTheirLogosAndAreRebuiltFromTheLogoFiles()
        ' The shipped Marche table has one row for each .jpg logo, and each row's file exists.
        Dim logos() As String = Directory.GetFiles(Pegasus.Librearia.PercorsoMarche, "*.jpg")
        db.DammiDTB("Select File from Marche")
        Assert.Equal(logos.Length, db.DTB.Rows.Count)
        For Each r As DataRow In db.DTB.Rows
            Assert.True(IO.File.Exists(Pegasus.Librearia.PercorsoMarche & r("File")), r("File"))
        Next

        ' After the table is emptied, the main window's private menu handler rebuilds it from the
        ' logo files. The brand is the file name without extension, so "Fiat.jpg" gives "Fiat".
        db.EseguiSql("Delete from Marche")
        Using main As New Pegasus.FrmMain
            GetType(Pegasus.FrmMain).GetMethod("MenuCreaDbMArche_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {Nothing, EventArgs.Empty})
        End Using
        db.DammiDTB("Select Marca, File from Marche where Marca=?", "Fiat")
        Assert.Equal("Fiat.jpg", db.DTB.Rows.Cast(Of DataRow).Single()("File"))
        Using f As New Pegasus.FrmMarche
            f.Show()
            Assert.Equal("Fiat", f.Griglia(2, 1))
        End Using
    End Sub

    <Fact>
    Public Sub FailedStatementGivesANegativeCountAndItsMessageUntilOneSucceeds()
        ' A failed statement returns a negative count, and Last_Error names the table.
        Assert.True(db.EseguiSql("Insert into NoSuchTable (x) values (1)") < 0)
        Assert.Contains("NoSuchTable", db.Last_Error)
        Assert.Equal(1, db.EseguiSql("Insert into Clienti (Cognome) values(?)", "O'NEIL"))
        ' A later statement that succeeds clears Last_Error.
        Assert.Equal("", db.Last_Error)
        ' An archive that is not there is not created: reading it gives no rows and the message.
        Dim missing As New Pegasus.MyDb(Pegasus.MyDriver.Access2007, file & ".none")
        missing.DammiDTB("Select * from Clienti")
        Assert.Equal(0, missing.DTB.Rows.Count)
        Assert.NotEqual("", missing.Last_Error)
        Assert.False(IO.File.Exists(file & ".none"))
    End Sub
End Class
