''' <summary>
''' The link with the control unit through CElios and the stand-in: connection, live values, fuel
''' switch, a unit lost and found again.
''' </summary>
Public Class EcuLinkTests

    <Fact>
    Public Sub ConnectsAndReadsLiveValues()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            Assert.True(elios.FlagConnect)
            ' The probe's answer counts as a start of the unit, once.
            Assert.True(elios.ECURestarted)
            Assert.False(elios.ECURestarted)
            Assert.Equal("1.3.5", elios.VersFirmware)
            Assert.Equal("07100002", elios.VersHardware)
            Assert.Equal(&H12345L, elios.NumCentralina)
            Assert.Equal(1, elios.stSETTipoIniettore)
            ' The stand-in's engine runs between 850 and 3050 rpm, from 25 degrees up, on a 14 V
            ' battery, on petrol with four injectors; the values are converted by sensor type.
            Assert.InRange(elios.stGiri, 800, 3100)
            Assert.InRange(elios.stTemperatura, 20, 90)
            Assert.InRange(elios.stBatt, 13, 15)
            Assert.InRange(elios.stPressione, 0.9, 1.1)
            Assert.Equal(0, elios.stStato)
            Assert.Equal(elios.stGiri, CInt(Pegasus.Librearia.GGiri))
            EcuCable.Attendi(Function() elios.Iniettori(0).Visible AndAlso elios.stTotalLife > 0)
            Assert.True(elios.Iniettori(3).Enabled)
            Assert.False(elios.Iniettori(4).Visible)
            Assert.InRange(elios.Iniettori(0).MsBenzina, 2, 6)
            Assert.Equal("30:00", elios.GetTempoGpl)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub FuelSwitchWaitsForTheEngineAndSaysWhy()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' Below the switch temperature (35 degrees) the unit holds gas, pending, and says why.
            cavo.Comando("temp 20")
            EcuCable.Attendi(Function() elios.stTemperatura < 30)
            elios.Commuta(1, False)
            EcuCable.Attendi(Function() Not elios.AttesaCommutazione AndAlso elios.stAttesaCommutazione = 1)
            Assert.Equal(Pegasus.Librearia.CText("Temperatura insufficiente per la commutazione"), elios.GetErrOnComm)
            Assert.Equal(0, elios.stStato)

            ' Warm, the engine gets the gas it waited for.
            cavo.Comando("temp 60")
            EcuCable.Attendi(Function() elios.stStato = 1 AndAlso elios.stAttesaCommutazione = 0)
            ' -1 asks for the other fuel.
            elios.Commuta(-1, False)
            EcuCable.Attendi(Function() elios.stStato = 0)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub LostUnitIsSeenDisconnectedAndFoundAgain()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            elios.FlagConnect = False
            Assert.True(elios.ECURestarted)
            cavo.Comando("mute")
            EcuCable.Attendi(Function() elios.FlagDisconnect AndAlso elios.GetSerialPort = 0)
            Assert.Equal(Pegasus.SoStatoCode.Off, elios.stStato)
            cavo.Comando("unmute")
            EcuCable.Attendi(Function() elios.FlagConnect AndAlso elios.GetSerialPort = EcuCable.Porta, 30)
            ' A unit that starts again while connected announces itself.
            Assert.True(elios.ECURestarted)
            cavo.Comando("restart")
            EcuCable.Attendi(Function() elios.ECURestarted)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub
End Class
