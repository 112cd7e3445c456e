Option Strict Off
Option Explicit On

''' <summary>
''' Module-wide helpers: animated panel hiding, scaling of raw sensor readings, resource text
''' lookup, the hex encoding used for firmware packages, key checking and version comparison.
''' </summary>
Module CommonLib

    REM ------------------------- COMMON LIBRARY ----------------------------------------------------------

    Public LanguageSelected As String

    ''' <summary>
    ''' Panel layout recorded by NascondiControllo on its first call for that panel. The show
    ''' animation restores Top and Height, and Nascosto is the state the next call toggles.
    ''' </summary>
    Public Structure Coords
        Dim Left As Integer
        Dim Top As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim Nascosto As Boolean
    End Structure

    ''' <summary>
    ''' Boxed Coords keyed by panel Name. A retrieved Coords is a copy, so NascondiControllo removes
    ''' and re-adds the entry to update it.
    ''' </summary>
    Public CoordCollection As New Collection
    Private DescrCollection As New Collection

    Public Enum ETempSensor
        TorvilinStandard = 0
        NTC4_7 = 1
        NTC10 = 2
        Sensata = 3
    End Enum

    Public Enum EPressSensor
        TorvilinStandard = 0
        Sensata = 1
        Motorola = 2
        MapVeicolo = 3
    End Enum

    ''' <summary>
    ''' NascondiControllo compares these with its tipo argument after Integer.Parse: 0 collapses the
    ''' panel toward its bottom edge and 1 slides it upward.
    ''' </summary>
    Public Const TO_BOTTOM = "0"
    Public Const TO_UP = "1"
    Public Const OpMode As String = "NORMAL"

    Public NumEcuError As Long = -1

    Public CdKeyNumber As String


    Public Const MaxVersFirmware As String = "1.3.99"

    Public Sub MSleep(ByVal milliseconds As Long)
        System.Threading.Thread.Sleep(milliseconds)
    End Sub

    ''' <summary>
    ''' Toggles a panel between hidden and shown with a short animation and returns the new hidden
    ''' state. The first call for a panel Name centers it in its parent and records its layout;
    ''' later calls use that record to choose the direction and the restore targets. The panel must
    ''' have a parent.
    ''' </summary>
    Public Function NascondiControllo(ByVal pannello As Panel, ByVal tipo As Integer, Optional ByVal Invisibile As Boolean = False) As Boolean
        Dim c As Coords
        Dim dimY As Integer
        Dim posY As Integer
        Dim giaInCollection As Boolean


        dimY = pannello.Height
        posY = pannello.Top

        giaInCollection = False
        ' A missing name makes the lookup throw, and the empty Catch leaves giaInCollection False,
        ' which marks a first call.
        If CoordCollection.Count > 0 Then
            Try
                c = CoordCollection.Item(pannello.Name)
                If Not IsDBNull(c) Then giaInCollection = True
            Catch ex As Exception

            Finally

            End Try
        End If

        If giaInCollection = False Then 'prima volta
            ' A 300-wide panel in an 800-wide parent gets Left 250.
            pannello.Left = (pannello.Parent.Width / 2) - (pannello.Width / 2)
            c.Left = pannello.Left
            c.Top = pannello.Top
            c.Width = pannello.Width
            c.Height = pannello.Height
            c.Nascosto = False
        End If

        ' Immediate hide: moves the panel just above its parent's top edge, with no animation and
        ' without changing Visible.
        If Invisibile = True Then
            pannello.Top = -pannello.Height
            pannello.Refresh()
            c.Nascosto = True
            If giaInCollection = True Then
                CoordCollection.Remove(pannello.Name)
            End If
            CoordCollection.Add(c, pannello.Name)
            Return c.Nascosto
        End If


        If c.Nascosto = False Then 'nascondi
            ' Each step raises Top and lowers Height by 10, so the bottom edge stays fixed; a
            ' height of 100 stops at 20 after 8 steps.
            If tipo = Integer.Parse(TO_BOTTOM) Then
                While dimY > 20
                    posY += 10
                    dimY -= 10
                    pannello.Top = posY
                    pannello.Height = dimY

                    pannello.Refresh()
                    MSleep(5)
                End While

            ElseIf tipo = Integer.Parse(TO_UP) Then
                ' A Top of 30 with Height 100 slides to -100 in 13 steps; a Top that is already at
                ' least the height is left where it is.
                While (Math.Abs(posY) < dimY)
                    posY -= 10
                    pannello.Top = posY
                    MSleep(10)
                End While

            End If


            ' The record keeps the original Top and Height, and the show branch moves back to
            ' them.
            c.Nascosto = True
            pannello.Visible = False
            pannello.Parent.Visible = False

        Else ' visualizza

            pannello.Parent.Visible = True
            pannello.Visible = True
            ' After a TO_BOTTOM hide both loops step by 10, so a panel collapsed from 100 to 20
            ' grows back to exactly 100.
            If tipo = Integer.Parse(TO_BOTTOM) Then
                While dimY < c.Height
                    posY -= 10
                    dimY += 10
                    pannello.Top = posY
                    pannello.Height = dimY
                    pannello.Refresh()
                    MSleep(5)
                End While
            ElseIf tipo = Integer.Parse(TO_UP) Then
                While posY < c.Top
                    posY += 10
                    pannello.Top = posY
                    MSleep(10)
                End While
            End If


            c.Nascosto = False
        End If

        ' Collection has no in-place replace, so the old record is removed before the updated copy
        ' is stored under the same name.
        If giaInCollection = True Then
            CoordCollection.Remove(pannello.Name)
        End If
        CoordCollection.Add(c, pannello.Name)


        Return c.Nascosto

    End Function


    ''' <summary>
    ''' tpSens follows ETempSensor numbering, and any other value returns 0. For type 0, 500 gives
    ''' 244. Types 1 and 2 invert the reading before the table lookup, so 123 becomes 900. Type 3
    ''' rounds to two decimals, so 1000 gives 2.41.
    ''' </summary>
    Public Function CalcTemp(ByVal tIn As String, ByVal tpSens As Integer, Optional mode As Integer = 0) As Double
        'dimensiona tIn a bit, tipo di sensore
        Dim tOut As Double
        Dim i As Integer

        Select Case tpSens
            Case 0 ' Torvilin
                tOut = CDbl(tIn) * 0.488

            Case 1 ' NTC 4.7 
                i = CInt(tIn)
                i = 1023 - i
                i = CalcTempElios(i)
                tOut = i

            Case 2 ' NTC 10 
                i = CInt(tIn)
                i = 1023 - i
                i = CalcTempElios2(i)
                tOut = i

            Case 3 'Sensata
                tOut = CDbl(tIn) * 0.002421
                tOut = tOut - 0.00842
                tOut = Math.Round(tOut, 2)
        End Select

        Return tOut
    End Function

    ''' <summary>
    ''' Maps a reading, clamped to 0..1023, to a whole number using a descending table in which
    ''' entry i corresponds to i*5-40. lvLeft is one past the last entry above the reading, capped
    ''' at 38. The result is that base minus the index of whichever of six evenly spaced points
    ''' between entry lvLeft and entry lvLeft-1 is nearest the reading. For 900: lvLeft is 3, the
    ''' base is -25, the points are 876, 883, 890, 897, 904 and 911, the nearest is index 3, and the
    ''' result is -28.
    ''' </summary>
    Private Function CalcTempElios(ByVal adcValue As String) As Integer
        Dim LM231_VoltmeterLocCheck(0 To 38) As Double ' in msv
        Dim LM231_VoltmeterLoc As Double
        Dim fAdcTmp As Double
        Dim lvLeft As Integer, lvRight As Integer, i As Integer
        Dim lvTemp As Integer
        Dim lvDiff As Double, lvDiffAppo As Double
        Dim AdcTmp As Double

        LM231_VoltmeterLocCheck(0) = 961
        LM231_VoltmeterLocCheck(1) = 939
        LM231_VoltmeterLocCheck(2) = 911
        LM231_VoltmeterLocCheck(3) = 876
        LM231_VoltmeterLocCheck(4) = 835
        LM231_VoltmeterLocCheck(5) = 787
        LM231_VoltmeterLocCheck(6) = 734
        LM231_VoltmeterLocCheck(7) = 676
        LM231_VoltmeterLocCheck(8) = 615
        LM231_VoltmeterLocCheck(9) = 552
        LM231_VoltmeterLocCheck(10) = 491
        LM231_VoltmeterLocCheck(11) = 432
        LM231_VoltmeterLocCheck(12) = 378
        LM231_VoltmeterLocCheck(13) = 327
        LM231_VoltmeterLocCheck(14) = 282
        LM231_VoltmeterLocCheck(15) = 243
        LM231_VoltmeterLocCheck(16) = 208
        LM231_VoltmeterLocCheck(17) = 178
        LM231_VoltmeterLocCheck(18) = 152
        LM231_VoltmeterLocCheck(19) = 130
        LM231_VoltmeterLocCheck(20) = 112
        LM231_VoltmeterLocCheck(21) = 96
        LM231_VoltmeterLocCheck(22) = 82
        LM231_VoltmeterLocCheck(23) = 71
        LM231_VoltmeterLocCheck(24) = 61
        LM231_VoltmeterLocCheck(25) = 53
        LM231_VoltmeterLocCheck(26) = 46
        LM231_VoltmeterLocCheck(27) = 40
        LM231_VoltmeterLocCheck(28) = 35
        LM231_VoltmeterLocCheck(29) = 31
        LM231_VoltmeterLocCheck(30) = 27
        LM231_VoltmeterLocCheck(31) = 24
        LM231_VoltmeterLocCheck(32) = 21
        LM231_VoltmeterLocCheck(33) = 19
        LM231_VoltmeterLocCheck(34) = 17
        LM231_VoltmeterLocCheck(35) = 15
        LM231_VoltmeterLocCheck(36) = 13
        LM231_VoltmeterLocCheck(37) = 12
        LM231_VoltmeterLocCheck(38) = 11

        'Read in Temperature from tempsensor (red)
        AdcTmp = CDbl(adcValue)
        If AdcTmp > 1023 Then
            AdcTmp = 1023
        End If
        If AdcTmp < 0 Then
            AdcTmp = 0
        End If

        fAdcTmp = AdcTmp

        lvLeft = 0

        For i = 0 To LM231_VoltmeterLocCheck.Length - 1
            If fAdcTmp < LM231_VoltmeterLocCheck(i) Then
                lvLeft = i + 1
            End If
        Next

        If lvLeft > LM231_VoltmeterLocCheck.Length - 1 Then
            lvLeft = LM231_VoltmeterLocCheck.Length - 1
        End If

        lvTemp = lvLeft * 5 - 40


        If lvLeft > 0 Then
            ' Starts one above the base because the first point always beats the 1024 sentinel,
            ' and each closer point then subtracts one. A reading at or above the first entry
            ' skips this and returns -40.
            lvTemp += 1
            lvDiff = (LM231_VoltmeterLocCheck(lvLeft - 1) - LM231_VoltmeterLocCheck(lvLeft)) / 5
            lvDiffAppo = 1024
            For i = 0 To 5
                If Math.Abs(fAdcTmp - (LM231_VoltmeterLocCheck(lvLeft) + (lvDiff * i))) < lvDiffAppo Then
                    lvTemp -= 1
                    lvDiffAppo = Math.Abs(fAdcTmp - (LM231_VoltmeterLocCheck(lvLeft) + (lvDiff * i)))
                End If
            Next
        End If

        CalcTempElios = lvTemp

    End Function

    ''' <summary>
    ''' Same scheme as CalcTempElios, with 18 entries 10 apart and eleven points. For 800: lvLeft is
    ''' 4, the base is 0, the step is 8.5, the points run 780, 788.5, 797, 805.5 and on, the nearest
    ''' is index 2, and the result is -2.
    ''' </summary>
    Private Function CalcTempElios2(ByVal adcValue As String) As Integer
        'NTC10
        Dim LM231_VoltmeterLocCheck(0 To 17) As Double ' in msv
        Dim LM231_VoltmeterLoc As Double
        Dim gap As Integer
        Dim fAdcTmp As Double
        Dim lvLeft As Integer, lvRight As Integer, i As Integer
        Dim lvTemp As Integer
        Dim lvDiff As Double, lvDiffAppo As Double
        Dim AdcTmp As Double

        LM231_VoltmeterLocCheck(0) = 993 ' a -40 gradi
        LM231_VoltmeterLocCheck(1) = 967
        LM231_VoltmeterLocCheck(2) = 926
        LM231_VoltmeterLocCheck(3) = 865
        LM231_VoltmeterLocCheck(4) = 780
        LM231_VoltmeterLocCheck(5) = 679
        LM231_VoltmeterLocCheck(6) = 568
        LM231_VoltmeterLocCheck(7) = 458
        LM231_VoltmeterLocCheck(8) = 358
        LM231_VoltmeterLocCheck(9) = 274
        LM231_VoltmeterLocCheck(10) = 207
        LM231_VoltmeterLocCheck(11) = 156
        LM231_VoltmeterLocCheck(12) = 117
        LM231_VoltmeterLocCheck(13) = 88
        LM231_VoltmeterLocCheck(14) = 67
        LM231_VoltmeterLocCheck(15) = 51
        LM231_VoltmeterLocCheck(16) = 39
        LM231_VoltmeterLocCheck(17) = 31


        gap = 10
        'Read in Temperature from tempsensor (red)
        AdcTmp = CDbl(adcValue)
        If AdcTmp > 1023 Then
            AdcTmp = 1023
        End If
        If AdcTmp < 0 Then
            AdcTmp = 0
        End If

        fAdcTmp = AdcTmp

        lvLeft = 0
        For i = 0 To LM231_VoltmeterLocCheck.Length - 1
            If fAdcTmp < LM231_VoltmeterLocCheck(i) Then
                lvLeft = i + 1
            End If
        Next

        If lvLeft > LM231_VoltmeterLocCheck.Length - 1 Then
            lvLeft = LM231_VoltmeterLocCheck.Length - 1
        End If

        lvTemp = lvLeft * gap - 40
        If lvLeft > 0 Then
            lvTemp += 1
            lvDiff = (LM231_VoltmeterLocCheck(lvLeft - 1) - LM231_VoltmeterLocCheck(lvLeft)) / gap
            lvDiffAppo = 1024
            For i = 0 To gap
                If Math.Abs(fAdcTmp - (LM231_VoltmeterLocCheck(lvLeft) + (lvDiff * i))) < lvDiffAppo Then
                    lvTemp -= 1
                    lvDiffAppo = Math.Abs(fAdcTmp - (LM231_VoltmeterLocCheck(lvLeft) + (lvDiff * i)))
                End If
            Next
        End If

        CalcTempElios2 = lvTemp

    End Function

    ''' <summary>
    ''' Inverts CalcTemp. It caps tIn at 130 and divides for type 0, so 100 gives about 204.9. For
    ''' types 1 to 3 it returns the first raw value from 0 upward whose CalcTemp equals tIn exactly,
    ''' or 0 when none does.
    ''' </summary>
    Public Function TempToBit(ByVal tIn As Integer, ByVal tpSens As Integer) As Double
        Dim i As Integer

        If tIn > 130 Then
            tIn = 130
        End If

        Select Case tpSens
            Case 0
                Return tIn / 0.488
            Case 1 ' NTC 4.7 
                For i = 0 To 1023
                    If CalcTemp(CStr(i), tpSens) = tIn Then
                        Return CDbl(i)
                    End If
                Next

            Case 2 ' NTC 10 
                For i = 0 To 1023
                    If CalcTemp(CStr(i), tpSens) = tIn Then
                        Return CDbl(i)
                    End If
                Next

            Case 3 'Sensata bars
                For i = 0 To 1023
                    If CalcTemp(CStr(i), tpSens) = tIn Then
                        Return CDbl(i)
                    End If
                Next

        End Select

        Return 0

    End Function


    ''' <summary>
    ''' Results are rounded to two decimals, and an unlisted type returns 0. For example, 1000 gives
    ''' 2.41 for TorvilinStandard, and 500 gives 2.02 for Motorola and 2.44 for Sensata.
    ''' </summary>
    Public Function CalcPressione(ByVal tIn As String, ByVal tpSensPress As Integer) As Double
        Dim tOut As Double = 0
        Dim CoeffAngolareBar As Double

        Select Case tpSensPress
            Case EPressSensor.TorvilinStandard
                tOut = CDbl(tIn) * 0.002421 '11bits
                tOut = tOut - 0.00842
                tOut = Math.Round(tOut, 2)

            Case EPressSensor.Motorola
                CoeffAngolareBar = 1000 / 204.8 '4.8828125
                tOut = CDbl(tIn) + 0.00842
                tOut = tOut / 2.476683 ' incl. scaling factor

                tOut = Math.Round((tOut / 100), 2)

            Case EPressSensor.Sensata
                tOut = CDbl(tIn) / 2.0460000000000003
                tOut = tOut / 100
                tOut = Math.Round(tOut, 2)
            Case EPressSensor.MapVeicolo
                tOut = CalcPressioneMap(tIn)
        End Select
        Return tOut
    End Function

    ''' <summary>
    ''' Linear: 0.31 at 239, rising 0.69 over 575 steps and rounded to two decimals, so 813 gives
    ''' 1.00 and 526 gives 0.65. Readings under 239 go below 0.31.
    ''' </summary>
    Function CalcPressioneMap(ByVal tIn As String) As Double
        Dim lvDeltaInt As Integer
        Dim lvDeltaMaxMin As Integer
        Dim lvDeltaMaxMinVolt As Double
        Dim lvDeltaInVolt As Double
        Dim lvDigitPressMax As Integer = 813
        Dim lvDigitPressMin As Integer = 239
        Dim lvParameterU8 As Integer
        Dim lvParameterU16 As Integer
        Dim lvMapInVolt As Double
        Dim tOut As Double = 0
        Dim lvParamVR As Double

        lvParamVR = 0.31
        lvMapInVolt = 1
        lvDeltaMaxMinVolt = lvMapInVolt - lvParamVR
        lvDeltaMaxMin = lvDigitPressMax - lvDigitPressMin + 1

        lvParameterU8 = CInt(tIn) - lvDigitPressMin
        tOut = (lvParameterU8 * (lvDeltaMaxMinVolt / lvDeltaMaxMin)) + lvParamVR

        tOut = Math.Round(tOut, 2)
        Return tOut
    End Function

    ''' <summary>
    ''' For example, 100 gives 400, then 1953.12, then 1.95 after dividing by 1000 and rounding.
    ''' </summary>
    Public Function CalcVBatt(ByVal bIn As String) As Double
        Dim tOut As Double

        'adc 10 bit
        ' riferimento = 5V
        'BWV = (adc / 1024) * v_rif * rapp_resist()
        tOut = CDbl(bIn) * 4
        tOut = tOut * 4.8828

        tOut = Math.Round((tOut / 1000), 2)

        Return tOut
    End Function

    Function CalcCorrElettrovalvola(ByVal bIn As String) As Integer
        Dim iOut As Integer

        iOut = CInt(bIn) * 14

        Return iOut
    End Function

    ''' <summary>
    ''' Pads on the left when side is 0 and on the right otherwise, until the length reaches ln, so
    ''' ("7", 3) gives "007". Longer input is returned as is. A multi-character chFill can
    ''' overshoot: ("7", 4, "ab") gives "abab7".
    ''' </summary>
    Public Function FillVal(ByVal val As String, ByVal ln As Integer, Optional ByVal chFill As String = "0", Optional ByVal side As Integer = 0) As String
        Dim tmp As String
        Dim i As Integer

        tmp = val
        i = Len(val)
        While i < ln
            If side = 0 Then 'left
                tmp = chFill & tmp
            Else
                tmp = tmp & chFill
            End If
            i = Len(tmp)
        End While

        Return tmp
    End Function

    ''' <summary>
    ''' Opens Descrizioni.resources by a relative path, so the file is found from the current
    ''' directory. It then clears LanguageSelected, so any language must be set afterwards.
    ''' Collection.Add throws on a repeated key, so a second call fails.
    ''' </summary>
    Sub LoadResources()
        Dim dx As DictionaryEntry
        Dim rd As Resources.ResourceReader
        Dim nameFile As String = "Descrizioni.resources"

        rd = New Resources.ResourceReader(nameFile)
        For Each dx In rd
            DescrCollection.Add(dx.Value, CStr(dx.Key))
        Next
        rd.Close()
        LanguageSelected = ""
    End Sub

    ''' <summary>
    ''' With LanguageSelected set to EN, resName frmMain.btnOk is read as EN.frmMain.btnOk. When
    ''' parolaIntera is True or no language is set, resName is used as given. A missing key throws
    ''' in the lookup and returns an empty string.
    ''' </summary>
    Public Function ReadResources(ByVal resName As String, Optional ByVal parolaIntera As Boolean = False) As String
        Dim resNameTotal As String

        If parolaIntera = False Then
            If Len(LanguageSelected) > 0 Then
                resNameTotal = LanguageSelected & "." & resName
            Else
                resNameTotal = resName
            End If
        Else
            resNameTotal = resName
        End If

        Try
            Return CStr(DescrCollection.Item(resNameTotal))
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Recurses depth-first. Each key is the parent's Name, a dot and the child's Name, so nested
    ''' controls are keyed by their immediate parent only, and Text is kept when no entry exists.
    ''' </summary>
    Sub SetDescription(ByVal obj As Control)
        Dim ctrl As Control
        Dim resName As String
        Dim resTmp As String

        For Each ctrl In obj.Controls
            resName = obj.Name & "." & ctrl.Name
            resTmp = ReadResources(resName)
            If Len(resTmp) > 0 Then
                ctrl.Text = resTmp
            End If
            SetDescription(ctrl)
        Next

    End Sub

    ''' <summary>
    ''' Opens the file on each call, reads the raw data stored under LanguageSelected.obdcode, and
    ''' builds the text with Chr from every byte after the first. A failed lookup that raises
    ''' ArgumentException, such as a missing key, leaves the result empty, and Finally closes the
    ''' reader either way.
    ''' </summary>
    Public Function ReadOBDCodes(ByVal obdcode As String) As String
        Dim rR As Resources.ResourceReader
        Dim nameFile As String = "OBDCodes.resources"
        Dim i As Integer
        Dim bt() As Byte
        Dim name As String
        Dim bytRet As String = ""

        rR = New Resources.ResourceReader(nameFile)
        Try
            rR.GetResourceData(LanguageSelected & "." & obdcode, name, bt)

            For i = 1 To bt.Length - 1
                bytRet = bytRet & Chr(bt(i))
            Next
        Catch ex As ArgumentException

        Finally
            rR.Close()
        End Try
        Return bytRet
    End Function

    ''' <summary>
    ''' Each character is XORed with cryptoVal, bitwise NOTed, then written as two uppercase hex
    ''' digits, so the output is twice the input length. For "A" with cryptoVal 1: 65 Xor 1 is 64,
    ''' Not gives 191, and the output is "BF". cryptoVal 0 returns the input unencoded. Character
    ''' codes and cryptoVal must fit in a Byte.
    ''' </summary>
    Public Function CryptaString(ByVal strIn As String, ByVal cryptoVal As Integer) As String
        Dim ch As String
        Dim cr As Byte
        Dim strOut As String
        Dim i As Integer

        If cryptoVal = 0 Then
            Return strIn
        End If

        strOut = ""
        For i = 1 To Len(strIn) Step 1
            ch = Mid(strIn, i, 1)
            cr = Asc(ch)
            cr = cr Xor cryptoVal
            cr = Not cr
            ' Hex drops leading zeros, so 10 becomes 0A here, which lets DecryptaString read fixed
            ' pairs.
            If cr < 16 Then
                strOut = strOut & "0"
            End If
            strOut = strOut & Hex(cr)
        Next

        Return strOut

    End Function

    ''' <summary>
    ''' Packages a text file chosen by the user as a resource file in the application folder and
    ''' copies the file's path to the clipboard. The file is named from nomeHw, the part of
    ''' HWCompatibility before the dash, and a fixed suffix. A random key from 1 to 254 is stored in
    ''' clear in front of HWCompatibility. Each line is encoded with CryptaString and stored as
    ''' Line1, Line2 and so on, and LineNumber holds the line count plus one.
    ''' </summary>
    Sub CreaFileFirmware()
        Dim openFw As New OpenFileDialog
        Dim fwName As String
        Dim fwLine As String
        Dim numberLine As Integer
        Dim res As Resources.ResourceWriter
        Dim fs As IO.FileStream
        Dim CryptoVal As Integer
        Dim rndVal As New Random(Now.Second)
        Dim HWCompatibility As String = "07100002-10020001"
        Dim lineNumber As String
        Dim value As String
        Dim nomeHw As String
        Dim line As String


        ' 1.3.5 per i bug delle icone da cancellare
        ' e per il calcolo dell'AFR
        nomeHw = "EIS"
        fwName = nomeHw & HWCompatibility.Split("-")(0) & ".1.3.5.fmw"


        MsgBox("Generazione per HW : " & HWCompatibility & " " & fwName)
        fs = New IO.FileStream(Application.StartupPath & "\" & fwName, IO.FileMode.Create, IO.FileAccess.Write)
        Clipboard.SetText(Application.StartupPath & "\" & fwName)
        res = New Resources.ResourceWriter(fs)

        CryptoVal = rndVal.Next(1, 255)

        res.AddResource("HWCompatibility", CStr(CryptoVal) & "-" & HWCompatibility)

        numberLine = 1
        ' If the dialog is cancelled, the file is still written with the HWCompatibility entry and
        ' a LineNumber of 1.
        If openFw.ShowDialog = Windows.Forms.DialogResult.OK Then
            Using str As New IO.StreamReader(openFw.FileName)
                Do
                    line = str.ReadLine()
                    If line Is Nothing = False Then
                        lineNumber = "Line" & CStr(numberLine)
                        value = CryptaString(line, CryptoVal)
                        res.AddResource(lineNumber, value)

                        numberLine += 1
                    End If
                Loop Until line Is Nothing
                str.Close()
            End Using
        End If
        res.AddResource("LineNumber", CStr(numberLine))
        res.Close()

    End Sub

    ''' <summary>
    ''' Reverses CryptaString one hex pair at a time: "BF" with cryptoVal 1 gives 191, Not gives 64,
    ''' Xor 1 gives 65, which is "A". cryptoVal 0 returns the input as is.
    ''' </summary>
    Public Function DecryptaString(ByVal strIn As String, ByVal cryptoVal As Integer) As String
        Dim ch As String
        Dim cr As Byte
        Dim strOut As String

        Dim i As Integer

        If cryptoVal = 0 Then
            Return strIn
        End If

        strOut = ""
        For i = 1 To Len(strIn) Step 2
            ch = Mid(strIn, i, 2)
            cr = CByte("&h" & ch)
            cr = Not cr
            cr = cr Xor cryptoVal
            strOut = strOut & Chr(cr)
        Next

        Return strOut

    End Function

    ''' <summary>
    ''' Returns False when the key passes and True when it is rejected, and any key under 20
    ''' characters is rejected. The first six characters, mapped from m2 to m1 by position, must be
    ''' hex digits and give six positions; a character not in m2 leaves a 0. The characters at each
    ''' position plus 6 are mapped back into val1 and val2, which must both be numeric and sum to
    ''' 1000000.
    ''' </summary>
    Public Function ControllaCdKey(ByVal strCdKey As String) As Boolean
        Dim spp As String
        Dim finded As Boolean
        Dim num As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim i2(0 To 20) As Integer
        Dim i3(0 To 20) As Integer
        Dim m1 As String
        Dim m2 As String
        Dim vl As String
        Dim OpVl As Integer
        Dim val1 As String
        Dim val2 As String

        m1 = Space(256)
        m2 = Space(256)

        m1 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        m2 = "ZTVKL2B130CP5N98RWXJ47IEYOGMHDQUSFA6"

        spp = strCdKey

        If Len(spp) < 20 Then
            Return True
        End If

        For i = 1 To 6

            vl = Mid(spp, i, 1)
            num = InStr(1, m2, vl)

            If num > 0 Then
                vl = Mid(m1, num, 1)
                If InStr(1, "01234567890ABCDEF", vl) = 0 Then
                    Return True
                End If
                i2(i - 1) = CInt("&H" & vl)
            End If
        Next

        ' i3 takes the six smallest numbers from 1 upward that are not in i2, so an i2 of 1, 3, 5,
        ' 7, 9, 11 gives 2, 4, 6, 8, 10, 12.
        j = 0
        num = 1
        While j < 6
            finded = False
            For k = 0 To 5
                If i2(k) = num Then finded = True
            Next
            If finded = False Then
                i3(j) = num
                j = j + 1
            End If
            num = num + 1
        End While

        val1 = ""
        val2 = ""


        For i = 0 To 5
            OpVl = i2(i) + 6
            vl = Mid(spp, OpVl, 1)
            num = InStr(1, m2, vl)
            If num > 0 Then
                vl = Mid(m1, num, 1)
                val1 = val1 & vl
            End If
        Next

        For i = 0 To 5
            OpVl = i3(i) + 6
            vl = Mid(spp, OpVl, 1)
            num = InStr(1, m2, vl)
            If num > 0 Then
                vl = Mid(m1, num, 1)
                val2 = val2 & vl
            End If
        Next

        If Not IsNumeric(val1) Then Return True
        If Not IsNumeric(val2) Then Return True

        If (CLng(val1) + CLng(val2)) <> 1000000 Then
            Return True
        End If

        Return False ' cdkey ok

    End Function


    ''' <summary>
    ''' Compares dotted versions part by part with Val and returns 1, -1 or 0. With untilRelease
    ''' True only two parts count, so 1.3.5 against 1.3.99 gives 0 and against 1.2.99 gives 1.
    ''' Otherwise v1's part count is used, and a shorter v2 is padded with Nothing. Any exception,
    ''' such as v1 having only one part, returns -1, the same as an older version.
    ''' </summary>
    Public Function VersCompare(v1 As String, v2 As String, Optional untilRelease As Boolean = True) As Integer
        Dim jMax As Integer
        Dim lvVocV1 As String()
        Dim lvVocV2 As String()
        Dim j As Integer

        Try
            lvVocV1 = v1.Split(".")
            lvVocV2 = v2.Split(".")
            jMax = IIf(untilRelease = True, 2, lvVocV1.Length)
            If lvVocV2.Length < jMax Then ReDim Preserve lvVocV2(jMax - 1)

            For j = 1 To jMax Step 1
                If Val(lvVocV1(j - 1)) > Val(lvVocV2(j - 1)) Then
                    Return 1
                Else
                    If Val(lvVocV1(j - 1)) < Val(lvVocV2(j - 1)) Then
                        Return -1
                    End If
                End If
            Next
        Catch ex As Exception
            Return -1
        End Try

        Return 0

    End Function
End Module
