''' <summary>
''' The program's texts and its screens with their resources.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub TextsLoadAndFollowTheChosenLanguage()
        TestEnv.LoadTexts()
        ' LanguageSelected is shared, so Finally puts Italian back for the other tests even when
        ' an assertion fails.
        Try
            Pegasus.CommonLib.LanguageSelected = "it"
            Assert.Equal("Info Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            Pegasus.CommonLib.LanguageSelected = "en"
            Assert.Equal("About Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            Pegasus.CommonLib.LanguageSelected = "de"
            Assert.Equal("Über Pegasus", Pegasus.Librearia.CText("Info Pegasus"))
            ' Separators stay as they are; a missing key shows as language.key.
            Assert.Equal("-", Pegasus.Librearia.CText("-"))
            ' The key comes back prefixed with the language in force, here "de".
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
            ' The form's name is the assertion message, so a failure shows which form had no
            ' controls.
            Assert.True(f.Controls.Count > 0, f.Name)
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub ObdChartDrawsTheFourTrimsOnItsBackgroundAndOpensAgain()
        TestEnv.LoadTexts()
        ' The chart takes its values from the main form's CElios, so the test writes the trims
        ' there.
        Dim elios As Pegasus.CElios = Pegasus.My.MyProject.Forms.FrmMain.elios
        Using f As New Pegasus.FormGraficoObd
            f.VisualizzaDati()
            ' A second call checks that the chart can be shown again over what the first call
            ' drew.
            f.VisualizzaDati()
            ' Four different values, two positive and two negative, give the chart four separate
            ' trims to draw.
            elios.stIntegratoreBank1 = 20
            elios.stIntegratoreBank2 = 10
            elios.stIntegratoreLBank1 = -10
            elios.stIntegratoreLBank2 = -20
            f.AggiornaDati()
            f.AggiornaDati()
            Dim immagine As Bitmap = CType(f.PicObd.Image, Bitmap)
            Dim colori As New HashSet(Of Integer)
            For x As Integer = 0 To immagine.Width - 1
                For y As Integer = 0 To immagine.Height - 1
                    ' Every pixel colour is collected, so each line colour only has to appear
                    ' somewhere in the image.
                    colori.Add(immagine.GetPixel(x, y).ToArgb())
                Next
            Next
            For Each c As Color In {Color.Blue, Color.Green, Color.Red, Color.Orange}
                Assert.Contains(c.ToArgb(), colori)
            Next
            ' Each update draws the plot afresh over an opaque background.
            Assert.Equal(255, immagine.GetPixel(1, 1).A)
        End Using
    End Sub
End Class
