''' <summary>
''' Shows a device error report as readable lines in ListErrori and tells the caller whether the
''' user asked to clear the errors. SetErrors parses a hex-encoded string into (type, value) records
''' and passes each one to addError. addError picks a translated label through CText and formats the
''' value with the matching Calc* helper or a raw number. DoClear is reset when the form is shown
''' and set only by the Clear button, so the caller reads it after the form closes.
''' </summary>
Public Class FrmErrori

#Region "FrmErrori dichiarazioni per gestione errori serie Elios"
    ''' <summary>
    ''' These codes are decimal strings, matched in Select Case against the integer type parsed from
    ''' hex, so record type "0B" (11) selects ERR_BATT "11".
    ''' </summary>
    Const ERR_RPM As String = "1"
    Const ERR_TEMP As String = "2"
    Const ERR_PRESS As String = "3"
    Const ERR_INJ As String = "4"

    Const ERR_MEM_ELAPSED As String = "5"
    Const ERR_MEM_MAPPA As String = "6"
    Const ERR_MEM_SETTING As String = "7"

    Const ERR_READMEM_ELAPSED As String = "8"
    Const ERR_READMEM_MAPPA As String = "9"
    Const ERR_READMEM_SETTING As String = "10"

    Const ERR_BATT As String = "11"
    Const ERR_ELV1 As String = "12"
    Const ERR_ELV2 As String = "13"
#End Region

    Dim StringErrors As String
    Public DoClear As Boolean

    ''' <summary>
    ''' Only stores the string; unlike SetErrors it neither parses it nor refreshes the list.
    ''' </summary>
    Sub SetStringErrors(ByVal ss As String)
        StringErrors = ss
    End Sub

    ''' <summary>
    ''' A type with no matching Case still adds a line, with empty text.
    ''' </summary>
    Private Sub addError(ByVal tipo As Integer, ByVal valore As Long)
        Dim strErr As String = ""
        Dim vv As Integer

        Select Case tipo
            Case ERR_RPM
                strErr = CText("RPM assente")
            Case ERR_TEMP
                strErr = CText("Errore Temperatura ")
                strErr &= " " & CalcTemp(valore, FrmMain.elios.stSETTpSensTemp, 0)
            Case ERR_PRESS
                strErr = CText("Errore Pressione ")
                strErr &= " " & CalcPressione(valore, FrmMain.elios.stSETTipoSensorePressione)
            Case ERR_MEM_ELAPSED
                strErr = CText("Errore Interno ")
                strErr &= " : write mem elapsed (" & valore & ")"
            Case ERR_MEM_MAPPA
                strErr = CText("Errore Interno ")
                strErr &= " : write mem map (" & valore & ")"
            Case ERR_MEM_SETTING
                strErr = CText("Errore Interno ")
                strErr &= " : write mem setting (" & valore & ")"
            Case ERR_READMEM_ELAPSED
                strErr = CText("Errore Interno ")
                strErr &= " : read mem elapsed (" & valore & ")"
            Case ERR_READMEM_MAPPA
                strErr = CText("Errore Interno ")
                strErr &= " : read mem map (" & valore & ")"
            Case ERR_READMEM_SETTING
                strErr = CText("Errore Interno ")
                strErr &= " : read mem setting (" & valore & ")"
            Case ERR_BATT
                strErr = CText("Tensione Batteria Bassa ")
                strErr &= " " & CalcVBatt(valore)
            Case ERR_ELV1
                strErr = CText("Anomalia 1a Elettrovalvola ")
                strErr &= " " & CalcCorrElettrovalvola(valore)
            Case ERR_ELV2
                strErr = CText("Anomalia 2a Elettrovalvola ")
                strErr &= " " & CalcCorrElettrovalvola(valore)
            Case ERR_INJ
                ' The value is a bitmask of the first 8 injectors: bit k-1 set appends digit k, so
                ' 0x05 gives "Anomalia Iniettore : 13".
                vv = valore
                strErr = CText("Anomalia Iniettore")
                strErr &= " : "
                ' loop codificato 
                Dim i, m As Integer
                m = 1
                For i = 1 To 8
                    If (vv And m) Then
                        strErr &= i
                    End If
                    m *= 2
                Next
        End Select
        ListErrori.Items.Add(strErr)
    End Sub


    Private Sub FrmErrori_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Reset each time the form appears, so a Clear from an earlier showing does not carry
        ' over.
        DoClear = False
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Set before Close so the caller sees the choice once the form has closed.
        DoClear = True
        Close()
    End Sub

    Public Sub SetErrors(ByVal strErr As String)
        ' With Nothing, the list and the stored string are left as they were.
        If IsNothing(strErr) Then
            Return
        End If
        StringErrors = strErr

        Dim n As Integer
        ' The first two hex characters give the record count, e.g. "02" means two records.
        Dim s As String = Mid(StringErrors, 1, 2)
        n = CInt("&h" & s)
        ListErrori.Items.Clear()
        Dim r As Integer = 3
        Dim i As Integer
        Dim tipo As Integer
        Dim valore As Long

        ' Each record has 10 characters, 2 for the type and 8 for the value, starting after the
        ' count; "01" "0B" "000000C8" yields one battery record with value 200.
        For i = 1 To n
            s = Mid(StringErrors, r, 2)
            tipo = CInt("&h" & s)
            r += 2
            s = Mid(StringErrors, r, 8)
            valore = CLng("&h" & s)
            r += 8

            addError(tipo, valore)
        Next
    End Sub

End Class
