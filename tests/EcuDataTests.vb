Imports Pegasus.Librearia

''' <summary>
''' Settings and maps written to the control unit through CElios read back from the stand-in.
''' </summary>
Public Class EcuDataTests

    <Fact>
    Public Sub SettingsWrittenToTheUnitReadBack()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            PGAS.Settaggi.TemperMin = 40
            PGAS.Settaggi.StrategiaAcc = 2.25D
            PGAS.Settaggi.CkCilindri(3) = True
            PGAS.Settaggi.CorrPress(14) = -5
            PGAS.Settaggi.SVTime = 1.5
            PGAS.Settaggi.TipoInniettore = 3
            PGAS.Inniettori(5) = 2
            ' The flag is raised before the write and waited on until CElios clears it, which
            ' marks the write as done.
            elios.AttesaWriteSetting = True
            elios.SetSetting()
            EcuCable.Attendi(Function() Not elios.AttesaWriteSetting)

            ' Fresh settings and a zeroed injector mean the asserted values can only come from the
            ' unit.
            PGAS.Settaggi = New Pegasus.Tsettaggi
            PGAS.Inniettori(5) = 0
            elios.AttesaSetting = True
            elios.ReadSetting()
            EcuCable.Attendi(Function() Not elios.AttesaSetting)
            Assert.Equal(40, PGAS.Settaggi.TemperMin)
            Assert.Equal(2.25D, PGAS.Settaggi.StrategiaAcc)
            Assert.True(PGAS.Settaggi.CkCilindri(3))
            ' Cylinder 4 stays false, so only the cylinder that was set came back set.
            Assert.False(PGAS.Settaggi.CkCilindri(4))
            Assert.Equal(-5, PGAS.Settaggi.CorrPress(14))
            Assert.Equal(1.5F, PGAS.Settaggi.SVTime)
            Assert.Equal(2, PGAS.Inniettori(5))
            Assert.Equal(3, elios.stSETTipoIniettore)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub MapWrittenInOneFrameReadsBackInTheOther()
        Using cavo As New EcuCable()
            Dim elios As Pegasus.CElios = cavo.Collega()
            ' Each pass writes in one frame form and reads in the other. The values differ per
            ' pass, so the second pass cannot pass on what the first pass left.
            For Each compresso As Boolean In {False, True}
                PGAS.Mappa.AzzeraMappa()
                ' The corners take the signed byte's ends, -128 and 127, to check the sign on both
                ' sides.
                PGAS.Mappa.Map(1, 1) = -128
                PGAS.Mappa.Map(7, 12) = If(compresso, 33, -4)
                PGAS.Mappa.Map(15, 20) = 127
                PGAS.MappaSemplice(20) = If(compresso, -9, 6)
                If compresso Then elios.InviaMappaCompress(Nothing) Else elios.InviaMappa(Nothing)
                EcuCable.Attendi(Function() Not elios.AttesaMappa)

                PGAS.Mappa.AzzeraMappa()
                PGAS.MappaSemplice(20) = 0
                elios.AttesaMappaLoaded = False
                If compresso Then elios.LeggiMappa(Nothing) Else elios.LeggiMappaCompress(Nothing)
                ' The read flag is up as soon as the request is made and drops once the map is
                ' loaded.
                Assert.True(elios.AttesaMappaRead)
                EcuCable.Attendi(Function() elios.AttesaMappaLoaded)
                Assert.False(elios.AttesaMappaRead)
                Assert.Equal(-128, PGAS.Mappa.Map(1, 1))
                Assert.Equal(If(compresso, 33, -4), PGAS.Mappa.Map(7, 12))
                Assert.Equal(127, PGAS.Mappa.Map(15, 20))
                ' A zero next to a written cell shows that values did not shift across cells.
                Assert.Equal(0, PGAS.Mappa.Map(7, 13))
                Assert.Equal(If(compresso, -9, 6), PGAS.MappaSemplice(20))
            Next
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub
End Class
