Imports C1.Win.C1FlexGrid

''' <summary>
''' One injector as the control unit reports it.
''' </summary>
Public Class CIniettore
    Public Visible As Boolean
    Public Enabled As Boolean
    Public Errore As Boolean
    Public MsBenzina As Double
    Public MsGpl As Double
    Public Correzione As Integer
End Class

''' <summary>
''' Everything the program says to the control unit goes through this class, which drives Seriale.
''' Requests are "0", R or W and a two-character code with its data; the unit answers "1", the same
''' letter and code, then its data (the frames are written down at the top of the unit's stand-in,
''' stubs/ecu/Centralina.vb). Its own timer polls the unit; replies are decoded on Seriale's reading
''' thread and land in the fields below, which the forms read.
''' </summary>
Public Class CElios
    Public Iniettori(7) As CIniettore

    Public AttesaCommutazione As Boolean
    Public AttesaSetting As Boolean
    Public AttesaWriteSetting As Boolean
    Public AttesaMappa As Boolean
    Public AttesaMappaRead As Boolean
    Public AttesaMappaLoaded As Boolean
    Public AttesaErrori As Boolean
    Public AttesaReset As Boolean
    Public AttesaBoot As Boolean
    Public AttesaFirmware As Boolean
    Public AttesaCal As Boolean
    Public AttesaStopCal As Boolean
    Public AbilitaIniettore As Boolean
    Public FlagConnect As Boolean
    Public FlagDisconnect As Boolean

    Public TempoBenzina As Double

    Public stGiri As Integer
    Public stTemperatura As Double
    Public stTemperaturaGas As Double
    Public stPressione As Double
    Public stPressioneMap As Double
    Public stBatt As Double
    Public stLambda1 As Integer
    Public stLambda2 As Integer
    Public stStato As Integer = SoStatoCode.Off
    Public stAttesaCommutazione As Integer
    Public stBootloader As Boolean
    Public stFlagShow As Boolean
    Public stOBD As Integer
    Public stOBDType As Integer = -1
    Public stMIL As Integer
    Public stRPMPresent As Boolean
    Public stRPMSplit As Integer
    Public stNumErrori As Integer
    Public stStrError As String
    Public stLedSet As Integer
    Public stADCLivello As Integer
    Public stIntegratoreBank1 As Integer
    Public stIntegratoreBank2 As Integer
    Public stIntegratoreLBank1 As Integer
    Public stIntegratoreLBank2 As Integer
    Public stElettrovalvola1 As Integer
    Public stElettrovalvola2 As Integer
    Public stAvanzCalibr As Integer
    Public stCorrCalibr As String = ""
    Public stCALNum As Integer
    Public stCALFirstDD As Integer
    Public stCALFirstMM As Integer
    Public stCALFirstYY As Integer
    Public stCALLastDD As Integer
    Public stCALLastMM As Integer
    Public stCALLastYY As Integer
    Public stTotalLife As Long
    Public stOBDNumErrors As Integer
    Public stOBDDTC(5) As Integer

    Public stSETTipoIniettore As Integer
    Public stSETTipoAlimentazione As Integer
    Public stSETTipoLivello As Integer
    Public stSETTpSensTemp As Integer
    Public stSETTipoSensorePressione As Integer
    Public stSETLEDSETAccellerazione As Boolean
    Public stSETLEDSETOverboost As Boolean
    Public stSETLEDSETRipristinoMinimo As Boolean
    Public stSETLEDSETSalvavalvole As Boolean
    Public stSETLEDSETTransitori As Boolean
    Public stSETLEDSETContributo As Boolean

    ''' <summary>
    ''' The unit's parameter block, in its order: each name is a field of Tsettaggi, an array giving
    ''' one parameter per element, and numbers with decimals travel as hundredths. The 21 slots of
    ''' PGAS.Inniettori follow them.
    ''' </summary>
    Private Shared ReadOnly Parametri() As String = {"TempoMin", "TemperMin", "TemperMinDisattivata", "Modalita", "Ritardo",
        "RipristinoMin", "RitardoRipristinoMin", "TempoMinimo", "OverBOOST", "RitardoOverBOOST", "OBD_FLAG", "OBD_TipoCorrezioni",
        "OBD_CancellazioniErrori", "TipoInniettore", "TipoSensoreLivello", "SensoreTemperatura", "StrategiaAcc", "RitardoStrAcc",
        "TempMaxStrAcc", "LedSet", "RPM_TempoMinimo", "RPM_Moltiplicatore", "RPM_Calcolato", "RPM_DaSegnale", "MixFull",
        "CkCilindri", "RpmPresent", "Attesa", "DeltaTemperatura", "CorrOnTemp", "SVEnabled", "SVCilindri", "SVGiri", "SVWait",
        "SVTime", "SogliaCorr", "SogliaToll", "Transitori", "TempMaxTransitori", "DeltaTransitori", "DurataTransitori",
        "CorrTransitori", "OBDProtocolType", "FineGasEnabled", "FineGasPress", "FineGasTime", "FineGasErr", "ContributoBenzina",
        "ContributoRPMMIn", "ContributoRPMMax", "ContributoTInjMin", "ContributoTempoBenzina", "ScompensoGpl", "GiriIsteresi",
        "TipoAlimentazione", "TipoSensoreTemperaturaGas", "TipoSensorePressione", "TipoSensorePressioneGas", "StartAndStop",
        "AnticipoSequenza", "CorrPressEnabled", "CorrPress", "CorrOnTempEnabled", "CommutazioneACaldoEnabled",
        "CommutazioneACaldoTemp", "PartenzeEmergenza"}

    Private WithEvents Ser As New Seriale
    Private WithEvents TimerPoll As New Timer With {.Interval = 250}
    Private passo As Integer
    Private ultimoTentativo As DateTime = DateTime.MinValue
    Private ultimaRichiesta As String = ""
    Private ultimaRichiestaAlle As DateTime = DateTime.MinValue
    Private errOnComm As Integer
    Private parametriLetti As Boolean
    Private attesaRisposta As String = ""
    Private hardwareBoot As String = ""
    Private stSETTipoSensoreTemperaturaGas As Integer
    Private tickBenzina, tickGpl, tickParziale As Long

    Public Sub New()
        For i As Integer = 0 To Iniettori.Length - 1
            Iniettori(i) = New CIniettore
        Next
    End Sub

    Public ReadOnly Property VersFirmware As String
        Get
            Return Ser.VersFirmware
        End Get
    End Property

    Public ReadOnly Property VersHardware As String
        Get
            Return Ser.VersHardware
        End Get
    End Property

    Public ReadOnly Property NumCentralina As Long
        Get
            Return Ser.NumCentralina
        End Get
    End Property

    ''' <summary>
    ''' True once after the unit has (re)started: Seriale raises FlagRestart on every start-up frame,
    ''' the first connection included, and reading it clears it.
    ''' </summary>
    Public ReadOnly Property ECURestarted As Boolean
        Get
            ECURestarted = Ser.FlagRestart
            Ser.FlagRestart = False
        End Get
    End Property

#Region " Collegamento "

    Public Sub StarTimer()
        ' The pause is not silence of the unit.
        Ser.ResetLastTime()
        TimerPoll.Start()
    End Sub

    Public Sub StopTimer()
        TimerPoll.Stop()
    End Sub

    Private Sub TimerPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerPoll.Tick
        If Ser.GetNumPorta = 0 Then
            ' Seriale's probe blocks while it waits for an answer, so a unit that is not there is
            ' looked for every few seconds only.
            If DateDiff(DateInterval.Second, ultimoTentativo, Now) < 4 Then Return
            Connetti()
            ultimoTentativo = Now
        ElseIf Ser.Timeout Then
            ' A unit that stops answering counts as disconnected and is probed again.
            Disconnect()
            ultimoTentativo = DateTime.MinValue
        Else
            ' Live values every other tick, injectors and counters in between; the parameters as
            ' long as the unit's have not arrived.
            passo = (passo + 1) Mod 4
            If passo Mod 2 = 0 Then
                Invia("0R01")
            ElseIf Not parametriLetti Then
                ReadSetting()
            Else
                Invia(If(passo = 1, "0R02", "0R03"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the port that last answered (kept in the registry; -1 when none yet, so Seriale scans
    ''' every port) and keeps the one that answers.
    ''' </summary>
    Private Sub Connetti()
        Dim porta As Integer = CInt(Val(LeggiStringaRegistro(cRegistroStr, "Porta", "-1")))
        If Ser.Open(porta) > 0 Then
            ScriviStringaRegistroStr(cRegistroStr, "Porta", Ser.GetNumPorta.ToString)
            Ser.ResetLastTime()
            parametriLetti = False
            FlagConnect = True
        End If
    End Sub

    Public Sub Disconnect()
        Ser.Close()
        ResetValue()
        FlagDisconnect = True
    End Sub

    Public Function GetSerialPort() As Integer
        Return Ser.GetNumPorta
    End Function

    Public Function GetPortName() As String
        Return Ser.GetPortName
    End Function

    Public Function GetSerialError() As String
        Return If(Ser.ErrorFound, Ser.LastError, "")
    End Function

    Private Sub Invia(ByVal corpo As String)
        Ser.WriteBuffer("<" & corpo & ">")
    End Sub

    ''' <summary>
    ''' For the reads that callers repeat on every tick while they wait: while its answer has not
    ''' come, the same request goes out again after a second, so that a long answer is not asked
    ''' for again while it arrives.
    ''' </summary>
    Private Sub InviaUnaVolta(ByVal corpo As String)
        If corpo = ultimaRichiesta AndAlso DateDiff(DateInterval.Second, ultimaRichiestaAlle, Now) < 1 Then Return
        ultimaRichiesta = corpo
        ultimaRichiestaAlle = Now
        Invia(corpo)
    End Sub

