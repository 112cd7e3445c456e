' Shows engine diagnostic trouble codes and their count, using the vehicle interface held in
' FrmMain.elios, and polls it on TimerObd while the form is open. obdSendCmd builds each request
' as hex text from a service code and a parameter code. It then frames the request for the bus
' type in elios.stOBDType: as a K-Line message with a header and checksum, or as an 8-byte CAN
' frame. The framing steps share arrObdOutMessage, FullOBDMessage and obdCheckSum, so they must
' run in order, and each new request overwrites the last. obdParseMessage decodes replies by
' service and stores them in ObdValues, and ShowErrors and ShowErrorsNew turn the codes into text
' through CommonLib.ReadOBDCodes.
Imports System.IO
Imports System.Threading
Public Class FrmOBD

    ''' <summary>
    ''' Filled by SetupControlli with ObdControl entries whose KeyCode has the same
    ''' service-plus-parameter form as the keys obdParseMessage writes into ObdValues.
    ''' </summary>
    Private ObdCollection As New Collection
    ''' <summary>
    ''' Keyed by the response code text (service then parameter) and holds the decoded value string;
    ''' obdParseMessage keeps at most one entry per key.
    ''' </summary>
    Private ObdValues As New Collection
    ''' <summary>
    ''' Hex text of the request payload only, two characters per byte, with no header, length or
    ''' checksum.
    ''' </summary>
    Private arrObdOutMessage As String
    Private FullOBDMessage As String
    ''' <summary>
    ''' Running byte sum for the K-Line checksum; obdMakeHeader resets it and obdMakeData reduces it
    ''' modulo 256.
    ''' </summary>
    Private obdCheckSum As Integer
    ''' <summary>
    ''' Compared with elios.stOBDType to choose how a payload is framed.
    ''' </summary>
    Private Const OBD_TYPE_KLINE As Integer = 1
    Private Const OBD_TYPE_CAN500K As Integer = 2
    ''' <summary>
    ''' Internal selectors for obdSendCmd, not bytes sent on the bus.
    ''' </summary>
    Private Const OBD_READMIL_CMD As Integer = 0
    Private Const OBD_TPS_CMD As Integer = 1
    Private Const OBD_RESET_CMD As Integer = 2
    Private Const OBD_READERR_CMD As Integer = 3
    Private Const OBD_COOLTEMP_CMD As Integer = 5
    Private Const OBD_SFUELTRIM1_CMD As Integer = 6
    Private Const OBD_LFUELTRIM1_CMD As Integer = 7
    Private Const OBD_SFUELTRIM2_CMD As Integer = 8
    Private Const OBD_LFUELTRIM2_CMD As Integer = 9

    ''' <summary>
    ''' Hex text of the bytes actually sent: a service code followed by a parameter code. In replies
    ''' the service byte is compared after 0x40 is subtracted.
    ''' </summary>
    Private Const _OBD_SENSOR_CODE As String = "01"
    Private Const _OBD_CODE_MIL As String = "01"
    Private Const _OBD_CODE_TPS As String = "11"
    Private Const _OBD_CODE_COOLTEMP As String = "05"
    Private Const _OBD_CODE_SFUELTRIM1 As String = "06"
    Private Const _OBD_CODE_LFUELTRIM1 As String = "07"
    Private Const _OBD_CODE_SFUELTRIM2 As String = "08"
    Private Const _OBD_CODE_LFUELTRIM2 As String = "09"
    Private Const _OBD_ERROR_CODE As String = "02"
    Private Const _OBD_CODE_READERR As String = "0200"
    Private Const _OBD_RESET_CODE As String = "04"
    Public Structure ObdControl
        Dim TextName As String
        Dim ObdCode As Integer
        Dim KeyCode As String
    End Structure
    Private img As System.Drawing.Image
    Private TextFont As System.Drawing.Font
    Private TextFontVal As System.Drawing.Font
    Private IdxChecked As Integer

    Private NumErroriObd As Integer


    Private Sub FrmOBD_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerObd.Enabled = False
    End Sub
    Private Sub FrmOBD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextFont = New System.Drawing.Font("Microsoft San Serif", 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        TextFontVal = New System.Drawing.Font("LcdD", 20, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)

        ' Polling stays off until FrmOBD_Shown, so no tick reaches the device before
        ' SetupControlli has run.
        TimerObd.Enabled = False
        NumErroriObd = 0

        SetupControlli()

    End Sub

    Private Sub FrmOBD_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TimerObd.Enabled = True
    End Sub

    Private Sub TimerObd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerObd.Tick
        ' Each tick asks the device to read codes and then shows its count. The decoded list is
        ' filled only when the firmware comparison is not below the given version, because
        ' ShowErrorsNew reads stOBDDTC.
        FrmMain.elios.OBDReadErrors()
        LblNumErrors.Text = FrmMain.elios.stOBDNumErrors
        If CommonLib.VersCompare(FrmMain.elios.VersFirmware, "1.1.11", False) >= 0 Then
            ShowErrorsNew()
        End If


    End Sub

    ''' <summary>
    ''' Hex returns uppercase digits without padding, so a single digit gets a leading zero: 5 gives
    ''' "05" and 241 gives "F1". Values above 255 still give more than two characters.
    ''' </summary>
    Private Function fillHex(ByVal valore As Integer) As String
        Dim ret As String
        ret = Hex(valore)
        If Len(ret) = 1 Then ret = "0" & ret

        Return ret
    End Function

    ''' <summary>
    ''' Starts a K-Line frame and must run before obdMakeData, which appends to FullOBDMessage and
    ''' adds to obdCheckSum. The frame begins with 0xC0 plus the payload byte count, then 0x33 and
    ''' 0xF1, and each of these bytes is added to the checksum.
    ''' </summary>
    Private Sub obdMakeHeader()
        obdCheckSum = 0
        FullOBDMessage = ""
        ' Example: payload "0105" has 4 characters, so 192 + 2 = 194, written as "C2".
        Dim workVals As Integer = 192 + (Len(arrObdOutMessage) / 2)
        obdCheckSum += workVals
        FullOBDMessage += fillHex(workVals)
        workVals = &H33
        obdCheckSum += workVals
        FullOBDMessage += fillHex(workVals)
        workVals = &HF1
        obdCheckSum += workVals
        FullOBDMessage += fillHex(workVals)

    End Sub
    ''' <summary>
    ''' Appends each payload byte and adds it to the checksum, then appends the sum modulo 256. For
    ''' payload "0105" the sum is 0xC2+0x33+0xF1+0x01+0x05 = 492, and 492 mod 256 = 236, so the
    ''' frame becomes "C233F10105EC".
    ''' </summary>
    Private Sub obdMakeData()
        Dim idx As Integer
        Dim workVals As Integer
        Dim workStrVals As String
        For idx = 1 To Len(arrObdOutMessage) Step 2
            workStrVals = Mid(arrObdOutMessage, idx, 2)
            ' Prefixing "&h" makes the implicit conversion to Integer read the two characters as
            ' hexadecimal.
            workVals = "&h" & workStrVals
            obdCheckSum += workVals
            FullOBDMessage += workStrVals
        Next idx
        obdCheckSum = obdCheckSum Mod 256
        FullOBDMessage += fillHex(obdCheckSum)
    End Sub

    ''' <summary>
    ''' Builds an 8-byte CAN frame: a length byte, the payload, then "55" filler. recLen starts at 1
    ''' to count the length byte. For "0105" the frame starts "02" + "0105", recLen ends at 3, and
    ''' idx 4 to 8 adds five "55", giving 16 characters.
    ''' </summary>
    Private Sub obdMakeDataCAN()
        FullOBDMessage = Format(Len(arrObdOutMessage) / 2, "0#")
        ' calcola la lunghezza char
        Dim recLen As Integer = 1
        Dim idx As Integer
        Dim workStrVals As String
        For idx = 1 To Len(arrObdOutMessage) Step 2
            workStrVals = Mid(arrObdOutMessage, idx, 2)
            FullOBDMessage += workStrVals
            recLen += 1
        Next idx
        For idx = recLen + 1 To 8
            FullOBDMessage += "55"
        Next
    End Sub

    ''' <summary>
    ''' Sets arrObdOutMessage from cmdType, frames it for the bus type in stOBDType, and sends it
    ''' only when flagSend is True. With False it just leaves the payload and frame in the shared
    ''' fields for the caller to read. A cmdType with no case keeps the previous payload, and a bus
    ''' type matching neither constant leaves FullOBDMessage as it was after the last framing.
    ''' </summary>
    Private Sub obdSendCmd(ByVal cmdType As Integer, Optional ByVal flagSend As Boolean = True)
        Select Case cmdType
            Case OBD_READMIL_CMD

                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_MIL
            Case OBD_TPS_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_TPS

            Case OBD_COOLTEMP_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_COOLTEMP
            Case OBD_SFUELTRIM1_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_SFUELTRIM1
            Case OBD_LFUELTRIM1_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_LFUELTRIM1
            Case OBD_SFUELTRIM2_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_SFUELTRIM2
            Case OBD_LFUELTRIM2_CMD
                arrObdOutMessage = _OBD_SENSOR_CODE
                arrObdOutMessage += _OBD_CODE_LFUELTRIM2
            Case OBD_RESET_CMD

                arrObdOutMessage = _OBD_RESET_CODE
            Case OBD_READERR_CMD
                arrObdOutMessage = _OBD_ERROR_CODE
                arrObdOutMessage += _OBD_CODE_READERR

        End Select

        If FrmMain.elios.stOBDType = OBD_TYPE_KLINE Then
            obdMakeHeader()
            obdMakeData()
        ElseIf FrmMain.elios.stOBDType = OBD_TYPE_CAN500K Then
            obdMakeDataCAN()
        End If

        If flagSend Then
            FrmMain.elios.OBDSendMessage(FullOBDMessage)

        End If
    End Sub

    Private Sub obdResetEcu()
        obdSendCmd(OBD_RESET_CMD)

    End Sub

    Private Sub obdReadTps()
        obdSendCmd(OBD_TPS_CMD)

    End Sub
    Private Sub obdReadErr()
        obdSendCmd(OBD_READERR_CMD)
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click


        ' Polling is stopped so a tick's read cannot run during the reset. The 500 ms sleeps block
        ' the UI thread before and after.
        TimerObd.Enabled = False
        Thread.Sleep(500)
        ' Firmware at or above the compared version has its own reset call. Older firmware gets a
        ' raw service 04 request built by obdResetEcu.
        If CommonLib.VersCompare(FrmMain.elios.VersFirmware, "1.1.11", False) >= 0 Then
            FrmMain.elios.OBDResetErrors()
        Else
            obdResetEcu()
        End If

        Thread.Sleep(500)
        TimerObd.Enabled = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Uses whatever hex text is typed in TextBox1 as the payload, frames it the same way
        ' obdSendCmd does, and always sends it.
        arrObdOutMessage = TextBox1.Text

        If FrmMain.elios.stOBDType = OBD_TYPE_KLINE Then
            obdMakeHeader()
            obdMakeData()
        ElseIf FrmMain.elios.stOBDType = OBD_TYPE_CAN500K Then
            obdMakeDataCAN()
        End If
        FrmMain.elios.OBDSendMessage(FullOBDMessage)

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Registers the displayed parameters. obdSendCmd is called with flagSend False only to build
    ''' each KeyCode; as a side effect it overwrites arrObdOutMessage and FullOBDMessage.
    ''' </summary>
    Private Sub SetupControlli()
        ObdCollection.Clear()

        Dim obdErrControl As ObdControl

        obdErrControl.TextName = Librearia.CText("Temperatura liquido di raffreddamento del motore")
        obdErrControl.ObdCode = OBD_COOLTEMP_CMD
        obdSendCmd(obdErrControl.ObdCode, False)
        obdErrControl.KeyCode = arrObdOutMessage
        ObdCollection.Add(obdErrControl)

        obdErrControl.TextName = Librearia.CText("Correzione Istantanea Bancata")
        obdErrControl.ObdCode = OBD_SFUELTRIM1_CMD
        obdSendCmd(obdErrControl.ObdCode, False)
        obdErrControl.KeyCode = arrObdOutMessage
        ObdCollection.Add(obdErrControl)

        obdErrControl.TextName = Librearia.CText("Correzione Media Bancata")
        obdErrControl.ObdCode = OBD_LFUELTRIM1_CMD
        obdSendCmd(obdErrControl.ObdCode, False)
        obdErrControl.KeyCode = arrObdOutMessage
        ObdCollection.Add(obdErrControl)

        ' Init flag
        IdxChecked = 0

    End Sub

    Private Sub TimerCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheck.Tick


        ' Codes are requested only after a MIL reply in obdParseMessage has set NumErroriObd above
        ' zero.
        If NumErroriObd > 0 Then
            obdSendCmd(OBD_READERR_CMD)

        End If

    End Sub

    ''' <summary>
    ''' Decodes a reply held as hex text, picks the case by service and parameter, and records the
    ''' result in ObdValues under the service-plus-parameter key.
    ''' </summary>
    Private Sub obdParseMessage(ByVal msg As String)
        Dim ObdResp As String = ""
        Dim ObdValue As String = ""
        Dim replyObdCode As String = Nothing
        Dim startIdx As Integer
        Dim obdLen As Integer
        If FrmMain.elios.stOBDType = OBD_TYPE_KLINE Then
            obdLen = 3 ' default per obd
        Else
            obdLen = 1
        End If
        Try
            Dim errObdCode As Integer
            ' The service byte follows the header: three bytes on K-Line and one on CAN, so
            ' startIdx is 7 or 3 as a 1-based Mid position. Subtracting 0x40 recovers the
            ' request's service, so 0x41 gives 1, which CommonLib.FillVal formats before matching.
            ' If this step throws, replyObdCode stays Nothing and no case matches.
            startIdx = (obdLen + 1) * 2
            startIdx -= 1
            errObdCode = "&h" & Mid(msg, startIdx, 2)
            errObdCode -= &H40 ' &0x40
            replyObdCode = CommonLib.FillVal(errObdCode, 2, "0", 0)

        Catch ex As Exception
        End Try

        Select Case replyObdCode


            Case _OBD_SENSOR_CODE
                Dim obdCode As String
                obdCode = Mid(msg, startIdx + 2, 2)
                ObdResp = replyObdCode & obdCode

                Select Case obdCode

                    Case _OBD_CODE_MIL
                        Dim numErr As Integer
                        numErr = "&h" & Mid(msg, startIdx + 4, 2)
                        ' The low seven bits hold the stored-code count and the top bit is
                        ' dropped, so 0x83 gives 3.
                        NumErroriObd = (numErr And &H7FI)
                        LblNumErrors.Text = NumErroriObd

                    Case _OBD_CODE_TPS
                    Case _OBD_CODE_COOLTEMP
                        ' Coolant temperature is the byte minus 40, so 0x5A (90) gives "50 °C".
                        ObdValue = CInt("&h" & Mid(msg, startIdx + 4, 2)) - 40 & " °C"
                    Case _OBD_CODE_SFUELTRIM1
                    Case _OBD_CODE_LFUELTRIM1
                    Case _OBD_CODE_SFUELTRIM2
                    Case _OBD_CODE_LFUELTRIM2
                End Select
            Case _OBD_ERROR_CODE

                Dim obdCode As String
                ' A service 02 reply carries a four-character parameter, and the code bytes start
                ' after it at startIdx + 6.
                obdCode = Mid(msg, startIdx + 2, 4)
                ObdResp = replyObdCode & obdCode

                Select Case obdCode

                    Case _OBD_CODE_READERR
                        ShowErrors(Mid(msg, startIdx + 6))

                End Select
            Case Else

        End Select
        ' Keeps one value per ObdResp. Reading an absent key throws ArgumentException, which leads
        ' to a plain Add. An existing key is removed first, so Add does not fail on a duplicate
        ' key.
        Try
            Dim oldObdResp As Object
            oldObdResp = ObdValues(ObdResp)
            ObdValues.Remove(ObdResp)

            ObdValues.Add(ObdValue, ObdResp)

        Catch ex As System.ArgumentException
            ObdValues.Add(ObdValue, ObdResp)
        End Try

    End Sub

    ''' <summary>
    ''' Feeds fixed reply strings through obdParseMessage without a device. No Handles clause binds
    ''' it to a control here.
    ''' </summary>
    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obdParseMessage("83F111410182AE")
        obdParseMessage("83F11142020001700272AE")
        obdParseMessage("83F11141058CAE")

    End Sub

    ''' <summary>
    ''' Splits the hex text into four-character codes and prefixes each with "P" before lookup. It
    ''' stops once fewer than four characters remain, so trailing characters are ignored.
    ''' </summary>
    Private Sub ShowErrors(ByVal msg As String)
        LblErrors.Text = ""
        Dim obdErr As String
        Do While True
            obdErr = Mid(msg, 1, 4)
            If Len(msg) < 4 Then Exit Do
            obdErr = "P" & obdErr
            LblErrors.Text = LblErrors.Text & CommonLib.ReadOBDCodes(obdErr) & vbLf
            msg = Mid(msg, 5)
        Loop
    End Sub

    ''' <summary>
    ''' Reads the three codes from elios.stOBDDTC instead of parsing a reply. Any exception leaves
    ''' LblErrors with the lines added so far.
    ''' </summary>
    Private Sub ShowErrorsNew()
        Dim idx As Integer
        Dim obdErr As String
        Try
            LblErrors.Text = ""
            ' Three codes from stOBDDTC(0..5), two bytes each. Each byte is written as two hex
            ' digits, so 0x01 and 0x70 give "P0170".
            For idx = 0 To 5 Step 2
                ' hotfix della frequenza errata 
                obdErr = fillHex(FrmMain.elios.stOBDDTC(idx)) & fillHex(FrmMain.elios.stOBDDTC(idx + 1))
                obdErr = "P" & obdErr
                LblErrors.Text = LblErrors.Text & CommonLib.ReadOBDCodes(obdErr) & vbLf
            Next
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Merges two text files, read line by line in step, into one key=value file. From each Italian
    ''' line it removes as many leading characters as the English line has, then trims both. An
    ''' English line with no Italian remainder becomes the current group name, and each later pair
    ''' writes "it.group=..." and "en.group=..." entries under it. The output file is emptied first
    ''' by writing the empty strText, and reading stops when the English file ends.
    ''' </summary>
    Private Sub creaFileDescrizioni()

        Dim myStreamReaderEnglish As StreamReader = Nothing
        Dim myStreamReaderItalian As StreamReader = Nothing
        Dim strNewRisEn As String
        Dim strNewRisIt As String
        Dim strText As String = ""
        Dim strOldGr As String = ""

        Try
            myStreamReaderEnglish = My.Computer.FileSystem.OpenTextFileReader("d:\soft\eis\eliosx16\pegasusx16\documents\obdcodesen.txt")
            myStreamReaderItalian = My.Computer.FileSystem.OpenTextFileReader("d:\soft\eis\eliosx16\pegasusx16\documents\obdcodesit.txt")


            My.Computer.FileSystem.WriteAllText("d:\soft\eis\eliosx16\pegasusx16\documents\obdcodes.txt", strText, False)
            While myStreamReaderEnglish.Peek >= 0
                strNewRisEn = myStreamReaderEnglish.ReadLine
                strNewRisIt = myStreamReaderItalian.ReadLine
                strNewRisIt = Mid(strNewRisIt, Len(strNewRisEn) + 1)

                strNewRisEn = Trim(strNewRisEn)
                strNewRisIt = Trim(strNewRisIt)

                If Len(strNewRisEn) > 0 And Len(strNewRisIt) = 0 Then
                    strOldGr = strNewRisEn
                End If

                If Len(strNewRisEn) > 0 And Len(strNewRisIt) > 0 Then

                    strText = "it." & strOldGr & "=" & strNewRisIt & vbCrLf
                    My.Computer.FileSystem.WriteAllText("d:\soft\eis\eliosx16\pegasusx16\documents\obdcodes.txt", strText, True)

                    strText = "en." & strOldGr & "=" & strNewRisEn & vbCrLf & vbCrLf
                    My.Computer.FileSystem.WriteAllText("d:\soft\eis\eliosx16\pegasusx16\documents\obdcodes.txt", strText, True)

                End If

            End While

        Finally
            If myStreamReaderEnglish IsNot Nothing Then myStreamReaderEnglish.Close()
            If myStreamReaderItalian IsNot Nothing Then myStreamReaderItalian.Close()
        End Try

    End Sub
End Class
