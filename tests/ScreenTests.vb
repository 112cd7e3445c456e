''' <summary>
''' The program's texts and its screens with their resources.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub TextsLoadAndFollowTheChosenLanguage()
        TestEnv.LoadTexts()
        Try
            Pegasus.CommonLib.LanguageSelected = "it"
            Assert.Equal("Info Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            Pegasus.CommonLib.LanguageSelected = "en"
            Assert.Equal("About Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            Pegasus.CommonLib.LanguageSelected = "de"
            Assert.Equal("Über Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            ' Separators stay as they are; a missing key shows as language.key.
            Assert.Equal("-", Pegasus.Librearia.CText("-"))
            Assert.Equal("de.NoSuchKey", Pegasus.Librearia.CText("NoSuchKey"))
            ' OBD code names are read raw, without the string's length prefix.
            Assert.StartsWith("P0171", Pegasus.CommonLib.ReadOBDCodes("P0171"))
        Finally
            Pegasus.CommonLib.LanguageSelected = "it"
        End Try
    End Sub

    <Fact>
    Public Sub EveryFormConstructsWithItsResources()
        TestEnv.LoadTexts()
        Dim forms() As Form = {New Pegasus.FrmMain, New Pegasus.FrmMappa, New Pegasus.FrmCalibr, New Pegasus.FrmConnect,
            New Pegasus.FrmLavoro, New Pegasus.FrmMarche, New Pegasus.FrmRegistr, New Pegasus.FrmSalva,
            New Pegasus.Frmemail, New Pegasus.FrmScheda, New Pegasus.frmIniettori, New Pegasus.FrmAboutBox}
        For Each f As Form In forms
            Assert.True(f.Controls.Count > 0, f.Name)
            f.Dispose()
        Next
    End Sub
End Class
