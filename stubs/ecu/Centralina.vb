' Stand-in for the control unit (ECU) that Pegasus calibrates: a device, played by this console
' program over a virtual serial cable (see stubs/start.sh). It keeps a state that moves (engine,
' temperatures, fuel state, counters, errors...) and answers from it; what is written reads back.
'
' Usage: mono EcuStandIn.exe --port PATH [--bootloader] [--no-injector-type]
'   PATH is the device end of the cable. Commands read from standard input, one a line:
'     mute / unmute       stop answering (as an unplugged unit) / answer again
'     restart             start again: volatile state reset, the start-up frame "1R00..." is sent
'     temp N              the engine temperature becomes N degrees
'     rpm N               the engine is held at N rpm (0: it runs its cycle again)
'     quit
'
' Protocol. Each frame is "<" body checksum ">", the checksum being Chr(71 + (sum of the body's
' character codes) Mod 10). A request body is "0", R (read) or W (write), a two-character code and
' its data; the reply body is "1", the same letter and code, then the data. Numbers are upper-case
' hex, of the width given; "s" marks a signed value (two's complement of that width).
'   0R00            probe -> 1R00 tick(4) firmware(3x2) hardware(8 chars) unit number(8); also sent
'                   unasked when the unit starts. A unit with no firmware answers every request
'                   with 1WF0.
'   0R01            live values -> 1R01 rpm(4) engine temperature raw(4) gas pressure raw(4)
'                   battery raw(4) lambda1 mV(4) lambda2 mV(4) MAP raw(4) gas temperature raw(4)
'                   fuel state(2: FF off, 00 petrol, 01 gas) switch pending(1) why it waits or
'                   is refused(1) OBD present(1) OBD type(2, FF none) MIL(1) rpm signal present(1)
'                   rpm split(1) errors held(2) LED set(1) level ADC(4) strategy LEDs(2: bit 0
'                   acceleration, 1 overboost, 2 idle recovery, 3 valve saver, 4 transients,
'                   5 petrol contribution) fuel trims bank 1, bank 2, long bank 1, long bank 2
'                   (2s each) petrol injection time 1/100 ms(4) solenoid valve 1 and 2 (2 each, mA/14)
'                   calibration progress(2) calibration correction(2s)
'   0R02            injectors -> 1R02 then 8 times: flags(1: bit 0 fitted, 1 enabled, 2 fault)
'                   petrol time 1/100 ms(4) gas time 1/100 ms(4) correction(2s)
'   0R03            counters -> 1R03 petrol ticks(8) gas ticks(8) partial ticks(8) life ticks(8)
'                   calibrations(4) first calibration DD MM YY(2 each) last DD MM YY(2 each)
'   0R10            parameters -> 1R10 then 127 parameters (4s each; see the P_ constants)
'   0W10 + 127x(4s) parameters written -> 1W10
'   0W20 + fuel(2: 00 petrol, 01 gas, FF the other) + at once(1) -> 1W20 result(1): 0 accepted
'                   (the switch follows after a short wait, unless at once), 2 refused: no
'                   injector type set; 1 engine below the switch temperature or 3 engine not
'                   running: gas is held, pending with this reason in the live values, until the
'                   engine allows it (then it switches) or the other fuel is asked for
'   0R40            map -> 1R40 then the 15 x 20 map cells (2s each, row after row) and the 21
'                   points of the simple map (2s each)
'   0W40 + the same data: map written -> 1W40
'   0R41, 0W41 + data -> 1R41 + data, 1W41: the same in the compressed frame, where the cells are
'                   the number of runs (4) then, for each run of equal cells, its length (2) and
'                   the cell (2s); the simple map follows as in 0R40
'   0R30            errors held -> 1R30 count(2) then for each its type(2) and value(8)
'   0W30            errors cleared -> 1W30
'   0W03            partial counter cleared -> 1W03
'   0W50 + injector(1)      the injector turned off, or on again -> 1W50
'   0W51 + injector(2) speed-up (1/100)(4) duty(4) delta (1/100)(4) speed-up PWM (1/100)(4)
'                   duty speed-up(4): the injector's test parameters -> 1W51
'   0W52 + minimum(4) maximum(4)   the solenoid valves' current range -> 1W52
'   0W60 + kind(1: 0 idle, 1 3000 rpm, 2 both) seconds(2) start from(1: 0 clear map, 1 this map,
'                   2 the start value) start value(2s) -> 1W60; the calibration then advances a
'                   step a second to 4 x seconds + 11, when the map holds what it measured; while
'                   it runs the unit sends its live values (1R01) unasked twice a second and at its end
'   0W61            calibration stopped -> 1W61
'   0R70            the car's trouble codes -> 1R70 count(2) then three codes of two bytes (2 each)
'   0W70            the car's trouble codes cleared -> 1W70
'   0W71 + frame    the frame is passed to the car's bus; the answer comes back as 1W71 + frame
'   0W80            the unit goes to its bootloader, which answers every request with 1WF0 but:
'     0W81          ready to take a firmware -> 1W81 hardware(8 chars)
'     0W82 + record an S19 record, taken when its checksum is right -> 1W82 records taken(4)
'     0W83          the firmware taken is started -> 1W83, then the start-up frame
'   0W90            factory parameters -> 1W90, then the unit starts again
'   0W91            format: everything kept is cleared, the parameters back to the factory's ->
'                   1W91, then the unit starts again
'   0W92 + hardware(8 chars) unit number(8)   a new serial number -> 1W92, then it starts again
' On gas the engine's own control unit corrects the petrol injection time by the mixture error:
' the correction this engine needs on gas (12 %) less the map cell at the current rpm and time.
Imports System.Text

