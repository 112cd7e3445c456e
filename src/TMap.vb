''' <summary>
''' Holds a calibration map as a two-dimensional integer grid, together with seven temperature
''' corrections, four integrator values and five graph flags, and converts the map to and from
''' tab-separated text, a grid control, an integer table and a hex string. Map(0,0) acts as a marker
''' that the loaders set to 1 once values are present. GridToMap and HexToMap fill only from index 1
''' onward. ObjToString writes a record that StringToObj reads back, with MapToString and
''' StringToMap nested inside for the map itself. Failures are caught, stored in Last_Error and
''' reported as a False or empty return.
''' </summary>
Public Class TMap

    Public Correzioni_Temperature(0 To 6) As Integer

    ''' <summary>
    ''' The bounds come from the lengths of iRighe and iColonne, and the array is indexed as (row,
    ''' column).
    ''' </summary>
    Public Map(0 To iRighe.Length - 1, 0 To iColonne.Length - 1) As Integer
    Public MapCalibr(0 To iRighe.Length - 1) As Integer

    Public IntegratoreBank1 As Integer
    Public IntegratoreBank2 As Integer
    Public IntegratoreLBank1 As Integer
    Public IntegratoreLBank2 As Integer

    Public Flag_Graf(0 To 4) As Boolean

    Public Modificato As Boolean
    Public Last_Error As String

    Private dbMap As MyDb

    Public Sub New()
        Azzera()
    End Sub

    ''' <summary>
    ''' The count is 1 when the Map(0,0) marker is nonzero and 0 otherwise, because the loop body
    ''' runs exactly once.
    ''' </summary>
    Public Function TotMapAttive() As Integer
        Dim Counter As Integer = 0
        Dim c As Integer
        For c = 1 To 1
            If Map(0, 0) <> 0 Then Counter += 1
        Next
        Return Counter
    End Function

    ''' <summary>
    ''' Unlike Azzera, this also clears MapCalibr, but it leaves the corrections, integrators and
    ''' flags unchanged.
    ''' </summary>
    Public Sub AzzeraMappa()
        For i As Integer = 0 To iColonne.Length - 1
            For j As Integer = 0 To iRighe.Length - 1
                MapCalibr(j) = 0
                Map(j, i) = 0
            Next
        Next
        Modificato = False

    End Sub


    Private Sub Azzera()
        ' Each new instance creates its own MyDb on FileArchvio with the Access2007 driver.
        dbMap = New MyDb(MyDriver.Access2007, FileArchvio)

        For i As Integer = 0 To iColonne.Length - 1
            For j As Integer = 0 To iRighe.Length - 1
                Map(j, i) = 0
            Next
        Next
        Modificato = False

        IntegratoreBank1 = 0
        IntegratoreBank2 = 0
        IntegratoreLBank1 = 0
        IntegratoreLBank2 = 0

        For i As Integer = 0 To 6
            Correzioni_Temperature(i) = 0
        Next

        For j As Integer = 0 To 4
            Flag_Graf(j) = False
        Next

    End Sub

    ''' <summary>
    ''' The fields are written in the order StringToObj reads them: seven corrections, the map, then
    ''' four integrators. The tab after the last integrator makes the closing Chr(13) a separate
    ''' thirteenth field, at index 12.
    ''' </summary>
    Public Function ObjToString() As String
        Dim risultato As String = ""

        For i As Integer = 0 To 6
            risultato &= Correzioni_Temperature(i).ToString & vbTab
        Next
        risultato &= Me.MapToString & vbTab
        risultato &= IntegratoreBank1.ToString & vbTab
        risultato &= IntegratoreBank2.ToString & vbTab
        risultato &= IntegratoreLBank1.ToString & vbTab
        risultato &= IntegratoreLBank2.ToString & vbTab

        risultato &= Chr(13)
        Return risultato
    End Function


    Public Function StringToObj(ByVal s As String) As Boolean
        Dim Param() As String

        Try
            Param = s.Split(vbTab)
            For i As Integer = 0 To 6
                Correzioni_Temperature(i) = CInt(Param(i))
            Next
            Me.StringToMap(Param(7))

            IntegratoreBank1 = CInt(Param(8))
            IntegratoreBank2 = CInt(Param(9))
            IntegratoreLBank1 = CInt(Param(10))
            IntegratoreLBank2 = CInt(Param(11))

            ' Field 12 must be exactly the Chr(13) that ObjToString appends, so a record with
            ' extra fields is rejected here. A record with too few fields throws, and the Catch
            ' handles it.
            If Param(12) <> Chr(13) Then
                Last_Error = "File non valido."
                Return False
            End If

            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funzione che restituisce la mappa in formato stringa.
    ''' </summary>
    Public Function MapToString() As String
        Dim temp() As String
        Dim temp2 As String

        Try
            ReDim temp(0 To iRighe.Length - 1)
            For j As Integer = 0 To iRighe.Length - 1
                temp2 = ""
                For i As Integer = 0 To iColonne.Length - 1
                    ' Cells within a row are joined with Chr(218) and rows with Chr(219), and Mid
                    ' then trims the trailing cell separator. For example, a row holding 1, 2 and
                    ' 3 becomes 1, separator, 2, separator, 3.
                    temp2 &= Map(j, i).ToString & Chr(218)
                Next
                temp2 = Mid(temp2, 1, temp2.Length - 1)
                temp(j) = temp2
            Next
            Return Join(temp, Chr(219))

        Catch ex As Exception
            Last_Error = ex.Message
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Funzione che converte una mappa in formato stringa ad oggetto.
    ''' </summary>
    Public Function StringToMap(ByVal stringa As String) As Boolean
        Dim stringhe() As String
        Dim valori() As String
        Dim mappa As String

        Try
            mappa = ""
            ' Splitting uses the same two separators as MapToString. Input with more rows or cells
            ' than Map holds raises an index error that the Catch handles. Shorter input leaves
            ' the remaining cells unchanged.
            stringhe = stringa.Split(Chr(219))
            For j As Integer = 0 To stringhe.Length - 1
                valori = stringhe(j).Split(Chr(218))
                For i As Integer = 0 To valori.Length - 1
                    Map(j, i) = CInt(valori(i))
                Next
            Next
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Funzione che importa la mappa dalle celle del grid e imposta Map(0,0) se la mappa contiene valori
    ''' </summary>
    Public Function GridToMap(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid) As Boolean
        Dim cella As String
        Dim valore As Integer
        Try
            cella = ""
            ' Row 0 and column 0 of the grid are skipped. Any non-empty cell sets the marker, even
            ' one holding "0". Empty cells are stored as 0. Non-numeric text makes CInt throw
            ' after earlier cells have already been written.
            For c As Integer = 1 To iColonne.Length - 1
                For r As Integer = 1 To iRighe.Length - 1
                    cella = CStr(grid.Item(r, c))
                    If cella <> "" Then Map(0, 0) = 1
                    If cella = "" Then cella = "0"
                    Map(r, c) = CInt(cella)
                Next
            Next
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Every cell is copied, row 0 and column 0 included, so the table must be at least as large as
    ''' Map. Map(0,0) is then overwritten with the marker.
    ''' </summary>
    Public Function CaricaMapTable(ByVal table(,) As Integer) As Boolean
        For j As Integer = 0 To iColonne.Length - 1
            For i As Integer = 0 To iRighe.Length - 1
                Map(i, j) = table(i, j)
            Next
        Next
        Map(0, 0) = 1
        Return True
    End Function


    Public Function HexToMap(ByVal hexString As String) As Boolean

        ' Mid is 1-based, so pos starts at 1 and advances two characters for each cell.
        Dim pos As Integer = 1
        Dim lettura As Integer
        Dim temp As String

        Try
            temp = ""
            ' Cells are read row by row starting at (1,1), the reverse loop nesting of GridToMap.
            For r As Integer = 1 To iRighe.Length - 1
                For c As Integer = 1 To iColonne.Length - 1

                    lettura = CInt(Val("&h" & Mid(hexString, pos, 2)))
                    ' Each pair is treated as a signed byte: "FF" is 255, and subtracting 256
                    ' gives -1, while "7F" stays 127.
                    If lettura > 127 Then
                        lettura = lettura - 256
                    End If
                    Map(r, c) = lettura
                    ' Only a nonzero byte sets the marker, whereas GridToMap sets it for any
                    ' non-empty cell.
                    If lettura <> 0 Then Map(0, 0) = 1

                    pos += 2
                Next
            Next
            Return True
        Catch ex As Exception
            Last_Error = ex.Message
            Return False
        End Try

    End Function

End Class