#End Region

#Region " Risposte "

    ''' <summary>Reads the fields of a reply one after the other, as hex numbers of a given width.</summary>
    Private Class LettoreHex
        Private ReadOnly dati As String
        Private pos As Integer = 1

        Public Sub New(ByVal dati As String)
            Me.dati = dati
        End Sub

        Public Function Num(ByVal cifre As Integer, Optional ByVal conSegno As Boolean = False) As Integer
            If Len(Mid(dati, pos, cifre)) < cifre Then Throw New FormatException("Risposta troppo corta")
            Dim v As Long = Convert.ToInt64(Mid(dati, pos, cifre), 16)
            pos += cifre
            If conSegno AndAlso v >= 2 ^ (4 * cifre - 1) Then v -= CLng(2 ^ (4 * cifre))
            Return CInt(v)
        End Function

        Public Function NumLungo(ByVal cifre As Integer) As Long
            Dim v As Long = Convert.ToInt64(Mid(dati, pos, cifre), 16)
            pos += cifre
            Return v
        End Function
    End Class

    Private Shared Function Hx(ByVal valore As Long, ByVal cifre As Integer) As String
        Dim modulo As Long = CLng(2 ^ (4 * cifre))
        Return Hex(((valore Mod modulo) + modulo) Mod modulo).PadLeft(cifre, "0"c)
    End Function

    Private Sub Ser_EvFineMessaggio(ByVal msg As String) Handles Ser.EvFineMessaggio
        ' The last character is the frame's checksum.
        Dim corpo As String = Mid(msg, 1, Len(msg) - 1)
        If Len(msg) < 5 OrElse Ser.CalcCheckSum(corpo) <> Right(msg, 1) Then Return
        Dim r As New LettoreHex(Mid(corpo, 5))
        If Mid(corpo, 2, 3) = Mid(ultimaRichiesta, 2, 3) Then ultimaRichiesta = ""
        If Mid(corpo, 1, 4) = attesaRisposta Then attesaRisposta = ""
        Try
            Select Case Mid(corpo, 1, 4)
                Case "1WF0"
                    stBootloader = True
                    AttesaBoot = False
                Case "1R01" : LeggiValori(r)
                Case "1R02"
                    For Each inj As CIniettore In Iniettori
                        Dim flag As Integer = r.Num(1)
                        inj.Visible = (flag And 1) <> 0
                        inj.Enabled = (flag And 2) <> 0
                        inj.Errore = (flag And 4) <> 0
                        inj.MsBenzina = r.Num(4) / 100
                        inj.MsGpl = r.Num(4) / 100
                        inj.Correzione = r.Num(2, True)
                    Next
                Case "1R03"
                    tickBenzina = r.NumLungo(8)
                    tickGpl = r.NumLungo(8)
                    tickParziale = r.NumLungo(8)
                    stTotalLife = r.NumLungo(8) \ Math.Max(Ser.TickXSec, 1)
                    stCALNum = r.Num(4)
                    stCALFirstDD = r.Num(2) : stCALFirstMM = r.Num(2) : stCALFirstYY = r.Num(2)
                    stCALLastDD = r.Num(2) : stCALLastMM = r.Num(2) : stCALLastYY = r.Num(2)
                Case "1R10" : LeggiParametri(r)
                Case "1R40" : CaricaMappa(Mid(corpo, 5, 600), New LettoreHex(Mid(corpo, 605)))
                Case "1R41" : CaricaMappa(Espandi(r), r)
                Case "1W40", "1W41" : AttesaMappa = False
                Case "1R30"
                    stStrError = Mid(corpo, 5)
                    AttesaErrori = False
                Case "1W30" : AttesaErrori = False
                Case "1W50" : AbilitaIniettore = False
                Case "1W60" : AttesaCal = False
                Case "1W61" : AttesaStopCal = False
                Case "1R70"
                    stOBDNumErrors = r.Num(2)
                    For i As Integer = 0 To 5
                        stOBDDTC(i) = r.Num(2)
                    Next
                Case "1W81" : hardwareBoot = Mid(corpo, 5, 8) : AttesaFirmware = False
                Case "1W10" : AttesaWriteSetting = False
                Case "1W20"
                    errOnComm = r.Num(1)
                    AttesaCommutazione = False
            End Select
        Catch ex As Exception
            ' A reply cut short or garbled is dropped; the next poll asks again.
        End Try
    End Sub

    Private Sub LeggiValori(ByVal r As LettoreHex)
        stGiri = r.Num(4)
        stTemperatura = CalcTemp(r.Num(4), stSETTpSensTemp)
        stPressione = CalcPressione(r.Num(4), stSETTipoSensorePressione)
        stBatt = CalcVBatt(r.Num(4))
        stLambda1 = r.Num(4)
        stLambda2 = r.Num(4)
        stPressioneMap = CalcPressioneMap(r.Num(4))
        stTemperaturaGas = CalcTemp(r.Num(4), stSETTipoSensoreTemperaturaGas)
        stStato = r.Num(2, True)
        stAttesaCommutazione = r.Num(1)
        Dim motivo As Integer = r.Num(1)
        If stAttesaCommutazione = 1 Then errOnComm = motivo
        stOBD = r.Num(1)
        stOBDType = r.Num(2, True)
        stMIL = r.Num(1)
        stRPMPresent = r.Num(1) = 1
        stRPMSplit = r.Num(1)
        stNumErrori = r.Num(2)
        stLedSet = r.Num(1)
        stADCLivello = r.Num(4)
        Dim led As Integer = r.Num(2)
        stSETLEDSETAccellerazione = (led And 1) <> 0
        stSETLEDSETOverboost = (led And 2) <> 0
        stSETLEDSETRipristinoMinimo = (led And 4) <> 0
        stSETLEDSETSalvavalvole = (led And 8) <> 0
        stSETLEDSETTransitori = (led And 16) <> 0
        stSETLEDSETContributo = (led And 32) <> 0
        stIntegratoreBank1 = r.Num(2, True)
        stIntegratoreBank2 = r.Num(2, True)
        stIntegratoreLBank1 = r.Num(2, True)
        stIntegratoreLBank2 = r.Num(2, True)
        TempoBenzina = r.Num(4) / 100
        stElettrovalvola1 = CalcCorrElettrovalvola(r.Num(2))
        stElettrovalvola2 = CalcCorrElettrovalvola(r.Num(2))
        stAvanzCalibr = r.Num(2)
        stCorrCalibr = r.Num(2, True).ToString
        GGiri = stGiri
        GTempoBenzina = TempoBenzina
        stFlagShow = True
    End Sub

    ''' <summary>Clears the live values, as when no unit is connected.</summary>
    Public Sub ResetValue()
        stGiri = 0 : stTemperatura = 0 : stTemperaturaGas = 0 : stPressione = 0 : stPressioneMap = 0
        stBatt = 0 : stLambda1 = 0 : stLambda2 = 0 : TempoBenzina = 0
        stStato = SoStatoCode.Off
        stAttesaCommutazione = 0
        stOBD = 0 : stOBDType = -1 : stMIL = 0 : stRPMPresent = False : stRPMSplit = 0
        stNumErrori = 0 : stADCLivello = 0
        stIntegratoreBank1 = 0 : stIntegratoreBank2 = 0 : stIntegratoreLBank1 = 0 : stIntegratoreLBank2 = 0
        stSETLEDSETAccellerazione = False : stSETLEDSETOverboost = False : stSETLEDSETRipristinoMinimo = False
        stSETLEDSETSalvavalvole = False : stSETLEDSETTransitori = False : stSETLEDSETContributo = False
        For i As Integer = 0 To Iniettori.Length - 1
            Iniettori(i) = New CIniettore
        Next
        GGiri = 0
        GTempoBenzina = 0
    End Sub