Module Centralina

    Const TickXSec As Integer = 100
    Const NumParametri As Integer = 127
    Const NumIniettori As Integer = 8
    ' The parameters this unit acts on or sets, by their place in the parameter block.
    Const P_RipristinoMin As Integer = 5
    Const P_TempoMinimo As Integer = 7
    Const P_OverBOOST As Integer = 8
    Const P_TipoInniettore As Integer = 13
    Const P_SensoreTemperatura As Integer = 15
    Const P_StrategiaAcc As Integer = 16
    Const P_LedSet As Integer = 19
    Const P_RPM_TempoMinimo As Integer = 20
    Const P_RPM_Moltiplicatore As Integer = 21
    Const P_SVEnabled As Integer = 48
    Const P_Transitori As Integer = 63
    Const P_ContributoBenzina As Integer = 73
    Const P_TipoSensoreTemperaturaGas As Integer = 81
    Const P_TipoSensorePressione As Integer = 82

    ' Thermistor curves: ADC (inverted) every 5 degrees from -40 (NTC 4.7) and every 10 (NTC 10).
    ReadOnly Ntc47() As Integer = {961, 939, 911, 876, 835, 787, 734, 676, 615, 552, 491, 432, 378, 327, 282, 243, 208, 178, 152, 130, 112, 96, 82, 71, 61, 53, 46, 40, 35, 31, 27, 24, 21, 19, 17, 15, 13, 12, 11}
    ReadOnly Ntc10() As Integer = {993, 967, 926, 865, 780, 679, 568, 458, 358, 274, 207, 156, 117, 88, 67, 51, 39, 31}

    Private ReadOnly firmware() As Integer = {1, 3, 5}
    Private hardware As String = "07100002"
    Private numeroUnita As Long = &H12345
    Private riavvia As Boolean
    Private recordFirmware As Integer
    Private versioneNuova() As Integer
    Private calibraFinoA, calibraPasso As Integer
    Private calibraDa As DateTime
    Private ReadOnly codiciObd As New List(Of Integer) From {&H171, &H300}
    Private ReadOnly provaIniettore(5) As Integer
    Private rangeElettrovalvole() As Integer = {0, 255}

    Private ReadOnly blocco As New Object
    Private uscita As Stream
    Private muto, bootloader As Boolean
    Private ReadOnly parametri(NumParametri - 1) As Integer
    Private ReadOnly rnd As New Random

    ' The engine and the unit's state.
    Private inizio As DateTime = DateTime.Now
    Private giri, temperatura, tempoBenzina, livello As Double
    Private stato As Integer
    Private statoRichiesto As Integer
    Private commutaAlle As DateTime = DateTime.MaxValue
    Private motivo As Integer
    Private ReadOnly fitted(NumIniettori - 1), abilitato(NumIniettori - 1), guasto(NumIniettori - 1) As Boolean
    Private ReadOnly correzione(NumIniettori - 1) As Integer
    Private trim1, trim2, trimL1, trimL2 As Integer
    Private tickBenzina, tickGpl, tickParziale, tickVita As Long
    Private calibrazioni As Integer
    Private primaCalibr, ultimaCalibr As DateTime
    Private ReadOnly errori As New List(Of Integer())
    Private giriPrima As Double
    Private giriFissi As Integer
    Private ReadOnly mappa(15, 20) As Integer
    Private ReadOnly semplice(20) As Integer
    Const CorrezioneNecessaria As Integer = 12
    ReadOnly RigheGiri() As Integer = {0, 1000, 1500, 2000, 2500, 3000, 3500, 4000, 4500, 5000, 5500, 6000, 6500, 7000, 7500, 8000}
    ReadOnly ColonneTempo() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30}

    Sub Main(ByVal args() As String)
        Dim porta As String = ""
        Dim tipoIniettore As Integer = 1
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : porta = args(i + 1)
                Case "--bootloader" : bootloader = True
                Case "--no-injector-type" : tipoIniettore = 0
            End Select
        Next
        If porta = "" Then
            Console.Error.WriteLine("usage: EcuStandIn.exe --port PATH [--bootloader] [--no-injector-type]")
            Environment.Exit(2)
        End If
        tipoIniettoreIniziale = tipoIniettore
        For i As Integer = 0 To NumIniettori - 1
            fitted(i) = i < 4
            abilitato(i) = fitted(i)
        Next
        Fabbrica()
        ' A unit with a past: 12 hours on petrol, 30 on gas, 2 h 30 since the partial was cleared.
        tickBenzina = 12L * 3600 * TickXSec
        tickGpl = 30L * 3600 * TickXSec
        tickParziale = 150L * 60 * TickXSec
        tickVita = tickBenzina + tickGpl
        errori.Add(New Integer() {3, 180})
        errori.Add(New Integer() {11, 560})
        Avvia()

        Dim ingresso As New FileStream(porta, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        uscita = New FileStream(porta, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim lettore As New Thread(Sub() Ascolta(ingresso)) With {.IsBackground = True}
        lettore.Start()
        Dim motore As New Thread(AddressOf Gira) With {.IsBackground = True}
        motore.Start()
        Console.WriteLine("control unit stand-in on " & porta)
        Invia("1R00" & Identita())

        Do
            Dim riga As String = Console.ReadLine()
            If riga Is Nothing Then
                Thread.Sleep(Timeout.Infinite)
            End If
            Dim parti() As String = riga.Trim.Split(" "c)
            SyncLock blocco
                Select Case parti(0)
                    Case "mute" : muto = True
                    Case "unmute" : muto = False
                    Case "restart"
                        Avvia()
                        Invia("1R00" & Identita())
                    Case "temp" : temperatura = Val(parti(1))
                    Case "rpm" : giriFissi = CInt(Val(parti(1)))
                    Case "quit" : Exit Do
                End Select
            End SyncLock
        Loop
    End Sub

    Private tipoIniettoreIniziale As Integer

    ''' <summary>
    ''' Factory parameters: the program's defaults (rpm time 1.2 ms, multiplier 1, standard
    ''' sensors, LPG feed), switch to gas above 35 degrees.
    ''' </summary>
    Private Sub Fabbrica()
        Array.Clear(parametri, 0, parametri.Length)
        parametri(P_TempoMinimo) = 35
        parametri(P_RPM_TempoMinimo) = 120
        parametri(P_RPM_Moltiplicatore) = 1
        parametri(P_TipoInniettore) = tipoIniettoreIniziale
        parametri(P_LedSet) = 1
        parametri(P_StrategiaAcc) = 150
    End Sub

    ''' <summary>What a start of the unit resets.</summary>
    Private Sub Avvia()
        inizio = DateTime.Now
        stato = 0
        statoRichiesto = 0
        commutaAlle = DateTime.MaxValue
        motivo = 0
        calibraFinoA = 0
        calibraPasso = 0
        If temperatura = 0 Then temperatura = 25
        If livello = 0 Then livello = 700
    End Sub

    Private Function Identita() As String
        Return H(TickXSec, 4) & H(firmware(0), 2) & H(firmware(1), 2) & H(firmware(2), 2) & hardware & H(numeroUnita, 8)
    End Function

    ''' <summary>Upper-case hex of the given width; negative values in two's complement.</summary>
    Private Function H(ByVal valore As Long, ByVal cifre As Integer) As String
        Dim modulo As Long = CLng(2 ^ (4 * cifre))
        Dim v As Long = ((valore Mod modulo) + modulo) Mod modulo
        Return Hex(v).PadLeft(cifre, "0"c)
    End Function

    Private Function Leggi(ByVal testo As String, ByVal da As Integer, ByVal cifre As Integer) As Integer
        Dim v As Integer = Convert.ToInt32(Mid(testo, da, cifre), 16)
        If v >= 2 ^ (4 * cifre - 1) Then v -= CInt(2 ^ (4 * cifre))
        Return v
    End Function

    Private Function CheckSum(ByVal corpo As String) As Char
        Dim somma As Integer = 0
        For Each c As Char In corpo
            somma += AscW(c)
        Next
        Return Chr(71 + somma Mod 10)
    End Function

    Private Sub Invia(ByVal corpo As String)
        Dim frame() As Byte = Encoding.ASCII.GetBytes("<" & corpo & CheckSum(corpo) & ">")
        Try
            uscita.Write(frame, 0, frame.Length)
            uscita.Flush()
        Catch ex As IOException
            Console.Error.WriteLine("cable: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Reads the cable, splits it into frames and answers each one with a right checksum.</summary>
    Private Sub Ascolta(ByVal ingresso As Stream)
        Dim frame As New StringBuilder
        Dim dentro As Boolean = False
        Dim buffer(255) As Byte
        Do
            Dim n As Integer = ingresso.Read(buffer, 0, buffer.Length)
            If n <= 0 Then
                Thread.Sleep(20)
                Continue Do
            End If
            For i As Integer = 0 To n - 1
                Dim c As Char = Chr(buffer(i))
                If c = "<"c Then
                    frame.Clear()
                    dentro = True
                ElseIf c = ">"c AndAlso dentro Then
                    dentro = False
                    Dim testo As String = frame.ToString
                    If testo.Length >= 2 AndAlso CheckSum(testo.Substring(0, testo.Length - 1)) = testo(testo.Length - 1) Then
                        SyncLock blocco
                            Dim risposta As String = Rispondi(testo.Substring(0, testo.Length - 1))
                            If risposta IsNot Nothing AndAlso Not muto Then Invia(risposta)
                            If riavvia Then
                                riavvia = False
                                Avvia()
                                Invia("1R00" & Identita())
                            End If
                        End SyncLock
                    End If
                ElseIf dentro Then
                    frame.Append(c)
                End If
            Next
        Loop
    End Sub

    Private Function Rispondi(ByVal richiesta As String) As String
        If richiesta.Length < 4 OrElse richiesta(0) <> "0"c Then Return Nothing
        Dim comando As String = richiesta.Substring(1, 3)
        Dim dati As String = richiesta.Substring(4)
        If bootloader Then Return RispondiBootloader(comando, dati)
        Select Case comando
            Case "R00" : Return "1R00" & Identita()
            Case "R01" : Return "1R01" & ValoriLive()
            Case "R02"
                Dim s As New StringBuilder("1R02")
                For i As Integer = 0 To NumIniettori - 1
                    Dim flag As Integer = If(fitted(i), 1, 0) Or If(abilitato(i), 2, 0) Or If(guasto(i), 4, 0)
                    s.Append(H(flag, 1)).Append(H(TempoIniettore(i, 0), 4)).Append(H(TempoIniettore(i, 1), 4)).Append(H(correzione(i), 2))
                Next
                Return s.ToString
            Case "R03"
                Return "1R03" & H(tickBenzina, 8) & H(tickGpl, 8) & H(tickParziale, 8) & H(tickVita, 8) & H(calibrazioni, 4) & Data(primaCalibr) & Data(ultimaCalibr)
            Case "R10"
                Dim s As New StringBuilder("1R10")
                For Each p As Integer In parametri
                    s.Append(H(p, 4))
                Next
                Return s.ToString
            Case "W10"
                If dati.Length < NumParametri * 4 Then Return Nothing
                For i As Integer = 0 To NumParametri - 1
                    parametri(i) = Leggi(dati, i * 4 + 1, 4)
                Next
                Return "1W10"
            Case "R40" : Return "1R40" & CelleHex() & SempliceHex()
            Case "R41" : Return "1R41" & Comprimi(CelleHex()) & SempliceHex()
            Case "W40", "W41"
                Dim celle As String = dati
                Dim pos As Integer = 601
                If comando = "W41" Then
                    celle = Espandi(dati, pos)
                End If
                If celle.Length < 600 OrElse dati.Length < pos + 41 Then Return Nothing
                For i As Integer = 0 To 299
                    mappa(i \ 20 + 1, i Mod 20 + 1) = Leggi(celle, i * 2 + 1, 2)
                Next
                For k As Integer = 0 To 20
                    semplice(k) = Leggi(dati, pos + k * 2, 2)
                Next
                Return "1" & comando
            Case "R30"
                Dim s As New StringBuilder("1R30" & H(errori.Count, 2))
                For Each e As Integer() In errori
                    s.Append(H(e(0), 2)).Append(H(e(1), 8))
                Next
                Return s.ToString
            Case "W30"
                errori.Clear()
                Return "1W30"
            Case "W03"
                tickParziale = 0
                Return "1W03"
            Case "W50"
                Dim i As Integer = Leggi(dati, 1, 1)
                If fitted(i) Then abilitato(i) = Not abilitato(i)
                Return "1W50"
            Case "W51"
                provaIniettore(0) = Leggi(dati, 1, 2)
                For k As Integer = 1 To 5
                    provaIniettore(k) = Leggi(dati, k * 4 - 1, 4)
                Next
                Return "1W51"
            Case "W52"
                rangeElettrovalvole = {Leggi(dati, 1, 4), Leggi(dati, 5, 4)}
                Return "1W52"
            Case "W60"
                Dim secondi As Integer = Leggi(dati, 2, 2)
                calibraFinoA = 4 * secondi + 11
                calibraPasso = 0
                calibraDa = DateTime.Now
                ' The measures start from a clear map, from the map held, or from the start value.
                Dim partenza As Integer = Leggi(dati, 4, 1)
                For r As Integer = 1 To 15
                    For c As Integer = 1 To 20
                        If partenza = 0 Then mappa(r, c) = 0
                        If partenza = 2 Then mappa(r, c) = Leggi(dati, 5, 2)
                    Next
                Next
                Return "1W60"
            Case "W61"
                calibraFinoA = 0
                Return "1W61"
            Case "R70"
                Dim s As New StringBuilder("1R70" & H(codiciObd.Count, 2))
                For k As Integer = 0 To 2
                    s.Append(H(If(k < codiciObd.Count, codiciObd(k), 0), 4))
                Next
                Return s.ToString
            Case "W70"
                codiciObd.Clear()
                Return "1W70"
            Case "W71" : Return "1W71" & RispostaObd(dati)
            Case "W80"
                bootloader = True
                Return "1WF0"
            Case "W90"
                Fabbrica()
                riavvia = True
                Return "1W90"
            Case "W91"
                Fabbrica()
                Array.Clear(mappa, 0, mappa.Length)
                Array.Clear(semplice, 0, semplice.Length)
                tickBenzina = 0 : tickGpl = 0 : tickParziale = 0 : tickVita = 0
                calibrazioni = 0 : primaCalibr = DateTime.MinValue : ultimaCalibr = DateTime.MinValue
                errori.Clear()
                riavvia = True
                Return "1W91"
            Case "W92"
                If dati.Length < 16 Then Return Nothing
                hardware = dati.Substring(0, 8)
                numeroUnita = Convert.ToInt64(dati.Substring(8, 8), 16)
                riavvia = True
                Return "1W92"
            Case "W20"
                If dati.Length < 3 Then Return Nothing
                Return "1W20" & H(Commuta(Leggi(dati, 1, 2), dati(2) = "1"c), 1)
        End Select
        Return Nothing
    End Function

    ''' <summary>The bootloader: it takes a firmware as S19 records and then starts it.</summary>
    Private Function RispondiBootloader(ByVal comando As String, ByVal dati As String) As String
        Select Case comando
            Case "W81"
                recordFirmware = 0
                Return "1W81" & hardware
            Case "W82"
                ' An S19 record: type, length, address, data, and a checksum that makes the bytes
                ' from the length on sum to FF.
                If dati.Length < 10 OrElse dati(0) <> "S"c Then Return Nothing
                Dim somma As Integer = 0
                For k As Integer = 2 To dati.Length - 2 Step 2
                    somma += Convert.ToInt32(dati.Substring(k, 2), 16)
                Next
                If (somma And &HFF) <> &HFF Then Return Nothing
                If dati(1) = "0"c Then
                    ' The header's text, after its address, names the version: "1.3.6".
                    Dim testo As String = ""
                    For k As Integer = 8 To dati.Length - 4 Step 2
                        testo &= Chr(Convert.ToInt32(dati.Substring(k, 2), 16))
                    Next
                    Dim v() As String = testo.Trim.Split("."c)
                    If v.Length = 3 AndAlso Array.TrueForAll(v, Function(x) IsNumeric(x)) Then versioneNuova = {CInt(v(0)), CInt(v(1)), CInt(v(2))}
                End If
                recordFirmware += 1
                Return "1W82" & H(recordFirmware, 4)
            Case "W83"
                If recordFirmware = 0 Then Return Nothing
                If versioneNuova IsNot Nothing Then versioneNuova.CopyTo(firmware, 0)
                bootloader = False
                riavvia = True
                Return "1W83"
        End Select
        Return "1WF0"
    End Function

    ''' <summary>
    ''' The car's answer to an OBD request, in the request's framing (K-line: header C0 + length,
    ''' 33, F1, data, checksum; CAN: length, data, padding 55): mode 01 (coolant temperature, fuel
    ''' trims, MIL and count), mode 03 (stored codes) and mode 04 (clear).
    ''' </summary>
    Private Function RispostaObd(ByVal frame As String) As String
        Dim kline As Boolean = frame.Length >= 2 AndAlso Convert.ToInt32(frame.Substring(0, 2), 16) >= &HC0
        Dim richiesta As String = If(kline, frame.Substring(6, frame.Length - 8), frame.Substring(2, CInt(frame.Substring(0, 2)) * 2))
        Dim risposta As String = ""
        Select Case richiesta.Substring(0, 2)
            Case "01"
                Dim pid As String = richiesta.Substring(2, 2)
                risposta = "41" & pid
                Select Case pid
                    Case "01" : risposta &= H(codiciObd.Count Or If(codiciObd.Count > 0, &H80, 0), 2) & "000000"
                    Case "05" : risposta &= H(CLng(temperatura) + 40, 2)
                    Case "06", "08" : risposta &= H(CLng(If(pid = "06", trim1, trim2) * 1.28 + 128), 2)
                    Case "07", "09" : risposta &= H(CLng(If(pid = "07", trimL1, trimL2) * 1.28 + 128), 2)
                    Case Else : risposta &= H(CLng(giri / 40), 2)
                End Select
            Case "03"
                risposta = "43"
                For Each c As Integer In codiciObd
                    risposta &= H(c, 4)
                Next
            Case "04"
                codiciObd.Clear()
                risposta = "44"
        End Select
        If Not kline Then Return H(risposta.Length \ 2, 2) & risposta.PadRight(14, "5"c)
        risposta = H(&H80 + risposta.Length \ 2, 2) & "F111" & risposta
        Dim somma As Integer = 0
        For k As Integer = 0 To risposta.Length - 2 Step 2
            somma += Convert.ToInt32(risposta.Substring(k, 2), 16)
        Next
        Return risposta & H(somma, 2)
    End Function

    ''' <summary>
    ''' Asks for a fuel; the answer is 0 when the switch will happen, 2 when it is refused, or the
    ''' reason why gas is held until the engine allows it.
    ''' </summary>
    Private Function Commuta(ByVal carburante As Integer, ByVal subito As Boolean) As Integer
        If carburante < 0 Then carburante = If(stato = 1 OrElse statoRichiesto = 1, 0, 1)
        motivo = If(carburante = 1, MotivoGas(), 0)
        If motivo = 2 Then Return motivo
        statoRichiesto = carburante
        commutaAlle = If(motivo <> 0, DateTime.MaxValue, If(subito, DateTime.Now, DateTime.Now.AddMilliseconds(1500)))
        Return motivo
    End Function

    ''' <summary>
    ''' Why gas can't be had now: 3 engine not running, 2 no injector type, 1 engine below the
    ''' switch temperature; 0 when it can.
    ''' </summary>
    Private Function MotivoGas() As Integer
        If giri < 300 Then Return 3
        If parametri(P_TipoInniettore) = 0 Then Return 2
        If temperatura < parametri(P_TempoMinimo) Then Return 1
        Return 0
    End Function

    Private Function CelleHex() As String
        Dim s As New StringBuilder
        For r As Integer = 1 To 15
            For c As Integer = 1 To 20
                s.Append(H(mappa(r, c), 2))
            Next
        Next
        Return s.ToString
    End Function

    Private Function SempliceHex() As String
        Dim s As New StringBuilder
        For Each v As Integer In semplice
            s.Append(H(v, 2))
        Next
        Return s.ToString
    End Function

    Private Function Comprimi(ByVal celle As String) As String
        Dim s As New StringBuilder
        Dim runs As Integer = 0
        Dim i As Integer = 0
        While i < celle.Length
            Dim k As Integer = 1
            While k < 255 AndAlso i + 2 * k < celle.Length AndAlso celle.Substring(i + 2 * k, 2) = celle.Substring(i, 2)
                k += 1
            End While
            s.Append(H(k, 2)).Append(celle.Substring(i, 2))
            runs += 1
            i += 2 * k
        End While
        Return H(runs, 4) & s.ToString
    End Function

    ''' <summary>Expands the runs that start the data; pos is left on what follows them (1-based).</summary>
    Private Function Espandi(ByVal dati As String, ByRef pos As Integer) As String
        Dim s As New StringBuilder
        Dim runs As Integer = Convert.ToInt32(Mid(dati, 1, 4), 16)
        pos = 5
        For i As Integer = 1 To runs
            s.Insert(s.Length, Mid(dati, pos + 2, 2), Convert.ToInt32(Mid(dati, pos, 2), 16))
            pos += 4
        Next
        Return s.ToString
    End Function

    ''' <summary>What a calibration measures: the correction the engine needs on gas, reached step by step.</summary>
    Private Function CorrezioneMisurata() As Integer
        Return CorrezioneNecessaria * Math.Min(calibraPasso, calibraFinoA - 11) \ Math.Max(calibraFinoA - 11, 1)
    End Function

    ''' <summary>
    ''' A step a second; at the end the map holds the correction measured, and the calibration is
    ''' counted with its date.
    ''' </summary>
    Private Sub Calibra()
        calibraPasso = Math.Min(CInt(Math.Floor((DateTime.Now - calibraDa).TotalSeconds)), calibraFinoA)
        If calibraPasso < calibraFinoA Then Return
        For r As Integer = 1 To 15
            For c As Integer = 1 To 20
                mappa(r, c) = CorrezioneNecessaria
            Next
        Next
        calibrazioni += 1
        If primaCalibr = DateTime.MinValue Then primaCalibr = DateTime.Today
        ultimaCalibr = DateTime.Today
        calibraFinoA = 0
    End Sub

    ''' <summary>The map cell nearest to the given rpm and petrol injection time.</summary>
    Private Function CellaAttuale() As Integer
        Dim r As Integer = 1
        For i As Integer = 1 To 15
            If Math.Abs(RigheGiri(i) - giri) < Math.Abs(RigheGiri(r) - giri) Then r = i
        Next
        Dim c As Integer = 1
        For i As Integer = 1 To 20
            If Math.Abs(ColonneTempo(i) - tempoBenzina) < Math.Abs(ColonneTempo(c) - tempoBenzina) Then c = i
        Next
        Return mappa(r, c)
    End Function

    Private Function Data(ByVal d As DateTime) As String
        If d = DateTime.MinValue Then Return "000000"
        Return H(d.Day, 2) & H(d.Month, 2) & H(d.Year Mod 100, 2)
    End Function

    ''' <summary>Injection time in 1/100 ms of injector i on petrol (0) or gas (1).</summary>
    Private Function TempoIniettore(ByVal i As Integer, ByVal gas As Integer) As Integer
        If Not fitted(i) OrElse Not abilitato(i) Then Return 0
        If gas = 1 AndAlso stato <> 1 Then Return 0
        If gas = 0 AndAlso stato = 1 Then Return CInt(tempoBenzina * 100)
        Return CInt(tempoBenzina * 100 * (1 + correzione(i) / 100.0) * If(gas = 1, 1.15, 1))
    End Function

    Private Function ValoriLive() As String
        Dim s As New StringBuilder
        s.Append(H(CLng(giri), 4))
        s.Append(H(AdcTemperatura(temperatura, parametri(P_SensoreTemperatura)), 4))
        Dim pressione As Double = If(stato = 1, 1.15, 1.0) + rnd.NextDouble * 0.05
        s.Append(H(AdcPressione(pressione, parametri(P_TipoSensorePressione)), 4))
        s.Append(H(CLng((13.8 + rnd.NextDouble * 0.3) * 1000 / (4 * 4.8828)), 4))
        Dim t As Double = (DateTime.Now - inizio).TotalSeconds
        s.Append(H(CLng(450 + 400 * Math.Sin(t * 3)), 4)).Append(H(CLng(450 + 400 * Math.Sin(t * 3 + 1)), 4))
        Dim mapVolt As Double = 0.35 + 0.5 * (giri - 850) / 2200
        s.Append(H(CLng((mapVolt - 0.31) * 575 / 0.69 + 239), 4))
        s.Append(H(AdcTemperatura(15 + (temperatura - 25) * 0.3, parametri(P_TipoSensoreTemperaturaGas)), 4))
        s.Append(H(stato, 2))
        s.Append(If(statoRichiesto <> stato, "1", "0")).Append(H(motivo, 1))
        s.Append("1").Append(H(1, 2)).Append(If(codiciObd.Count > 0, "1", "0"))
        s.Append(If(giri > 0, "1", "0")).Append("0")
        s.Append(H(errori.Count, 2))
        s.Append(If(parametri(P_LedSet) <> 0, "1", "0"))
        s.Append(H(CLng(livello), 4))
        Dim led As Integer = 0
        If parametri(P_StrategiaAcc) > 0 AndAlso giri - giriPrima > 30 Then led = led Or 1
        If parametri(P_OverBOOST) > 0 AndAlso mapVolt > 0.8 Then led = led Or 2
        If parametri(P_RipristinoMin) > 0 AndAlso stato = 1 AndAlso giri < 1000 Then led = led Or 4
        If parametri(P_SVEnabled) <> 0 AndAlso stato = 1 Then led = led Or 8
        If parametri(P_Transitori) <> 0 AndAlso Math.Abs(giri - giriPrima) > 30 Then led = led Or 16
        If parametri(P_ContributoBenzina) <> 0 AndAlso stato = 1 AndAlso giri > 2500 Then led = led Or 32
        s.Append(H(led, 2))
        s.Append(H(trim1, 2)).Append(H(trim2, 2)).Append(H(trimL1, 2)).Append(H(trimL2, 2))
        s.Append(H(CLng(tempoBenzina * 100), 4))
        ' The solenoid valves draw their current (kept within the range set) on their own fuel.
        Dim corrente As Integer = Math.Max(rangeElettrovalvole(0), Math.Min(rangeElettrovalvole(1), 420)) \ 14
        s.Append(H(If(stato = 1, 0, corrente), 2)).Append(H(If(stato = 1, corrente, 0), 2))
        s.Append(H(calibraPasso, 2)).Append(H(If(calibraFinoA > 0, CorrezioneMisurata(), 0), 2))
        Return s.ToString
    End Function

    ''' <summary>The raw reading of a temperature sensor of the given type (0 linear, 1 NTC 4.7, 2 NTC 10, 3 linear).</summary>
    Private Function AdcTemperatura(ByVal gradi As Double, ByVal tipo As Integer) As Integer
        Select Case tipo
            Case 1, 2
                Dim curva() As Integer = If(tipo = 1, Ntc47, Ntc10)
                Dim passo As Double = If(tipo = 1, 5, 10)
                Dim x As Double = Math.Max(0, Math.Min(curva.Length - 1, (gradi + 40) / passo))
                Dim i As Integer = Math.Min(CInt(Math.Floor(x)), curva.Length - 2)
                Return 1023 - CInt(curva(i) + (curva(i + 1) - curva(i)) * (x - i))
            Case 3 : Return CInt((gradi + 0.00842) / 0.002421)
            Case Else : Return CInt(gradi / 0.488)
        End Select
    End Function

    ''' <summary>The raw reading of a gas pressure sensor of the given type.</summary>
    Private Function AdcPressione(ByVal bar As Double, ByVal tipo As Integer) As Integer
        Select Case tipo
            Case 1 : Return CInt(bar * 204.6)
            Case 2 : Return CInt(bar * 247.6683)
            Case 3 : Return CInt((bar - 0.31) * 575 / 0.69 + 239)
            Case Else : Return CInt((bar + 0.00842) / 0.002421)
        End Select
    End Function

    ''' <summary>Moves the engine and the unit ten times a second.</summary>
    Private Sub Gira()
        Dim conta As Integer = 0
        Do
            Thread.Sleep(100)
            SyncLock blocco
                Dim t As Double = (DateTime.Now - inizio).TotalSeconds
                giriPrima = giri
                ' Idle at 850 rpm, then up towards 3000 and back, every 40 seconds.
                If giriFissi > 0 Then
                    giri = giriFissi + rnd.Next(-10, 11)
                Else
                    giri = 850 + 1100 * (1 - Math.Cos(2 * Math.PI * t / 40)) + rnd.Next(-20, 21)
                End If
                tempoBenzina = 2.2 + giri / 1000 * 0.8 + rnd.NextDouble * 0.02
                If stato = 1 Then tempoBenzina *= 1 + (CorrezioneNecessaria - CellaAttuale()) / 100
                If temperatura < 88 Then temperatura += 0.05
                If calibraFinoA > 0 Then
                    Calibra()
                    ' A calibrating unit reports its progress unasked, twice a second.
                    If (conta Mod 5 = 0 OrElse calibraFinoA = 0) AndAlso Not muto Then Invia("1R01" & ValoriLive())
                End If
                ' A held gas request goes through once the engine allows it.
                If motivo <> 0 AndAlso statoRichiesto <> stato Then
                    motivo = MotivoGas()
                    If motivo = 0 Then commutaAlle = DateTime.Now
                End If
                If DateTime.Now >= commutaAlle Then
                    stato = statoRichiesto
                    commutaAlle = DateTime.MaxValue
                End If
                trim1 = Math.Max(-25, Math.Min(25, trim1 + rnd.Next(-1, 2)))
                trim2 = Math.Max(-25, Math.Min(25, trim2 + rnd.Next(-1, 2)))
                conta += 1
                If conta Mod 10 = 0 Then
                    trimL1 = (trimL1 * 9 + trim1) \ 10
                    trimL2 = (trimL2 * 9 + trim2) \ 10
                    If stato = 1 Then livello = Math.Max(0, livello - 0.5)
                End If
                Dim ticks As Integer = TickXSec \ 10
                tickVita += ticks
                tickParziale += ticks
                If stato = 1 Then tickGpl += ticks Else tickBenzina += ticks
            End SyncLock
        Loop
    End Sub

End Module
