Imports System.Reflection
Imports Pegasus.Librearia

''' <summary>
''' The map and settings pages on the control unit: adaptation, the smoothing around a corrected
''' cell, and the settings sent once after the edits stop.
''' </summary>
Public Class MapPageTests

    Private Shared Sub Chiama(ByVal oggetto As Object, ByVal metodo As String)
        oggetto.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oggetto, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub CorrectedCellIsSmoothedIntoItsNeighbours()
        TestEnv.LoadTexts()
        Dim f As New Pegasus.FrmMappa
        PGAS.Mappa.AzzeraMappa()
        CaricaGriglia(f.Grid, PGAS.Mappa.MapToString, False)
        ' 2000 rpm and 4 ms are row 3 and column 4; the nearest row and column are taken.
        f.SelectAreaMappa(2090, 4.4, 10)
        Assert.Equal(10, PGAS.Mappa.Map(3, 4))
        ' Halfway values towards the untouched cells two rows and two columns away.
        Assert.Equal(5, PGAS.Mappa.Map(2, 4))
        Assert.Equal(5, PGAS.Mappa.Map(4, 4))
        Assert.Equal(5, PGAS.Mappa.Map(3, 3))
        Assert.Equal(5, PGAS.Mappa.Map(3, 5))
        Assert.Equal(0, PGAS.Mappa.Map(3, 6))
        Assert.Equal(0, PGAS.Mappa.Map(1, 4))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ProfileIsSentAfterASpaceTypedElsewhereAndWithABoxLeftAtAMinusSign()
        TestEnv.LoadTexts()
        Dim f As New Pegasus.FrmMappa
        f.GetType().GetMethod("FrmMappa_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, New KeyEventArgs(Keys.Space)})
        f.TextBox1.Text = "-"
        f.TextBox6.Text = "12"
        Chiama(f, "btInvia_Click")
        Assert.Equal(0, PGAS.MappaSemplice(2))
        Assert.Equal(12, PGAS.MappaSemplice(11))
        Pegasus.My.MyProject.Forms.FrmMain.elios.StopTimer()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AdaptationWritesTheMeasuredGasCorrectionIntoTheMap()
        Using cavo As New EcuCable()
            Dim main As Pegasus.FrmMain = Pegasus.My.MyProject.Forms.FrmMain
            Dim elios As Pegasus.CElios = cavo.Collega(main.elios)
            ' The stand-in's engine needs 12 % more fuel on gas than the map gives; held at 2000 rpm
            ' its petrol time is about 3.8 ms, row 3 and column 4 of the map.
            cavo.Comando("temp 60")
            cavo.Comando("rpm 2000")
            PGAS.Mappa.AzzeraMappa()
            main.fMappa.VisualizzaDati()
            Chiama(main.fMappa, "BtnAdatta_Click")
            Assert.InRange(PGAS.Mappa.Map(3, 4), 10, 14)
            ' The unit goes back to petrol, as it was, and takes the map.
            EcuCable.Attendi(Function() elios.stStato = 0 AndAlso Not elios.AttesaMappa)
            ' On gas the unit now injects what the engine needs: its petrol time stays the same.
            Dim benzina As Double = elios.TempoBenzina
            elios.Commuta(1, True)
            EcuCable.Attendi(Function() elios.stStato = 1)
            Threading.Thread.Sleep(500)
            EcuCable.Attendi(Function() elios.stFlagShow)
            Assert.InRange(elios.TempoBenzina, benzina * 0.97, benzina * 1.03)
            elios.StopTimer()
            elios.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSentOnceAfterTheEditsStop()
        Using cavo As New EcuCable()
            Dim main As Pegasus.FrmMain = Pegasus.My.MyProject.Forms.FrmMain
            Dim elios As Pegasus.CElios = cavo.Collega(main.elios)
            Dim f As New Pegasus.FrmSettaggi
            f.TxtOverBoost.Value = 3000
            Dim inviati As FieldInfo = GetType(Pegasus.FrmSettaggi).GetField("invioErrato", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' The page is refreshed by the main timer; nothing goes out within a second of an edit.
            f.AggiornaDati()
            Assert.Equal(0, CInt(inviati.GetValue(f)))
            Dim fine As DateTime = DateTime.Now.AddSeconds(6)
            Dim invii As Integer = 0
            While DateTime.Now < fine
                f.AggiornaDati()
                invii = Math.Max(invii, CInt(inviati.GetValue(f)))
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
            ' Sent once, confirmed, and the page is back at rest.
            Assert.Equal(1, invii)
            Assert.Equal(0, CInt(inviati.GetValue(f)))
            Assert.False(f.LblSetInfo1.Visible)
            ' What the unit now holds reads back.
            PGAS.Settaggi.OverBOOST = 0
            elios.AttesaSetting = True
            elios.ReadSetting()
            EcuCable.Attendi(Function() Not elios.AttesaSetting)
            Assert.Equal(3000, PGAS.Settaggi.OverBOOST)
            elios.StopTimer()
            elios.Disconnect()
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub SendDataAfterReceiveDataWritesBackWhatTheUnitHeld()
        Using cavo As New EcuCable()
            Dim main As Pegasus.FrmMain = Pegasus.My.MyProject.Forms.FrmMain
            ' The window loads the texts again as at the program's start; the collection takes a key once.
            CType(GetType(Pegasus.CommonLib).GetField("DescrCollection", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), Collection).Clear()
            main.Show()
            Dim elios As Pegasus.CElios = cavo.Collega(main.elios)
            ' The unit holds other settings and another map than the pages show.
            PGAS = New Pegasus.TGAS
            PGAS.Settaggi.TipoInniettore = 3
            PGAS.Mappa.Map(2, 5) = -7
            elios.AttesaWriteSetting = True
            elios.SetSetting()
            EcuCable.Attendi(Function() Not elios.AttesaWriteSetting)
            elios.InviaMappaCompress(Nothing)
            EcuCable.Attendi(Function() Not elios.AttesaMappa)
            PGAS = New Pegasus.TGAS
            ' Ricevi Dati, then Invia Dati without opening a page.
            Chiama(main, "MenuGetMap_Click")
            EcuCable.Attendi(Function() Not main.FlagCaricaSetting)
            Chiama(main, "MenuSendMap_Click")
            EcuCable.Attendi(Function() Not elios.AttesaMappa)
            PGAS = New Pegasus.TGAS
            elios.AttesaSetting = True
            elios.ReadSetting()
            EcuCable.Attendi(Function() Not elios.AttesaSetting)
            elios.LeggiMappaCompress(Nothing)
            EcuCable.Attendi(Function() Not elios.AttesaMappaRead)
            Assert.Equal(3, PGAS.Settaggi.TipoInniettore)
            Assert.Equal(-7, PGAS.Mappa.Map(2, 5))
            main.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub SendDataKeepsTheMapWhileTheUnitHasNotTakenTheSettings()
        Using cavo As New EcuCable()
            Dim main As Pegasus.FrmMain = Pegasus.My.MyProject.Forms.FrmMain
            Dim elios As Pegasus.CElios = cavo.Collega(main.elios)
            ' The unit stays silent, so it never confirms the settings, and the map is held back.
            cavo.Comando("mute")
            Chiama(main, "MenuSendMap_Click")
            Assert.True(elios.AttesaWriteSetting)
            Assert.False(elios.AttesaMappa)
            main.Dispose()
        End Using
    End Sub
End Class