#End Region

#Region " Tempi di utilizzo "

    Private Function OreMinuti(ByVal tick As Long) As String
        Dim secondi As Long = tick \ Math.Max(Ser.TickXSec, 1)
        Return (secondi \ 3600).ToString & ":" & Format((secondi \ 60) Mod 60, "00")
    End Function

    Public Function GetTempoBenzina() As String
        Return OreMinuti(tickBenzina)
    End Function

    Public Function GetTempoGpl() As String
        Return OreMinuti(tickGpl)
    End Function

    Public Function GetTempoParziale() As String
        Return OreMinuti(tickParziale)
    End Function

#End Region

#Region " Commutazione "

    ''' <summary>
    ''' Asks for petrol (0), gas (1) or the other fuel (-1); flag asks for the switch at once.
    ''' AttesaCommutazione stays True until the unit answers.
    ''' </summary>
    Public Sub Commuta(ByVal codice As Integer, ByVal flag As Boolean)
        AttesaCommutazione = True
        Invia("0W20" & Hx(codice, 2) & If(flag, "1", "0"))
    End Sub

    ''' <summary>Why the unit refused, or holds, the last fuel switch.</summary>
    Public Function GetErrOnComm() As String
        Select Case errOnComm
            Case 1 : Return CText("Temperatura insufficiente per la commutazione")
            Case 2 : Return CText("Selezionare Tipo Iniettore")
            Case 3 : Return CText("Motore spento")
        End Select
        Return ""
    End Function

#End Region

#Region " Settaggi "

    Private Shared Function ParametroDa(ByVal valore As Object) As Integer
        If TypeOf valore Is Boolean Then Return If(CBool(valore), 1, 0)
        If TypeOf valore Is Integer Then Return CInt(valore)
        Return CInt(Math.Round(CDbl(valore) * 100))
    End Function

    Private Shared Function ValoreDa(ByVal parametro As Integer, ByVal tipo As Type) As Object
        If tipo Is GetType(Boolean) Then Return parametro <> 0
        If tipo Is GetType(Integer) Then Return parametro
        Return Convert.ChangeType(parametro / 100, tipo)
    End Function

    ''' <summary>Asks the unit for its parameters; AttesaSetting stays True until they arrive.</summary>
    Public Sub ReadSetting()
        InviaUnaVolta("0R10")
    End Sub

    Private Sub LeggiParametri(ByVal r As LettoreHex)
        Dim valori As New List(Of Integer)
        For i As Integer = 1 To 127
            valori.Add(r.Num(4, True))
        Next
        stSETTipoIniettore = valori(13)
        stSETTipoLivello = valori(14)
        stSETTpSensTemp = valori(15)
        stSETTipoAlimentazione = valori(80)
        stSETTipoSensoreTemperaturaGas = valori(81)
        stSETTipoSensorePressione = valori(82)
        parametriLetti = True
        If Not AttesaSetting Then Return
        Dim k As Integer = 0
        For Each nome As String In Parametri
            Dim campo As Reflection.FieldInfo = GetType(Tsettaggi).GetField(nome)
            Dim arr As Array = TryCast(campo.GetValue(PGAS.Settaggi), Array)
            If arr Is Nothing Then
                campo.SetValue(PGAS.Settaggi, ValoreDa(valori(k), campo.FieldType))
                k += 1
            Else
                For i As Integer = 0 To arr.Length - 1
                    arr.SetValue(ValoreDa(valori(k), campo.FieldType.GetElementType), i)
                    k += 1
                Next
            End If
        Next
        For i As Integer = 0 To 20
            PGAS.Inniettori(i) = valori(k + i)
        Next
        AttesaSetting = False
    End Sub

    ''' <summary>Writes PGAS.Settaggi to the unit; AttesaWriteSetting stays True until it confirms.</summary>
    Public Sub SetSetting()
        Dim s As New Text.StringBuilder("0W10")
        For Each nome As String In Parametri
            Dim valore As Object = GetType(Tsettaggi).GetField(nome).GetValue(PGAS.Settaggi)
            If TypeOf valore Is Array Then
                For Each elemento As Object In CType(valore, Array)
                    s.Append(Hx(ParametroDa(elemento), 4))
                Next
            Else
                s.Append(Hx(ParametroDa(valore), 4))
            End If
        Next
        For i As Integer = 0 To 20
            s.Append(Hx(PGAS.Inniettori(i), 4))
        Next
        Invia(s.ToString)
        ' The unit acts on what it now holds, and the monitor follows it.
        stSETTipoIniettore = PGAS.Settaggi.TipoInniettore
        stSETTipoLivello = PGAS.Settaggi.TipoSensoreLivello
        stSETTpSensTemp = PGAS.Settaggi.SensoreTemperatura
        stSETTipoAlimentazione = PGAS.Settaggi.TipoAlimentazione
        stSETTipoSensoreTemperaturaGas = PGAS.Settaggi.TipoSensoreTemperaturaGas
        stSETTipoSensorePressione = PGAS.Settaggi.TipoSensorePressione
    End Sub

#End Region

#Region " Mappa "

    ''' <summary>
    ''' The map as the unit keeps it: 15 rows by 20 columns of signed bytes, row after row; the 21
    ''' points of the simple map (PGAS.MappaSemplice) follow it in the frames.
    ''' </summary>
    Private Shared Function CelleHex() As String
        Dim s As New Text.StringBuilder
        For r As Integer = 1 To iRighe.Length - 1
            For c As Integer = 1 To iColonne.Length - 1
                s.Append(Hx(PGAS.Mappa.Map(r, c), 2))
            Next
        Next
        Return s.ToString
    End Function

    Private Shared Function SempliceHex() As String
        Dim s As New Text.StringBuilder
        For k As Integer = 0 To 20
            s.Append(Hx(PGAS.MappaSemplice(k), 2))
        Next
        Return s.ToString
    End Function

    ''' <summary>
    ''' The compressed form of the cells: the number of runs (4 hex), then for each run of equal
    ''' bytes its length and its byte (2 hex each).
    ''' </summary>
    Private Shared Function Comprimi(ByVal celle As String) As String
        Dim runs As New Text.StringBuilder
        Dim n As Integer = 0
        Dim i As Integer = 1
        While i <= Len(celle)
            Dim b As String = Mid(celle, i, 2)
            Dim k As Integer = 1
            While k < 255 AndAlso Mid(celle, i + 2 * k, 2) = b
                k += 1
            End While
            runs.Append(Hx(k, 2)).Append(b)
            n += 1
            i += 2 * k
        End While
        Return Hx(n, 4) & runs.ToString
    End Function

    Private Shared Function Espandi(ByVal r As LettoreHex) As String
        Dim celle As New Text.StringBuilder
        For i As Integer = 1 To r.Num(4)
            Dim k As Integer = r.Num(2)
            celle.Insert(celle.Length, Hx(r.Num(2), 2), k)
        Next
        Return celle.ToString
    End Function

    Private Sub CaricaMappa(ByVal celle As String, ByVal r As LettoreHex)
        PGAS.Mappa.HexToMap(celle)
        For k As Integer = 0 To 20
            PGAS.MappaSemplice(k) = r.Num(2, True)
        Next
        AttesaMappaRead = False
        AttesaMappaLoaded = True
    End Sub

    ''' <summary>
    ''' Asks for the map (plain frame); AttesaMappaRead stays True until it arrives, then
    ''' AttesaMappaLoaded turns True. The grid, which may be Nothing, is filled by the map page.
    ''' </summary>
    Public Sub LeggiMappa(ByVal grid As C1FlexGrid)
        AttesaMappaRead = True
        InviaUnaVolta("0R40")
    End Sub

    ''' <summary>As LeggiMappa, in the compressed frame of newer firmware.</summary>
    Public Sub LeggiMappaCompress(ByVal grid As C1FlexGrid)
        AttesaMappaRead = True
        InviaUnaVolta("0R41")
    End Sub

    ''' <summary>
    ''' Writes the grid's map (PGAS's, without a grid) to the unit; AttesaMappa stays True until it
    ''' confirms.
    ''' </summary>
    Public Sub InviaMappa(ByVal grid As C1FlexGrid)
        If grid IsNot Nothing Then PGAS.Mappa.GridToMap(grid)
        AttesaMappa = True
        Invia("0W40" & CelleHex() & SempliceHex())
    End Sub

    Public Sub InviaMappaCompress(ByVal grid As C1FlexGrid)
        If grid IsNot Nothing Then PGAS.Mappa.GridToMap(grid)
        AttesaMappa = True
        Invia("0W41" & Comprimi(CelleHex()) & SempliceHex())
    End Sub

