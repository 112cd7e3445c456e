''' <summary>
''' The raw sensor conversions and the firmware version compare that the monitor and the link rest on.
''' </summary>
Public Class CommonLibTests

    <Fact>
    Public Sub TemperatureFollowsEachSensorType()
        Assert.Equal(48.8, Pegasus.CommonLib.CalcTemp("100", Pegasus.CommonLib.ETempSensor.TorvilinStandard), 6)
        ' NTC sensors read inverted (1023 - raw) against their tables: 5 degrees a step from -40
        ' for NTC 4.7, 10 degrees a step for NTC 10, and the nearest point between two steps.
        Assert.Equal(-40.0, Pegasus.CommonLib.CalcTemp("62", Pegasus.CommonLib.ETempSensor.NTC4_7))
        Assert.Equal(-10.0, Pegasus.CommonLib.CalcTemp(CStr(1023 - 734), Pegasus.CommonLib.ETempSensor.NTC4_7))
        Assert.Equal(-8.0, Pegasus.CommonLib.CalcTemp(CStr(1023 - 713), Pegasus.CommonLib.ETempSensor.NTC4_7))
        Assert.Equal(20.0, Pegasus.CommonLib.CalcTemp(CStr(1023 - 568), Pegasus.CommonLib.ETempSensor.NTC10))
        Assert.Equal(2.41, Pegasus.CommonLib.CalcTemp("1000", Pegasus.CommonLib.ETempSensor.Sensata))
    End Sub

    <Fact>
    Public Sub PressureFollowsEachSensorType()
        Assert.Equal(2.41, Pegasus.CommonLib.CalcPressione("1000", Pegasus.CommonLib.EPressSensor.TorvilinStandard))
        Assert.Equal(10.0, Pegasus.CommonLib.CalcPressione("2046", Pegasus.CommonLib.EPressSensor.Sensata))
        Assert.Equal(4.04, Pegasus.CommonLib.CalcPressione("1000", Pegasus.CommonLib.EPressSensor.Motorola))
        ' The vehicle's MAP sensor: 239 is the bottom of its range, 0.31 V.
        Assert.Equal(0.31, Pegasus.CommonLib.CalcPressione("239", Pegasus.CommonLib.EPressSensor.MapVeicolo))
    End Sub

    <Fact>
    Public Sub BatteryIsTheTenBitReadingScaled()
        Assert.Equal(13.67, Pegasus.CommonLib.CalcVBatt("700"))
    End Sub

    <Fact>
    Public Sub VersionCompareStopsAtTheReleaseUnlessAskedForAll()
        Assert.Equal(0, Pegasus.CommonLib.VersCompare("1.3.10", "1.3.99", True))
        Assert.Equal(-1, Pegasus.CommonLib.VersCompare("1.3.10", "1.3.99", False))
        Assert.Equal(1, Pegasus.CommonLib.VersCompare("1.4.0", "1.3.99", True))
        Assert.Equal(1, Pegasus.CommonLib.VersCompare("1.1.11", "1.1.4", False))
        ' A malformed version never counts as newer.
        Assert.Equal(-1, Pegasus.CommonLib.VersCompare("1", "1.2", True))
    End Sub
End Class
