''' <summary>
''' The vehicle record's file and text forms: TGAS export and import, TMap and Tsettaggi.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Each call gives a new name, so tests running together never share a file.
    ''' </summary>
    Private Shared Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub ExportThenImportKeepsTheWholeRecord()
        Dim gas As New Pegasus.TGAS
        gas.Marca = "FIAT"
        gas.Modello = "PUNTO"
        gas.Targa = "AB123CD"
        gas.Descrizione = "1.2 8V"
        gas.IdCliente = 4
        gas.Polaris_Centralina(3) = "PC3"
        gas.Mappa.Map(2, 5) = -7
        ' Setting cells far apart, and arrays at several indexes, checks that the export keeps
        ' more than the first entries.
        gas.Mappa.Map(15, 20) = 33
        gas.Mappa.Correzioni_Temperature(4) = 9
        gas.Mappa.MapCalibr(3) = 12
        gas.Settaggi.TipoInniettore = 3
        gas.Settaggi.StrategiaAcc = 1.5D
        gas.Settaggi.CorrPress(14) = -4
        gas.Inniettori(2) = 1
        gas.MappaSemplice(20) = 44
        Dim file As String = TempFile(".pgs")
        Try
            Assert.True(gas.ExportFile(file), gas.Last_Error)

            Dim back As New Pegasus.TGAS
            Using dialogs As New DialogAnswerer("Yes")
                Assert.True(back.ImportFile(file), back.Last_Error)
                ' The file carries the program's version 1.5, so the calibration map is offered.
                Assert.Single(dialogs.Texts)
            End Using
            Assert.Equal("FIAT", back.Marca)
            Assert.Equal("PUNTO", back.Modello)
            Assert.Equal("AB123CD", back.Targa)
            Assert.Equal("1.2 8V", back.Descrizione)
            Assert.Equal(4, back.IdCliente)
            ' The export leaves the source record's client id as it was.
            Assert.Equal(4, gas.IdCliente)
            Assert.Equal("PC3", back.Polaris_Centralina(3))
            Assert.Equal(-7, back.Mappa.Map(2, 5))
            Assert.Equal(33, back.Mappa.Map(15, 20))
            Assert.Equal(9, back.Mappa.Correzioni_Temperature(4))
            Assert.Equal(3, back.Settaggi.TipoInniettore)
            Assert.Equal(1.5D, back.Settaggi.StrategiaAcc)
            Assert.Equal(-4, back.Settaggi.CorrPress(14))
            Assert.Equal(1, back.Inniettori(2))
            Assert.Equal(44, back.MappaSemplice(20))
            Assert.Equal(12, back.Mappa.MapCalibr(3))
            ' A freshly imported record counts as not modified.
            Assert.False(back.Modificato)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub MapTextFormRoundTripsAndRejectsAnUnterminatedString()
        Dim map As New Pegasus.TMap
        map.Map(1, 1) = 5
        map.Map(7, 13) = -3
        map.IntegratoreBank2 = 21
        map.Correzioni_Temperature(6) = -2
        Dim text As String = map.ObjToString()

        Dim back As New Pegasus.TMap
        Assert.True(back.StringToObj(text))
        Assert.Equal(5, back.Map(1, 1))
        Assert.Equal(-3, back.Map(7, 13))
        Assert.Equal(21, back.IntegratoreBank2)
        Assert.Equal(-2, back.Correzioni_Temperature(6))

        ' TrimEnd strips every trailing carriage return, which leaves the text without its
        ' terminator, so the parse fails and sets the error text.
        Assert.False(back.StringToObj(text.TrimEnd(Chr(13))))
        Assert.Equal("File non valido.", back.Last_Error)
    End Sub

    <Fact>
    Public Sub MapHexFormReadsSignedBytesRowByRow()
        Dim map As New Pegasus.TMap
        ' Row 1 starts with 0x05, 0xFE (-2), 0x7F and 0x80 (-128); the string ends there, so the
        ' rest of the map reads as 0.
        Assert.True(map.HexToMap("05FE7F80"))
        Assert.Equal(5, map.Map(1, 1))
        Assert.Equal(-2, map.Map(1, 2))
        Assert.Equal(127, map.Map(1, 3))
        Assert.Equal(-128, map.Map(1, 4))
        Assert.Equal(0, map.Map(1, 5))
        Assert.Equal(0, map.Map(15, 20))

        ' 20 cells a row: the 21st byte is row 2, column 1.
        Assert.True(map.HexToMap(New String("0"c, 40) & "0A"))
        Assert.Equal(10, map.Map(2, 1))
    End Sub

    <Fact>
    Public Sub SettingsTextFormRoundTripsAndRejectsAMissingTerminator()
        Dim s As New Pegasus.Tsettaggi
        s.TempoMin = 12
        s.OBD_FLAG = True
        s.StrategiaAcc = 2.5D
        s.CkCilindri(4) = True
        s.SVCilindri(8) = True
        s.FineGasPress = 1.25
        s.TipoAlimentazione = 1
        s.CorrPress(0) = 7
        s.CommutazioneACaldoTemp = 35
        s.PartenzeEmergenza = 3
        ' The fields set above cover integers, a flag, decimals, doubles and two arrays.
        Dim text As String = s.ObjToString()

        Dim back As New Pegasus.Tsettaggi
        Assert.True(back.StringToObj(text), back.Last_Error)
        Assert.Equal(12, back.TempoMin)
        Assert.True(back.OBD_FLAG)
        Assert.Equal(2.5D, back.StrategiaAcc)
        Assert.True(back.CkCilindri(4))
        Assert.True(back.SVCilindri(8))
        Assert.Equal(1.25, back.FineGasPress)
        Assert.Equal(1, back.TipoAlimentazione)
        Assert.Equal(7, back.CorrPress(0))
        Assert.Equal(35, back.CommutazioneACaldoTemp)
        Assert.Equal(3, back.PartenzeEmergenza)

        ' A new instance is used so that the values just read into back play no part in the failed
        ' parse.
        Assert.False(New Pegasus.Tsettaggi().StringToObj(text.TrimEnd(Chr(13))))
    End Sub
End Class