#End Region

#Region " Diagnosi "

    ''' <summary>Asks for the unit's error records; AttesaErrori stays True until stStrError holds them.</summary>
    Public Sub LeggiErrori()
        Invia("0R30")
    End Sub

    Public Sub CancellaErrori()
        Invia("0W30")
    End Sub

    ''' <summary>Turns injector index on or off; AbilitaIniettore stays True until the unit confirms.</summary>
    Public Sub ChangeEnable(ByVal index As Integer)
        Invia("0W50" & Hx(index, 1))
    End Sub

    Public Sub SettaIniettore(ByVal numero As Integer, ByVal speedUp As Decimal, ByVal dutyCycle As Integer, ByVal delta As Decimal, ByVal speedUpPwm As Decimal, ByVal dutySpeedUp As Integer)
        Invia("0W51" & Hx(numero, 2) & Hx(CLng(speedUp * 100), 4) & Hx(dutyCycle, 4) & Hx(CLng(delta * 100), 4) & Hx(CLng(speedUpPwm * 100), 4) & Hx(dutySpeedUp, 4))
    End Sub

    Public Sub SetRangeElettrovalvole(ByVal minimo As Integer, ByVal massimo As Integer)
        Invia("0W52" & Hx(minimo, 4) & Hx(massimo, 4))
    End Sub

