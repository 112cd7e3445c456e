' Talks to a control unit over a serial link at 9600 baud, 8 data bits, no parity, one stop bit,
' using text frames of the form "<body checksum>". Open probes ports by sending a "0R00" request
' through CheckAck. The receive handler parses the "1R00" reply and clears flAck, which ends
' CheckAck's retry loop. Later replies are stored in ComBuffer, flagged through flBuffer for
' ReadBuffer, and raised through EvFineMessaggio. lastTime is refreshed on every receive, so
' Timeout can detect a silent unit.
Imports System.IO.Ports

Public Class Seriale

    Public hserial As New SerialPort

    Private numPorta As Integer
    Private flOpened As Boolean

    ''' <summary>
    ''' Frame delimiters: a message is valid only between "&lt;" and "&gt;", and the checksum
    ''' character sits just before "&gt;".
    ''' </summary>
    Const charBuffStart As String = "<"
    Const charBuffEnd As String = ">"

    ''' <summary>
    ''' ComBuffer holds the latest parsed body, OldBuffer the last body raised as an event (used to
    ''' drop repeats), and flBuffer marks that ComBuffer has not yet been consumed by ReadBuffer.
    ''' </summary>
    Private ComBuffer, OldBuffer, LastBuffer As String
    Private flBuffer As Boolean

    ''' <summary>
    ''' flAck is a handshake flag: CheckAck sets it to True, and the receive handler clears it when
    ''' a valid identification or "1WF0" reply arrives.
    ''' </summary>
    Public flAck As Boolean
    Public TickXSec As Long
    Public VersHardware As String
    Public VersFirmware As String
    Public NumCentralina As Long
    Public LenBuf As Integer
    Public FlagRestart As Boolean

    Public ErrorFound As Boolean
    Public LastError As String

    Private BufferSeriale As String = ""
    Public lastTime As DateTime = DateTime.Now

    Public Sub New()
        flOpened = False
        ComBuffer = ""
        flBuffer = False
        LastBuffer = " "

        AddHandler hserial.DataReceived, AddressOf HandlerDataReceived
        ' Mono never raises DataReceived, so there a background loop hands waiting data to the handler.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim lettore As New Threading.Thread(AddressOf LeggiSuMono) With {.IsBackground = True}
            lettore.Start()
        End If

    End Sub

    Private Sub LeggiSuMono()
        Do
            Try
                If hserial.IsOpen AndAlso hserial.BytesToRead > 0 Then HandlerDataReceived(hserial, Nothing) Else Threading.Thread.Sleep(10)
            Catch ex As Exception
                Threading.Thread.Sleep(10)
            End Try
        Loop
    End Sub

    Public Sub ResetLastTime()
        lastTime = DateTime.Now
    End Sub

    ''' <summary>
    ''' Returns the COM number of the port that answered the handshake and is now open, or 0 when
    ''' none did.
    ''' </summary>
    Public Function Open(Optional ByVal portNumber As Integer = -1)
        Dim strppl As String = ""
        Dim appO As String

        hserial.BaudRate = 9600
        hserial.DataBits = 8
        hserial.Parity = Parity.None
        hserial.StopBits = StopBits.One
        hserial.Handshake = Handshake.None

        flOpened = False
        ComBuffer = ""
        flBuffer = False
        LastBuffer = " "

        ' A port left open by an earlier call is closed and given a second to settle before
        ' probing, because PortName cannot be changed while the port is open.
        flOpened = hserial.IsOpen

        If flOpened Then
            flOpened = False
            Try
                hserial.Close()
                Threading.Thread.Sleep(1000)
            Catch ex As Exception

            End Try
        End If

        numPorta = 0

        ' The requested port is tried first, and enumeration of all ports happens only if it
        ' fails.
        If portNumber <> -1 Then
            appO = "COM" & portNumber.ToString
            Try
                hserial.PortName = appO
                FrmMain.LblInfo.Text = appO

                hserial.Open()
                If CheckAck() Then
                    ' The number is taken from the fourth character onward of the name, so "COM7"
                    ' gives 7; a name without a numeric suffix makes CInt throw, which the Catch
                    ' records in LastError.
                    numPorta = CInt(Mid(appO, 4))
                End If
                ' Probing closes the port even on success; the chosen port is reopened below for
                ' normal use.
                hserial.Close()
            Catch ex As Exception
                ErrorFound = True
                LastError = ex.Message
                If hserial.IsOpen Then hserial.Close()
                Threading.Thread.Sleep(1000)

            End Try
        End If


        If numPorta = 0 Then

            Dim Bdebug As Boolean = False

            If Bdebug Then
                numPorta = 99
                TickXSec = 10000
            Else
                strppl = ""

                For Each strp As String In My.Computer.Ports.SerialPortNames
                    ErrorFound = False
                    LastError = ""

                    appO = strp

                    Try
                        hserial.PortName = appO

                        FrmMain.LblInfo.Text = appO

                        hserial.Open()

                        If CheckAck() Then
                            numPorta = CInt(Mid(appO, 4))
                        End If
                        hserial.Close()
                    Catch ex As Exception
                        ErrorFound = True
                        LastError = ex.Message
                        If hserial.IsOpen Then hserial.Close()
                        Threading.Thread.Sleep(1000)
                    End Try

                    ' Stops at the first port that acknowledges.
                    If numPorta > 0 Then Exit For

                Next
            End If
        End If

        If numPorta > 0 Then
            appO = "COM" & numPorta

            Try
                hserial.PortName = appO

                If True Then
                    hserial.Open()
                End If

                flOpened = True

            Catch ex As Exception
                numPorta = 0
                flOpened = False
            End Try
        End If


        Return numPorta

    End Function
    ''' <summary>
    ''' Closing only happens when a port was found and opened, so calling it twice is harmless.
    ''' </summary>
    Public Sub Close()
        If numPorta > 0 And flOpened Then
            flOpened = False
            hserial.Close()
        End If
    End Sub

    Public Function GetNumPorta() As Integer
        Return IIf(flOpened, numPorta, 0)
    End Function

    Public Function GetPortName() As String
        Return hserial.PortName
    End Function

    Public Sub SetNumPorta(ByVal nump As Integer)
        numPorta = nump
    End Sub

    ''' <summary>
    ''' Sends "&lt;0R00M&gt;" (0+R+0+0 = 48+82+48+48 = 226, 226 mod 10 = 6, Chr(77) = "M") up to
    ''' three times at 500 ms intervals, and returns True only if the receive handler has cleared
    ''' flAck in the meantime.
    ''' </summary>
    Private Function CheckAck() As Boolean
        Dim flReturn As Boolean = False
        Dim msgstr, buf As String
        Dim mytchk As Char


        mytchk = Me.CalcCheckSum("0R00")
        msgstr = charBuffStart & "0R00" & mytchk & charBuffEnd
        flAck = True

        Dim nRetry As Integer = 0
        While flAck And nRetry < 3

            ' Stale input is dropped so that the next reply read corresponds to this request.
            hserial.DiscardInBuffer()
            hserial.Write(msgstr)

            nRetry = nRetry + 1

            Threading.Thread.Sleep(500)
        End While

        If flAck = False Then
            flReturn = True
        End If

        Return flReturn

    End Function

    ''' <summary>
    ''' Pumps UI messages for up to 100000 iterations while waiting for the receive handler to set
    ''' flBuffer; if the wait runs out, ComBuffer is emptied, so an empty string is returned.
    ''' </summary>
    Public Function ReadBuffer(Optional ByVal FlRemove As Boolean = True) As String
        Dim appO As String

        Dim nTicks As Long = 0
        While flBuffer = False And nTicks < 100000
            Application.DoEvents()
            nTicks = nTicks + 1
            If nTicks = 100000 Then
                ComBuffer = ""
            End If
        End While

        appO = ComBuffer
        ' With FlRemove False the message stays flagged, so the next call returns it again without
        ' waiting.
        If FlRemove Then flBuffer = False

        Return appO

    End Function

    ''' <summary>
    ''' Expects a framed string such as "&lt;0R00&gt;": the body between the first and last
    ''' characters gets its checksum inserted before the closing character, giving "&lt;0R00M&gt;".
    ''' Write errors are ignored.
    ''' </summary>
    Public Sub WriteBuffer(ByVal buf As String)
        Dim mystrT, mytstr, mytstr1, mytstr2 As String
        Dim mytchk As Char

        If numPorta = 0 Then Return
        ' Rejected unless at least four characters are present and a port is known.
        If Len(buf) < 4 Then Return

        mystrT = Mid(buf, 2, Len(buf) - 2)
        mytstr1 = Mid(buf, 1, 1)
        mytstr2 = Mid(buf, Len(buf), 1)

        mytchk = Me.CalcCheckSum(mystrT)
        mystrT = mytstr1 & mystrT & mytchk & mytstr2

        Try
            hserial.Write(mystrT)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the text unchanged, with no checksum; only IO errors are reported, in a message box.
    ''' </summary>
    Public Sub SendBuffer(ByVal buf As String)
        If numPorta = 0 Then Return
        Try
            hserial.Write(buf)
        Catch ex As System.IO.IOException
            MsgBox("Errore :" & ex.GetType.Name, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SendLineFeed()
        Dim buf As String

        If numPorta = 0 Then Return
        buf = vbNewLine
        Try
            hserial.Write(buf)
        Catch ex As System.IO.IOException

        End Try
    End Sub

    Public Function GetBuffer() As String
        Return Me.ComBuffer
    End Function

    Public Function GetLastBuffer() As String
        Return Me.LastBuffer
    End Function

    ''' <summary>
    ''' Sums the character codes, keeps the last decimal digit and offsets it from "G", so the
    ''' result is always one of the ten letters "G" through "P".
    ''' </summary>
    Public Function CalcCheckSum(ByVal msg As String) As Char
        Dim mysum As Long = 0
        Dim i As Integer

        For i = 1 To Len(msg)
            mysum = mysum + Asc(Mid(msg, i, 1))
        Next i

        mysum = mysum Mod 10

        Return Chr(mysum + 71)
    End Function


    ''' <summary>
    ''' Pulls each complete "&lt;...&gt;" frame out of BufferSeriale, without its delimiters, for
    ''' example "&lt;1WF0X&gt;&lt;ab" yields "1WF0X", and then trims the consumed text from the
    ''' accumulator.
    ''' </summary>
    Private Function SplitBuffer() As List(Of String)
        Dim mysi As Integer = 0
        Dim myei As Integer = 0
        Dim mystr As String = ""

        Dim myLista As New List(Of String)
        Dim mysp As Integer

        mysp = 0

        While mysi >= 0
            mysi = Me.BufferSeriale.IndexOf(charBuffStart, myei)

            If mysi >= 0 Then
                myei = mysi + 1
                mysi = Me.BufferSeriale.IndexOf(charBuffEnd, myei)

                If mysi >= 0 Then
                    ' myei is the zero-based index after "<", so myei + 1 is its one-based Mid
                    ' position, and the length reaches just before ">".
                    mystr = Mid(Me.BufferSeriale, myei + 1, mysi - myei)
                    myLista.Add(mystr)
                    myei = mysi + 1
                    mysp = myei
                End If
            End If

        End While

        Me.BufferSeriale = Mid(Me.BufferSeriale, mysp)

        Return myLista

    End Function

    Public Event EvFineMessaggio(ByVal msg As String)

    ''' <summary>
    ''' Runs on the serial port's event thread (or the Mono polling thread) and writes fields that
    ''' ReadBuffer and CheckAck read from the caller's thread.
    ''' </summary>
    Private Sub HandlerDataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
        Dim appO As String
        Dim msgPos As Long

        lastTime = DateTime.Now

        Try
            ' ReadTo consumes up to and including ">" but returns the text without it, so
            ' ComBuffer ends with the checksum character.
            appO = hserial.ReadTo(charBuffEnd)
            LenBuf = appO.Length
        Catch ex As Exception
            appO = ""
        End Try


        ' Only the last "<" counts, so noise before it is skipped; the zero-based index plus 2 is
        ' the one-based position just past "<" (index 2 gives Mid start 4).
        msgPos = appO.LastIndexOf(charBuffStart)
        If msgPos >= 0 Then
            msgPos = msgPos + 2
        Else
            Return
        End If

        ComBuffer = Mid(appO, msgPos)
        flBuffer = True
        If Mid(ComBuffer, 1, 4) = "1R00" Then
            Try
                ' Identification reply layout, with one-based positions given in hex: 5–8 ticks
                ' per second, 9–14 three firmware version bytes, 15–22 the hardware text, and
                ' 23–30 two 16-bit halves of the unit number.
                TickXSec = CLng("&h" & Mid(ComBuffer, 5, 4))
                VersFirmware = CInt("&h" & Mid(ComBuffer, 9, 2))
                VersFirmware = VersFirmware & "." & CInt("&h" & Mid(ComBuffer, 11, 2))
                VersFirmware = VersFirmware & "." & CInt("&h" & Mid(ComBuffer, 13, 2))
                VersHardware = Mid(ComBuffer, 15, 8)

                ' The high word is shifted by 65536, so halves "0001" and "0002" give 65538.
                NumCentralina = CLng("&h" & Mid(ComBuffer, 23, 4))
                NumCentralina = NumCentralina * 65536
                NumCentralina = NumCentralina + CLng("&h" & Mid(ComBuffer, 27, 4))


                ' When the firmware is newer than the supported maximum, flAck stays True so
                ' CheckAck fails, and the port is closed. The warning is shown only once per unit
                ' number.
                If CommonLib.VersCompare(VersFirmware, CommonLib.MaxVersFirmware, True) > 0 Then
                    If CommonLib.NumEcuError <> NumCentralina Then
                        MsgBox(Librearia.CText("ErrFmwVers"), MsgBoxStyle.Exclamation)
                    End If

                    flAck = True    ' Il parametro flAck serve a non fare terminare subito il controllo iniziale
                    FlagRestart = True
                    CommonLib.NumEcuError = NumCentralina

                    hserial.Close()
                    flOpened = False
                    Return

                End If

            Catch ex As Exception

            End Try


            ' A parse error in the reply still falls through to here and is treated as an
            ' acknowledgement.
            flAck = False
            FlagRestart = True
        Else
            If Mid(ComBuffer, 1, 4) = "1WF0" Then
                flAck = False
            End If

            ' Identical consecutive bodies raise the event only once.
            If ComBuffer <> OldBuffer Then
                OldBuffer = ComBuffer
                RaiseEvent EvFineMessaggio(ComBuffer)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Alternative receiver that accumulates raw text and handles every complete frame found in it,
    ''' rather than only the last one, applying the same reply rules as HandlerDataReceived.
    ''' </summary>
    Private Sub HandlerDataReceivedNew(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
        Dim appO As String

        Dim appL As New List(Of String)

        Try
            appO = hserial.ReadExisting()
            Me.BufferSeriale = Me.BufferSeriale + appO
            appL = Me.SplitBuffer()

            LenBuf = appO.Length
        Catch ex As Exception
            appO = ""
        End Try

        For Each buffG As String In appL
            ComBuffer = buffG
            If Mid(ComBuffer, 1, 4) = "1R00" Then
                Try
                    TickXSec = CLng("&h" & Mid(ComBuffer, 5, 4))
                    VersFirmware = CInt("&h" & Mid(ComBuffer, 9, 2))
                    VersFirmware = VersFirmware & "." & CInt("&h" & Mid(ComBuffer, 11, 2))
                    VersFirmware = VersFirmware & "." & CInt("&h" & Mid(ComBuffer, 13, 2))
                    VersHardware = Mid(ComBuffer, 15, 8)

                    NumCentralina = CLng("&h" & Mid(ComBuffer, 23, 4))
                    NumCentralina = NumCentralina * 65536
                    NumCentralina = NumCentralina + CLng("&h" & Mid(ComBuffer, 27, 4))

                    If CommonLib.VersCompare(VersFirmware, CommonLib.MaxVersFirmware, True) > 0 Then
                        If CommonLib.NumEcuError <> NumCentralina Then
                            MsgBox(Librearia.CText("ErrFmwVers"), MsgBoxStyle.Exclamation)
                        End If

                        flAck = True    ' Il parametro flAck serve a non fare terminare subito il controllo iniziale
                        FlagRestart = True
                        CommonLib.NumEcuError = NumCentralina

                        hserial.Close()
                        flOpened = False
                        Return

                    End If

                Catch ex As Exception

                End Try


                flAck = False
                FlagRestart = True
            Else
                If Mid(ComBuffer, 1, 4) = "1WF0" Then
                    flAck = False
                End If

                If ComBuffer <> OldBuffer Then
                    OldBuffer = ComBuffer
                    RaiseEvent EvFineMessaggio(ComBuffer)
                End If
            End If

        Next

        appL.Clear()

    End Sub


    ''' <summary>
    ''' lastTime is set by each receive and by ResetLastTime, and DateDiff counts whole-second
    ''' boundaries crossed, so a result of True means at least two boundaries have passed with no
    ''' data.
    ''' </summary>
    Public Function Timeout() As Boolean
        Dim flout As Boolean = False

        If DateAndTime.DateDiff(DateInterval.Second, lastTime, DateTime.Now) > 1 Then
            flout = True
        End If
        Return flout
    End Function


End Class
