' Keeps one record of text fields, a map object, a settings object, a 21-slot injector-type table,
' small string arrays and nine spare fields, and moves it between memory, a binary file and the
' Archivio table. ExportFile and ImportFile copy the fields through an hGas record written or read
' at position 1 of a file. SalvaDB and CaricaDB build SQL through the shared dbMap connection.
' Arrays and the injector table travel as tab-separated text: matToString and
' Inniettori_ObjToString build it, and StringTomat and Inniettori_StringToObj parse it back.
' Azzera clears the scalar fields and runs in the constructor and at the start of CaricaDB.
Imports TCommonLib.CommonLib


''' <summary>
''' All state lives in public fields, so callers set or read them directly around the save, load,
''' export and import calls; none of those methods takes record values as arguments.
''' </summary>
Public Class TGAS
    Public Mappa As TMap
    Public MappaCalibr(20) As Integer
    ''' <summary>
    ''' Twenty-one values, indices 0 to 20. Only the file path carries them, joined with semicolons;
    ''' no SQL statement here reads or writes them.
    ''' </summary>
    Public MappaSemplice(20) As Integer
    Public Settaggi As Tsettaggi

    Public Inniettori(20) As Integer ' 0-none 1-miniCR 2-WESTPORT


    ''' <summary>
    ''' Holds the Archivio row id as text. Azzera sets it to "0", and SalvaDB and CaricaDB fill it
    ''' from the database; SalvaDB does not write it as a column.
    ''' </summary>
    Public id As String ' tempararia da non salvare
    Public Versione As Byte
    Public Release As Byte
    Public Marca As String
    Public Modello As String
    Public Cilindrata As String
    Public NumCilindri As String
    Public Targa As String
    Public KM As String
    Public KW As String
    Public UGELLI As String
    Public Motore As String ' Campo non più usato s
    Public Centralina As String
    Public NumSerie As String
    Public Descrizione As String
    Public Nota1 As String
    Public Nota2 As String
    Public Nota3 As String
    ''' <summary>
    ''' Each Polaris array has six slots, 0 to 5. The file path stores all six, but the database
    ''' columns cover only slots 1 to 5, so slot 0 comes back empty after CaricaDB.
    ''' </summary>
    Public Polaris_Centralina(5) As String
    Public Polaris_Inniettori(5) As String
    Public Polaris_Riduttore(5) As String

    Public IdCliente As Integer
    Public DirettivaCEE As String
    Public NumCalibrazione As String
    Public Data1Calibrazione As String
    Public Data2Calibrazione As String


    Public c1 As String
    Public c2 As String
    Public c3 As String
    Public c4 As String
    Public c5 As String
    Public c6 As String
    Public c7 As String
    Public c8 As String
    Public c9 As String

    ''' <summary>
    ''' ImportFile, SalvaDB and CaricaDB clear it; no method here sets it to True.
    ''' </summary>
    Public Modificato As Boolean
    ''' <summary>
    ''' Every method here that returns False first puts its reason in this field, so callers read it
    ''' after a False result.
    ''' </summary>
    Public Last_Error As String

    ''' <summary>
    ''' One MyDb instance serves both SalvaDB and CaricaDB. Its DTB table holds the rows of the last
    ''' DammiDTB call, and each method reads it right after querying.
    ''' </summary>
    Dim dbMap As New MyDb(2, Librearia.FileArchvio, "", "", "", "")

    ''' <summary>
    ''' Mappa and Settaggi must exist before the export, import and database methods run, because
    ''' those methods call into them.
    ''' </summary>
    Public Sub New()
        Mappa = New TMap()
        Settaggi = New Tsettaggi()
        Azzera()
    End Sub

#Region " GESTIONE FILES"
    ''' <summary>
    ''' Sets text fields to empty, numbers and injector slots to zero, and the id to "0". It leaves
    ''' Mappa, Settaggi, MappaSemplice, Modificato and Last_Error as they are.
    ''' </summary>
    Sub Azzera()
        Dim a As Integer
        ' Assigning 0 to the String field stores the text "0".
        id = 0
        Versione = 0
        Release = 0
        Marca = ""
        Modello = ""
        Cilindrata = ""
        NumCilindri = ""
        Targa = ""
        KM = ""
        KW = ""
        UGELLI = ""
        Motore = ""
        Centralina = ""
        NumSerie = ""
        Descrizione = ""
        Nota1 = ""
        Nota2 = ""
        Nota3 = ""
        For k As Integer = 0 To 5
            Polaris_Centralina(k) = ""
            Polaris_Riduttore(k) = ""
            Polaris_Inniettori(k) = ""
        Next

        IdCliente = 0
        DirettivaCEE = ""
        NumCalibrazione = ""
        Data1Calibrazione = ""
        Data2Calibrazione = ""
        For a = 0 To Inniettori.Length - 1
            Inniettori(a) = 0
        Next


        c1 = ""
        c2 = ""
        c3 = ""
        c4 = ""
        c5 = ""
        c6 = ""
        c7 = ""
        c8 = ""
        c9 = ""

    End Sub
    ''' <summary>
    ''' Copies the fields into an hGas record and writes it at the start of the named file with
    ''' FilePut. Mappa, Settaggi and the injector table go in as the strings their serializers
    ''' produce. If anything throws, it returns False with Last_Error set.
    ''' </summary>
    Function ExportFile(ByVal Files As String) As Boolean
        Try

            Dim indiceFile As Integer = 0
            Dim trama As New hGas
            ' The file is stamped with the program's cVersione and cRelease, not with this
            ' record's own Versione and Release, so the 1.5.0 check in ImportFile sees the version
            ' of the program that wrote the file.
            trama.Versione = cVersione
            trama.Release = cRelease
            trama.Marca = Marca
            trama.Modello = Modello
            trama.Cilindrata = Cilindrata
            trama.NumCilindri = NumCilindri
            trama.Targa = Targa
            trama.KM = KM
            trama.KW = KW
            trama.UGELLI = UGELLI
            trama.Motore = Motore
            trama.Centralina = Centralina
            trama.NumSerie = NumSerie
            trama.Descrizione = Descrizione
            trama.Nota1 = Nota1
            trama.Nota2 = Nota2
            trama.Nota3 = Nota3
            trama.Mappa = Mappa.ObjToString()
            trama.Settaggi = Settaggi.ObjToString()
            trama.Inniettori = Inniettori_ObjToString()

            trama.Polaris_Centralina = matToString(Polaris_Centralina)
            trama.Polaris_Inniettori = matToString(Polaris_Inniettori)
            trama.Polaris_Riduttore = matToString(Polaris_Riduttore)
            trama.IdCliente = IdCliente
            trama.DirettivaCEE = DirettivaCEE
            trama.NumCalibrazione = NumCalibrazione
            trama.Data1Calibrazione = Data1Calibrazione
            trama.Data2Calibrazione = Data2Calibrazione
            ' The nine c fields are written blank, so after a file round trip ImportFile reads
            ' them back as empty strings, whatever they held.
            trama.c1 = ""
            trama.c2 = ""
            trama.c3 = ""
            trama.c4 = ""
            trama.c5 = ""
            trama.c6 = ""
            trama.c7 = ""
            trama.c8 = ""
            trama.c9 = ""

            trama.fine = "end"

            Dim mCalibr As New tMappaCalibr
            ' Calibration corrections are stored with a tab after each value, e.g. {3,5} gives 3
            ' then a tab, then 5 then a tab.
            trama.mappaCalibr.CorrCalibr = matToString(Mappa.MapCalibr)
            trama.MappaSemplice = ""
            ' Semicolons go only between values: 21 zeros give "0;0;…;0" with 20 separators, which
            ' ImportFile splits back into exactly 21 pieces.
            For k As Integer = 0 To 20
                If k > 0 Then trama.MappaSemplice &= ";"
                trama.MappaSemplice &= MappaSemplice(k).ToString
            Next k


            ' FreeFile gives an unused file number for the VB file functions; the record goes at
            ' position 1, the start of the file.
            Dim NumeroFile As Integer = FreeFile()
            FileOpen(NumeroFile, Files, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            FilePut(NumeroFile, trama, 1)

            FileClose(NumeroFile)
            Return True
        Catch ex As Exception
            Last_Error = ex.Message

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads an hGas record from position 1 of the file and copies it into the fields. It returns
    ''' True even when the map, settings or injector parts fail to parse, because those failures
    ''' only show a message box. Any exception, such as a missing file or a short MappaSemplice
    ''' list, gives False with Last_Error set; fields copied before the exception keep their new
    ''' values.
    ''' </summary>
    Function ImportFile(ByVal files As String) As Boolean
        Try
            Dim trama As New hGas
            Dim s As String = ""
            Dim num As Integer = FreeFile()
            FileOpen(num, files, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            FileGet(num, trama, 1)
            ' For Versione 1 and Release 5 this builds "1.5.0", the three-part form that
            ' VersCompare compares.
            Dim vers As String = trama.Versione.ToString & "." & trama.Release.ToString & ".0"
            ' The calibration block is offered only for files whose version does not compare below
            ' 1.5.0, and only after the user agrees; answering No leaves Mappa.MapCalibr
            ' unchanged.
            If Not CommonLib.VersCompare(vers, "1.5.0", True) < 0 Then
                If MsgBox(Librearia.CText("Caricare anche la Mappa Calibrazione"), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StringTomat(trama.mappaCalibr.CorrCalibr, Mappa.MapCalibr)
                End If
            End If
            ' Everything needed is already in trama, so the file is closed before the fields are
            ' copied.
            FileClose(num)
            Modificato = False
            ' Versione and Release take the file's values, which ExportFile set from the program
            ' constants.
            Versione = trama.Versione
            Release = trama.Release
            Marca = trama.Marca
            Modello = trama.Modello
            Cilindrata = trama.Cilindrata
            NumCilindri = trama.NumCilindri
            Targa = trama.Targa
            KM = trama.KM
            KW = trama.KW
            UGELLI = trama.UGELLI
            Motore = trama.Motore
            Centralina = trama.Centralina
            NumSerie = trama.NumSerie
            Descrizione = trama.Descrizione
            Nota1 = trama.Nota1
            Nota2 = trama.Nota2
            Nota3 = trama.Nota3

            s = trama.Mappa
            ' A parse failure is shown to the user but neither stops the import nor changes its
            ' True result.
            If Mappa.StringToObj(s) = False Then
                MsgBox("Errore Lettura file :" & Mappa.Last_Error)
            End If
            s = trama.Settaggi
            If Settaggi.StringToObj(s) = False Then
                MsgBox("Errore Lettura file :" & Settaggi.Last_Error)
            End If
            s = trama.Inniettori
            If Inniettori_StringToObj(s) = False Then
                MsgBox("Errore Lettura file :" & Last_Error)
            End If


            ' Return values are ignored here; see StringTomat for how extra or missing pieces
            ' affect the target array.
            StringTomat(trama.Polaris_Centralina, Polaris_Centralina)
            StringTomat(trama.Polaris_Inniettori, Polaris_Inniettori)
            StringTomat(trama.Polaris_Riduttore, Polaris_Riduttore)

            IdCliente = trama.IdCliente
            DirettivaCEE = trama.DirettivaCEE
            NumCalibrazione = trama.NumCalibrazione
            Data1Calibrazione = trama.Data1Calibrazione
            Data2Calibrazione = trama.Data2Calibrazione
            c1 = trama.c1
            c2 = trama.c2
            c3 = trama.c3
            c4 = trama.c4
            c5 = trama.c5
            c6 = trama.c6
            c7 = trama.c7
            c8 = trama.c8
            c9 = trama.c9
            ' A blank list leaves MappaSemplice as it was. Otherwise at least 21 semicolon pieces
            ' are needed, and fewer throw, ending the import with False. Val turns non-numeric
            ' text into 0 and reads the leading number of mixed text, e.g. "12x" gives 12.
            If trama.MappaSemplice.Trim.Length > 0 Then
                Dim c() As String = trama.MappaSemplice.Split(";")
                For k As Integer = 0 To 20
                    MappaSemplice(k) = Val(c(k))
                Next k
            End If

            trama.fine = "end"
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Writes the record to Archivio as an INSERT when insert is True. Otherwise it writes an
    ''' UPDATE keyed on Marca, Modello and Descrizione. It then reloads the row id into id.
    ''' Modificato is cleared before the attempt, so it stays False even when the save fails.
    ''' </summary>
    Function SalvaDB(ByVal insert As Boolean) As Boolean
        Modificato = False
        Try
            Dim sql As String = ""
            ' versione 
            Versione = cVersione
            Release = cRelease

            Dim q As String = ""
            Dim qry As String = ""
            If insert Then

                ' The columns here must match the values below one for one and in the same order;
                ' a new column needs a value at the same position.
                q = "Insert into Archivio (Versione,Release,Marca,Modello,Cilindrata,NumCilindri,Targa,KM,KW,Ugelli,Motore,Centralina,NumSerie,Descrizione,Nota1,Nota2,Nota3,"
                q &= "Mappa,Settaggi,Inniettori,IdCliente,DirettivaCEE,NumCalibrazione,Data1Calibrazione,Data2Calibrazione"
                q &= ",Polaris_Centralina1,Polaris_Centralina2,Polaris_Centralina3,Polaris_Centralina4,Polaris_Centralina5"
                q &= ",Polaris_Inniettori1,Polaris_Inniettori2,Polaris_Inniettori3,Polaris_Inniettori4,Polaris_Inniettori5"
                q &= ",Polaris_Riduttore1,Polaris_Riduttore2,Polaris_Riduttore3,Polaris_Riduttore4,Polaris_Riduttore5"
                q &= ",C1,c2,c3,c4,c5,c6,c7,c8,c9) "
                q &= " values( "
                ' Each text value goes through MyDb.Apic and is then uppercased, so stored text is
                ' uppercase. IdCliente is a number and goes in without Apic.
                q = q & MyDb.Apic(Versione.ToString()).ToUpper
                q = q & "," & MyDb.Apic(Release.ToString()).ToUpper
                q = q & "," & MyDb.Apic(Marca).ToUpper
                q = q & "," & MyDb.Apic(Modello).ToUpper
                q = q & "," & MyDb.Apic(Cilindrata).ToUpper
                q = q & "," & MyDb.Apic(NumCilindri).ToUpper
                q = q & "," & MyDb.Apic(Targa).ToUpper
                q = q & "," & MyDb.Apic(KM).ToUpper
                q = q & "," & MyDb.Apic(KW).ToUpper
                q = q & "," & MyDb.Apic(UGELLI).ToUpper
                q = q & "," & MyDb.Apic(Motore).ToUpper
                q = q & "," & MyDb.Apic(Centralina).ToUpper
                q = q & "," & MyDb.Apic(NumSerie).ToUpper
                q = q & "," & MyDb.Apic(Descrizione).ToUpper
                q = q & "," & MyDb.Apic(Nota1).ToUpper
                q = q & "," & MyDb.Apic(Nota2).ToUpper
                q = q & "," & MyDb.Apic(Nota3).ToUpper
                q = q & "," & MyDb.Apic(Mappa.ObjToString()).ToUpper
                q = q & "," & MyDb.Apic(Settaggi.ObjToString()).ToUpper
                q = q & "," & MyDb.Apic(Inniettori_ObjToString()).ToUpper
                q = q & "," & IdCliente.ToString
                q = q & "," & MyDb.Apic(DirettivaCEE).ToUpper
                q = q & "," & MyDb.Apic(NumCalibrazione).ToUpper
                q = q & "," & MyDb.Apic(Data1Calibrazione).ToUpper
                q = q & "," & MyDb.Apic(Data2Calibrazione).ToUpper
                ' Only Polaris slots 1 to 5 have columns, matching the five numbered columns
                ' listed above.
                For k As Integer = 1 To 5
                    q = q & "," & MyDb.Apic(Polaris_Centralina(k)).ToUpper
                Next k
                For k As Integer = 1 To 5
                    q = q & "," & MyDb.Apic(Polaris_Inniettori(k)).ToUpper
                Next k
                For k As Integer = 1 To 5
                    q = q & "," & MyDb.Apic(Polaris_Riduttore(k)).ToUpper
                Next k
                q = q & "," & MyDb.Apic(c1).ToUpper
                q = q & "," & MyDb.Apic(c2).ToUpper
                q = q & "," & MyDb.Apic(c3).ToUpper
                q = q & "," & MyDb.Apic(c4).ToUpper
                q = q & "," & MyDb.Apic(c5).ToUpper
                q = q & "," & MyDb.Apic(c6).ToUpper
                q = q & "," & MyDb.Apic(c7).ToUpper
                q = q & "," & MyDb.Apic(c8).ToUpper
                q = q & "," & MyDb.Apic(c9).ToUpper
                q &= ")"



            Else
                q = "Update Archivio set "

                q = q & "Versione = " & MyDb.Apic(Versione.ToString()).ToUpper
                q = q & ",Release =" & MyDb.Apic(Release.ToString()).ToUpper
                q = q & ",Marca =" & MyDb.Apic(Marca).ToUpper
                q = q & ",Modello =" & MyDb.Apic(Modello).ToUpper
                q = q & ",Cilindrata =" & MyDb.Apic(Cilindrata).ToUpper
                q = q & ",NumCilindri =" & MyDb.Apic(NumCilindri).ToUpper
                q = q & ",Targa =" & MyDb.Apic(Targa).ToUpper
                q = q & ",KM =" & MyDb.Apic(KM).ToUpper
                q = q & ",Kw =" & MyDb.Apic(KW).ToUpper
                q = q & ",ugelli =" & MyDb.Apic(UGELLI).ToUpper
                q = q & ",Motore =" & MyDb.Apic(Motore).ToUpper
                q = q & ",Centralina =" & MyDb.Apic(Centralina).ToUpper
                q = q & ",NumSerie =" & MyDb.Apic(NumSerie).ToUpper
                q = q & ",Descrizione =" & MyDb.Apic(Descrizione).ToUpper
                q = q & ",Nota1 =" & MyDb.Apic(Nota1).ToUpper
                q = q & ",Nota2 =" & MyDb.Apic(Nota2).ToUpper
                q = q & ",Nota3 =" & MyDb.Apic(Nota3).ToUpper
                q = q & ",Mappa =" & MyDb.Apic(Mappa.ObjToString()).ToUpper
                q = q & ",Settaggi =" & MyDb.Apic(Settaggi.ObjToString()).ToUpper
                q = q & ",Inniettori =" & MyDb.Apic(Inniettori_ObjToString()).ToUpper
                For k As Integer = 1 To 5
                    q &= ",Polaris_Centralina" & k.ToString & " =" & MyDb.Apic(Polaris_Centralina(k)).ToUpper
                Next k

                For k As Integer = 1 To 5
                    q &= ",Polaris_Inniettori" & k.ToString & " =" & MyDb.Apic(Polaris_Inniettori(k)).ToUpper
                Next k
                For k As Integer = 1 To 5
                    q &= ",Polaris_Riduttore" & k.ToString & " =" & MyDb.Apic(Polaris_Riduttore(k)).ToUpper
                Next k
                q = q & ",IdCliente =" & IdCliente.ToString
                q = q & ",DirettivaCEE =" & MyDb.Apic(DirettivaCEE).ToUpper
                q = q & ",NumCalibrazione =" & MyDb.Apic(NumCalibrazione).ToUpper
                q = q & ",Data1Calibrazione =" & MyDb.Apic(Data1Calibrazione).ToUpper
                q = q & ",Data2Calibrazione =" & MyDb.Apic(Data2Calibrazione).ToUpper
                q = q & ",c1 =" & MyDb.Apic(c1).ToUpper
                q = q & ",c2 =" & MyDb.Apic(c2).ToUpper
                q = q & ",c3 =" & MyDb.Apic(c3).ToUpper
                q = q & ",c4 =" & MyDb.Apic(c4).ToUpper
                q = q & ",c5 =" & MyDb.Apic(c5).ToUpper
                q = q & ",c6 =" & MyDb.Apic(c6).ToUpper
                q = q & ",c7 =" & MyDb.Apic(c7).ToUpper
                q = q & ",c8 =" & MyDb.Apic(c8).ToUpper
                q = q & ",c9 =" & MyDb.Apic(c9).ToUpper
                ' Rows are matched on Marca, Modello and Descrizione; if several rows share these
                ' three values, the UPDATE changes all of them.
                q = q & " where marca=" & MyDb.Apic(Marca)
                q = q & " and modello=" & MyDb.Apic(Modello)
                q = q & " and descrizione=" & MyDb.Apic(Descrizione)


            End If
            ' EseguiSql returns a row count; a negative count means failure, with the reason in
            ' dbMap.Last_Error.
            Dim righe As Integer = dbMap.EseguiSql(q)
            If righe < 0 Then
                Last_Error = dbMap.Last_Error
                Return False
            End If
            ' A record that no row holds under its keys (one imported from a file) is added instead.
            If righe = 0 And Not insert Then Return SalvaDB(True)
            ' The record takes the id of the row it was saved in, the one overwritten included.
            If insert Then
                ' The highest id is taken as the row just inserted.
                dbMap.DammiDTB("select max(id) from Archivio")
            Else
                dbMap.DammiDTB("select id from Archivio where marca=? and modello=? and descrizione=?", Marca, Modello, Descrizione)
            End If
            ' Rows(0) is the first row of the result, so when several rows share the key, the id
            ' of the first one returned is kept.
            id = dbMap.DTB.Rows(0)(0).ToString
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Loads the Archivio row whose id is cod into the fields. Azzera runs first, so a missing row
    ''' leaves an empty record and returns False with Last_Error set.
    ''' </summary>
    Function CaricaDB(ByVal cod As Integer) As Boolean
        Azzera()
        Modificato = False
        Try
            ' cod is an Integer, so only digits are joined into the SQL.
            Dim sql As String = "Select * from Archivio where id=" & cod.ToString

            dbMap.DammiDTB(sql)
            If dbMap.DTB.Rows.Count = 0 Then
                Last_Error = "Record non trovato."
                Return False
            End If
            id = dbMap.DTB.Rows(0)("id").ToString
            ' Versione and Release are Byte fields, so a stored value above 255 or non-numeric
            ' text throws, and the load ends with False.
            Versione = CInt(dbMap.DTB.Rows(0)("Versione").ToString)
            Release = CInt(dbMap.DTB.Rows(0)("Release").ToString)
            Marca = dbMap.DTB.Rows(0)("Marca").ToString
            Modello = dbMap.DTB.Rows(0)("Modello").ToString
            Cilindrata = dbMap.DTB.Rows(0)("Cilindrata").ToString
            NumCilindri = dbMap.DTB.Rows(0)("NumCilindri").ToString
            Targa = dbMap.DTB.Rows(0)("Targa").ToString
            KM = dbMap.DTB.Rows(0)("KM").ToString
            KW = dbMap.DTB.Rows(0)("KW").ToString
            UGELLI = dbMap.DTB.Rows(0)("UGELLI").ToString
            Motore = dbMap.DTB.Rows(0)("Motore").ToString
            Centralina = dbMap.DTB.Rows(0)("Centralina").ToString
            NumSerie = dbMap.DTB.Rows(0)("NumSerie").ToString
            Descrizione = dbMap.DTB.Rows(0)("Descrizione").ToString
            Nota1 = dbMap.DTB.Rows(0)("Nota1").ToString
            Nota2 = dbMap.DTB.Rows(0)("Nota2").ToString
            Nota3 = dbMap.DTB.Rows(0)("Nota3").ToString

            ' IdCliente is an Integer, so this text is converted implicitly; empty or non-numeric
            ' text throws and ends the load with False.
            IdCliente = dbMap.DTB.Rows(0)("IdCliente").ToString
            DirettivaCEE = dbMap.DTB.Rows(0)("DirettivaCEE").ToString
            NumCalibrazione = dbMap.DTB.Rows(0)("NumCalibrazione").ToString
            Data1Calibrazione = dbMap.DTB.Rows(0)("Data1Calibrazione").ToString
            Data2Calibrazione = dbMap.DTB.Rows(0)("Data2Calibrazione").ToString
            ' The Boolean results of these three parsers are ignored, so a malformed map, settings
            ' or injector string still gives True.
            Mappa.StringToObj(dbMap.DTB.Rows(0)("Mappa").ToString)
            Settaggi.StringToObj(dbMap.DTB.Rows(0)("Settaggi").ToString)
            Inniettori_StringToObj(dbMap.DTB.Rows(0)("Inniettori").ToString)
            ' Polaris slot 0 is not read and keeps the empty value Azzera gave it.
            For k As Integer = 1 To 5
                Polaris_Centralina(k) = dbMap.DTB.Rows(0)("Polaris_Centralina" & k.ToString).ToString
            Next k
            For k As Integer = 1 To 5
                Polaris_Inniettori(k) = dbMap.DTB.Rows(0)("Polaris_Inniettori" & k.ToString).ToString
            Next k
            For k As Integer = 1 To 5
                Polaris_Riduttore(k) = dbMap.DTB.Rows(0)("Polaris_Riduttore" & k.ToString).ToString
            Next k
            c1 = dbMap.DTB.Rows(0)("c1").ToString
            c2 = dbMap.DTB.Rows(0)("c2").ToString
            c3 = dbMap.DTB.Rows(0)("c3").ToString
            c4 = dbMap.DTB.Rows(0)("c4").ToString
            c5 = dbMap.DTB.Rows(0)("c5").ToString
            c6 = dbMap.DTB.Rows(0)("c6").ToString
            c7 = dbMap.DTB.Rows(0)("c7").ToString
            c8 = dbMap.DTB.Rows(0)("c8").ToString
            c9 = dbMap.DTB.Rows(0)("c9").ToString

            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function

#Region " PROCEDURE PER GESTIRE I DATI PER I DATABASE"

    ''' <summary>
    ''' Appends a tab after each element, so {"A","B"} gives A, tab, B, tab, and an empty array
    ''' gives an empty string; a Nothing element throws on ToString.
    ''' </summary>
    Public Function matToString(ByVal m() As String) As String
        Dim ss As String = ""
        For k As Integer = 0 To m.Length - 1
            ss &= m(k).ToString & vbTab
        Next
        Return ss
    End Function


    ''' <summary>
    ''' Works like the String version, trailing tab included: {3,5} gives 3, tab, 5, tab.
    ''' </summary>
    Function matToString(ByVal m() As Integer) As String
        Dim ss As String = ""
        For k As Integer = 0 To m.Length - 1
            ss &= m(k).ToString & vbTab
        Next
        Return ss
    End Function


    ''' <summary>
    ''' Splits s on tabs and copies the pieces by position from index 0. matToString ends every
    ''' element with a tab, so the split gives one more piece than the source had, and the last
    ''' piece is empty. If the pieces outnumber mia's slots, the assignment past the end throws
    ''' after the earlier slots are filled, and the method returns False. With fewer pieces, the
    ''' remaining slots stay untouched.
    ''' </summary>
    Function StringTomat(ByVal s As String, ByRef mia() As String) As Boolean
        Try
            Dim cc() As String
            cc = s.Split(vbTab)
            For k As Integer = 0 To cc.Length - 1
                mia(k) = cc(k)
            Next
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like the String version, but each piece goes through Val, so the empty trailing piece
    ''' and any non-numeric text become 0 instead of failing.
    ''' </summary>
    Function StringTomat(ByVal s As String, ByRef mia() As Integer) As Boolean
        Try
            Dim cc() As String
            cc = s.Split(vbTab)
            For k As Integer = 0 To cc.Length - 1
                mia(k) = Val(cc(k))
            Next
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function

#End Region

#Region " GESTIONE INNIETTORI "
    ''' <summary>
    ''' Writes all 21 injector slots, each followed by a tab, and ends with a carriage return;
    ''' Inniettori_StringToObj uses that carriage return as its end marker.
    ''' </summary>
    Function Inniettori_ObjToString() As String
        Dim s As String = ""
        For k As Integer = 0 To 20
            s &= Inniettori(k).ToString & vbTab
        Next
        s &= vbCr
        Return s
    End Function

    ''' <summary>
    ''' Splitting the stored form gives 22 pieces: the 21 values and a last piece that must be
    ''' exactly vbCr. Values are stored before the marker is checked, so a string that fails the
    ''' check still overwrites the table. Fewer than 22 pieces, or a non-numeric value, throws and
    ''' returns False with Last_Error set.
    ''' </summary>
    Function Inniettori_StringToObj(ByVal s As String) As Boolean
        Try
            Dim r() As String
            r = s.Split(vbTab)
            For k As Integer = 0 To 20
                ' The String piece is converted to Integer implicitly, which throws for text such
                ' as "" or "x".
                Inniettori(k) = r(k)
            Next
            If r(21) <> vbCr Then
                Last_Error = "File non valido."
                Return False
            End If
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function

#End Region

End Class