#End Region

#Region " Calibrazione "

    ''' <summary>
    ''' Starts a calibration: tipo 0 idle, 1 at 3000 rpm, 2 both; secondi for each measure; corr 0
    ''' from a clear map, 1 from the current map, 2 from the start value. AttesaCal stays True until
    ''' the unit confirms; stAvanzCalibr then counts the seconds to the end.
    ''' </summary>
    Public Sub AvviaCalibrazione(ByVal tipo As Integer, ByVal secondi As Integer, ByVal corr As Integer, ByVal start As Integer)
        Invia("0W60" & Hx(tipo, 1) & Hx(secondi, 2) & Hx(corr, 1) & Hx(start, 2))
    End Sub

    Public Sub StopCalibrazione()
        Invia("0W61")
    End Sub

#End Region

#Region " OBD "

    ''' <summary>Asks for the car's stored trouble codes (stOBDNumErrors and three in stOBDDTC).</summary>
    Public Sub OBDReadErrors()
        Invia("0R70")
    End Sub

    Public Sub OBDResetErrors()
        Invia("0W70")
    End Sub

    ''' <summary>Passes a raw frame to the car's bus through the unit.</summary>
    Public Sub OBDSendMessage(ByVal message As String)
        Invia("0W71" & message)
    End Sub

#End Region

#Region " Contatori "

    ''' <summary>Asks for the calibrations (number, first and last date) and the usage counters.</summary>
    Public Sub LeggiNumCalibr()
        Invia("0R03")
    End Sub

    Public Sub ResetParziale()
        Invia("0W03")
    End Sub

