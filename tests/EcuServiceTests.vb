Imports Pegasus.Librearia

''' <summary>
''' Diagnosis and service with the control unit through CElios and the stand-in: errors, injectors,
''' calibration, the car's OBD codes, counters, firmware, serial number and factory reset.
''' </summary>
Public Class EcuServiceTests

    <Fact>
    Public Sub ErrorsAreReadAndCleared()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            Assert.Equal(2, elios.stNumErrori)
            ' The flag is raised before each request so that the wait that follows cannot end at
            ' once on a flag already clear; the reply clears it.
            elios.AttesaErrori = True
            elios.LeggiErrori()
            EcuCable.Attendi(Function() Not elios.AttesaErrori)
            ' Count, then type and value of each: a low gas pressure and a low battery.
            Assert.Equal("02" & "03000000B4" & "0B00000230", elios.stStrError)
            elios.AttesaErrori = True
            elios.CancellaErrori()
            ' Waiting on the count as well as the flag makes sure the cleared count has been read
            ' back, not only that the command was answered.
            EcuCable.Attendi(Function() Not elios.AttesaErrori AndAlso elios.stNumErrori = 0)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub ErrorListShowsEachRecordWithItsValue()
        ' The error texts come from CText, so the texts must be loaded before the form fills its
        ' list.
        TestEnv.LoadTexts()
        Dim f As New Pegasus.FrmErrori
        ' A battery reading of 560 is 10.94 V; injector bits 5 are injectors 1 and 3.
        f.SetErrors("02" & "0B00000230" & "0400000005")
        Assert.Equal(2, f.ListErrori.Items.Count)
        Assert.Equal(CText("Tensione Batteria Bassa ") & " 10.94", f.ListErrori.Items(0).ToString)
        ' Each set bit adds its injector number to the text with no separator, so bits 1 and 3
        ' show as "13".
        Assert.Equal(CText("Anomalia Iniettore") & " : 13", f.ListErrori.Items(1).ToString)
        ' A count that does not parse keeps the list as it was.
        Assert.ThrowsAny(Of Exception)(Sub() f.SetErrors("x"))
        ' The list still holds the two items of the earlier call.
        Assert.Equal(2, f.ListErrori.Items.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub InjectorTurnedOffStopsInjecting()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' The wait makes sure the third injector (index 2) is on and injecting first, so a
            ' zero time later can only come from the change.
            EcuCable.Attendi(Function() elios.Iniettori(2).Enabled AndAlso elios.Iniettori(2).MsBenzina > 0)
            elios.AbilitaIniettore = True
            elios.ChangeEnable(2)
            EcuCable.Attendi(Function() Not elios.AbilitaIniettore)
            EcuCable.Attendi(Function() Not elios.Iniettori(2).Enabled AndAlso elios.Iniettori(2).MsBenzina = 0)
            ' The neighbouring injector keeps injecting, so only the chosen one was turned off.
            Assert.True(elios.Iniettori(1).MsBenzina > 0)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationRunsToItsEndAndLeavesTheMapAndTheCount()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' A stop ends a calibration that has begun.
            elios.AttesaCal = True
            elios.AvviaCalibrazione(2, 5, 0, 0)
            EcuCable.Attendi(Function() Not elios.AttesaCal)
            ' Progress of at least 1 shows the calibration is under way before the stop is sent.
            EcuCable.Attendi(Function() elios.stAvanzCalibr >= 1)
            elios.AttesaStopCal = True
            elios.StopCalibrazione()
            EcuCable.Attendi(Function() Not elios.AttesaStopCal)
            ' Progress is noted after the stop, then left for 1.5 s and a fresh update; an
            ' unchanged value shows nothing advanced after the stop.
            Dim fermo As Integer = elios.stAvanzCalibr
            Threading.Thread.Sleep(1500)
            EcuCable.Attendi(Function() elios.stFlagShow)
            Assert.Equal(fermo, elios.stAvanzCalibr)

            ' Four measures of one second and eleven more steps.
            elios.AvviaCalibrazione(2, 1, 0, 0)
            ' The second argument gives this longer run more time than the default wait.
            EcuCable.Attendi(Function() elios.stAvanzCalibr = 15, 25)
            elios.LeggiNumCalibr()
            EcuCable.Attendi(Function() elios.stCALNum = 1)
            ' The last calibration date comes back as the day of the month and a two-digit year,
            ' hence Year Mod 100.
            Assert.Equal(DateTime.Today.Day, elios.stCALLastDD)
            Assert.Equal(DateTime.Today.Year Mod 100, elios.stCALLastYY)
            ' This flag works the other way round from the others: it is cleared before the
            ' request and set when the map has arrived.
            elios.AttesaMappaLoaded = False
            elios.LeggiMappaCompress(Nothing)
            EcuCable.Attendi(Function() elios.AttesaMappaLoaded)
            Assert.Equal(12, PGAS.Mappa.Map(5, 5))
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub CarTroubleCodesAreReadAndCleared()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            Assert.Equal(1, elios.stMIL)
            elios.OBDReadErrors()
            EcuCable.Attendi(Function() elios.stOBDNumErrors = 2)
            ' P0171 and P0300, two bytes each, as the OBD window reads them.
            Assert.Equal({&H1, &H71, &H3, &H0, 0, 0}, elios.stOBDDTC)
            elios.OBDResetErrors()
            ' After the reset the lamp goes off, and a second read finds no stored codes.
            EcuCable.Attendi(Function() elios.stMIL = 0)
            elios.OBDReadErrors()
            EcuCable.Attendi(Function() elios.stOBDNumErrors = 0)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub UsageTimersAndPartialReset()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' The counters arrive some time after the link is up, so the texts are read only once
            ' a total life is in.
            EcuCable.Attendi(Function() elios.stTotalLife > 0)
            Assert.Equal("12:00", elios.GetTempoBenzina)
            Assert.Equal("2:30", elios.GetTempoParziale)
            ' 12 hours on petrol and the 30:00 on gas read in EcuLinkTests make 42 hours, 42 ×
            ' 3600 = 151200 s; the L suffix keeps the product a Long.
            Assert.True(elios.stTotalLife >= 42L * 3600)
            elios.ResetParziale()
            ' Only the partial counter goes back to zero; the other counters are left alone.
            EcuCable.Attendi(Function() elios.GetTempoParziale = "0:00")
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    ''' <summary>An S19 record with its checksum: type, then the bytes from the address on.</summary>
    Private Shared Function Record(ByVal tipo As String, ByVal dati As String) As String
        ' The count byte covers the data bytes plus the checksum: "0000" is two bytes, so the
        ' count is 03.
        Dim corpo As String = Hex(dati.Length \ 2 + 1).PadLeft(2, "0"c) & dati
        Dim somma As Integer = 0
        For k As Integer = 0 To corpo.Length - 1 Step 2
            ' Each pair of hex digits is one byte, the count included.
            somma += Convert.ToInt32(corpo.Substring(k, 2), 16)
        Next
        ' The checksum is 255 minus the low byte of the sum: for Record("9", "0000") the sum is 3,
        ' the checksum FC, and the line "S9030000FC".
        Return "S" & tipo & corpo & Hex(255 - (somma And 255)).PadLeft(2, "0"c)
    End Function

    <Fact>
    Public Sub FirmwareFileIsTakenAndStarted()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' A firmware file as Advanced > Crea File Firmware writes it: the hardware it fits and the
            ' S19 lines, each encrypted with the key written before the hardware.
            Dim s19() As String = {Record("0", "0000" & "312E332E36"), Record("1", "1000" & "0102030405060708"), Record("9", "0000")}
            ' A fresh GUID name keeps test runs from sharing a file.
            Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".fmw")
            ' The resource file is only complete once the writer is disposed, so the update below
            ' reads it after End Using.
            Using w As New Resources.ResourceWriter(file)
                w.AddResource("HWCompatibility", "37-07100002-10020001")
                For i As Integer = 0 To s19.Length - 1
                    ' Each line is encrypted with the same key, 37, that leads the compatibility
                    ' entry.
                    w.AddResource("Line" & (i + 1), Pegasus.CommonLib.CryptaString(s19(i), 37))
                Next
                w.AddResource("LineNumber", CStr(s19.Length + 1))
            End Using
            Try
                elios.StopTimer()
                elios.AttesaBoot = True
                elios.RunBootloader()
                EcuCable.Attendi(Function() Not elios.AttesaBoot)
                Assert.True(elios.stBootloader)
                elios.AttesaFirmware = True
                elios.InvioFirmware()
                EcuCable.Attendi(Function() Not elios.AttesaFirmware)
                ' ECURestarted is true once per restart; reading it here takes up the pending
                ' restart, so the wait below needs a new one.
                Assert.True(elios.ECURestarted)
                Assert.True(elios.AggiornaFirmware(file))
                ' The unit starts the new firmware and says so.
                EcuCable.Attendi(Function() elios.ECURestarted)
                Assert.Equal("1.3.6", elios.VersFirmware)
            Finally
                ' The temporary file is deleted even when an assertion fails.
                IO.File.Delete(file)
            End Try
            ' The timer was stopped before the bootloader, so only Disconnect is left.
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub SerialNumberAndFactoryParametersTakeEffectAfterTheRestart()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' This takes up the restart from connecting, so the next wait sees only the restart
            ' after the serial write.
            Assert.True(elios.ECURestarted)
            elios.ScriviSeriale("07100003", &H54321)
            EcuCable.Attendi(Function() elios.ECURestarted)
            Assert.Equal("07100003", elios.VersHardware)
            Assert.Equal(&H54321L, elios.NumCentralina)

            ' The whole settings object is replaced, and SetSetting sends what PGAS.Settaggi now
            ' holds.
            PGAS.Settaggi = New Pegasus.Tsettaggi With {.TempoMinimo = 50, .TipoInniettore = 2}
            elios.AttesaWriteSetting = True
            elios.SetSetting()
            EcuCable.Attendi(Function() Not elios.AttesaWriteSetting)
            elios.ResettaECU()
            EcuCable.Attendi(Function() elios.ECURestarted)
            elios.AttesaSetting = True
            elios.ReadSetting()
            EcuCable.Attendi(Function() Not elios.AttesaSetting)
            ' The read-back gives 35, not the 50 sent, so after the reset the unit holds a value
            ' other than the one written.
            Assert.Equal(35, PGAS.Settaggi.TempoMinimo)

            ' Formatting clears what the unit keeps, its counters too.
            elios.FormattaECU()
            EcuCable.Attendi(Function() elios.ECURestarted)
            ' The petrol time reads "0:00" only once the counters have been read again after the
            ' format.
            EcuCable.Attendi(Function() elios.GetTempoBenzina = "0:00")
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub
End Class