#End Region

#Region " Firmware e manutenzione "

    ''' <summary>Puts the unit in its bootloader; AttesaBoot stays True until it answers from there.</summary>
    Public Sub RunBootloader()
        Invia("0W80")
    End Sub

    ''' <summary>Asks the bootloader to take a firmware; AttesaFirmware stays True until it is ready.</summary>
    Public Sub InvioFirmware()
        Invia("0W81")
    End Sub

    ''' <summary>
    ''' Sends a firmware (an S19 file, or an .fmw: a resources file holding HWCompatibility, the
    ''' hardware it fits, and the S19 lines, each encrypted, as CommonLib.CreaFileFirmware writes
    ''' it) record by record to the bootloader. True when the unit took them all and starts it.
    ''' </summary>
    Public Function AggiornaFirmware(ByVal fileName As String) As Boolean
        Dim righe As New List(Of String)
        Try
            If LCase(IO.Path.GetExtension(fileName)) = ".fmw" Then
                Dim voci As New Dictionary(Of String, String)
                Using rr As New Resources.ResourceReader(fileName)
                    For Each voce As DictionaryEntry In rr
                        voci(CStr(voce.Key)) = CStr(voce.Value)
                    Next
                End Using
                Dim compat() As String = voci("HWCompatibility").Split("-"c)
                If Array.IndexOf(compat, hardwareBoot, 1) < 0 Then
                    MsgBox(CText("Firmware non compatibile con questa centralina"), MsgBoxStyle.Exclamation)
                    Return False
                End If
                For i As Integer = 1 To CInt(voci("LineNumber")) - 1
                    righe.Add(DecryptaString(voci("Line" & i), CInt(compat(0))))
                Next
            Else
                righe.AddRange(IO.File.ReadAllLines(fileName))
            End If
        Catch ex As Exception
            MsgBox(CText("File non valido") & ": " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
        For Each riga As String In righe
            If riga.Trim = "" Then Continue For
            If Not Scambia("0W82" & riga.Trim, "1W82") Then Return False
        Next
        Return Scambia("0W83", "1W83")
    End Function

    ''' <summary>Sends a request and waits for its answer, three times at most.</summary>
    Private Function Scambia(ByVal richiesta As String, ByVal risposta As String) As Boolean
        For tentativo As Integer = 1 To 3
            attesaRisposta = risposta
            Invia(richiesta)
            Dim limite As DateTime = Now.AddSeconds(2)
            While attesaRisposta <> "" AndAlso Now < limite
                Threading.Thread.Sleep(5)
            End While
            If attesaRisposta = "" Then Return True
        Next
        Return False
    End Function

    ''' <summary>Sets the factory parameters in the unit, which then starts again.</summary>
    Public Sub ResettaECU()
        Invia("0W90")
    End Sub

    ''' <summary>Clears everything the unit keeps (map, parameters, counters), which then starts again.</summary>
    Public Sub FormattaECU()
        Invia("0W91")
    End Sub

    ''' <summary>Gives the unit a new serial number: hardware (8 characters) and unit number.</summary>
    Public Sub ScriviSeriale(ByVal hardware As String, ByVal numero As Long)
        Invia("0W92" & Left(hardware & Space(8), 8) & Hx(numero, 8))
    End Sub

#End Region
End Class
