''' <summary>
''' Settings are saved as tab-separated fields in a fixed order. StringToObj reads by index, so both
''' methods must change together.
''' </summary>
Public Class Tsettaggi

    ''' <summary>
    ''' The ten Integer fields from here through RitardoOverBOOST are saved at fields 0-9 of the
    ''' string, in the order they are declared here.
    ''' </summary>
    Public TempoMin As Integer
    Public TemperMin As Integer
    Public TemperMinDisattivata As Integer
    Public Modalita As Integer
    Public Ritardo As Integer
    Public RipristinoMin As Integer
    Public RitardoRipristinoMin As Integer
    Public TempoMinimo As Integer
    Public OverBOOST As Integer
    Public RitardoOverBOOST As Integer

    ''' <summary>
    ''' These three are saved at fields 10-12, and the three sensor and injector fields below are
    ''' saved at 13-15.
    ''' </summary>
    Public OBD_FLAG As Boolean
    Public OBD_TipoCorrezioni As Integer
    Public OBD_CancellazioniErrori As Boolean

    Public TipoInniettore As Integer
    Public TipoSensoreLivello As Integer
    Public SensoreTemperatura As Integer

    ''' <summary>
    ''' StrategiaAcc and RitardoStrAcc are saved at fields 32 and 33. TempMaxStrAcc is saved much
    ''' later, at 63, and is loaded only when the string has more than 68 fields.
    ''' </summary>
    Public StrategiaAcc As Decimal
    Public RitardoStrAcc As Integer
    Public TempMaxStrAcc As Integer

    Public LedSet As Boolean

    ''' <summary>
    ''' RPM_TempoMinimo and RPM_Moltiplicatore are saved at fields 18 and 19, and RPM_DaSegnale at
    ''' 62. Neither ObjToString nor StringToObj touches RPM_Calcolato, so a load leaves it at the
    ''' value the receiving instance already had.
    ''' </summary>
    Public RPM_TempoMinimo As Decimal
    Public RPM_Moltiplicatore As Integer
    Public RPM_Calcolato As Integer
    Public RPM_DaSegnale As Boolean

    Public MixFull As Boolean
    ''' <summary>
    ''' Nine elements, indexes 0-8, saved in index order at fields 21-29, between MixFull and
    ''' LabelMixFull.
    ''' </summary>
    Public CkCilindri(0 To 8) As Boolean
    Public LabelMixFull As String

    Public RpmPresent As Boolean
    Public Attesa As Decimal
    Public DeltaTemperatura As Integer
    ''' <summary>
    ''' Eleven elements, indexes 0-10, saved at fields 35-45, right after DeltaTemperatura at 34.
    ''' </summary>
    Public CorrOnTemp(0 To 10) As Integer
    Public SVEnabled As Boolean
    ''' <summary>
    ''' Nine elements saved at fields 47-55, after SVEnabled at 46 and before LabelSV at 56.
    ''' </summary>
    Public SVCilindri(0 To 8) As Boolean
    Public LabelSV As String
    Public SVGiri As Integer
    ''' <summary>
    ''' These two Single values are saved at fields 58 and 59 and read back with CSng.
    ''' </summary>
    Public SVWait As Single
    Public SVTime As Single
    Public SogliaCorr As Integer
    Public SogliaToll As Integer
    Public Transitori As Boolean
    Public TempMaxTransitori As Integer
    Public DeltaTransitori As Decimal
    Public DurataTransitori As Decimal
    Public CorrTransitori As Integer

    Public OBDProtocolType As Integer

    Public FineGasEnabled As Boolean
    Public FineGasPress As Double
    Public FineGasTime As Double
    Public FineGasErr As Double


    Public ContributoBenzina As Boolean
    Public ContributoRPMMIn As Integer
    Public ContributoRPMMax As Integer
    Public ContributoTInjMin As Decimal
    Public ContributoTempoBenzina As Decimal
    Public ScompensoGpl As Decimal
    Public GiriIsteresi As Integer

    Public TipoAlimentazione As Integer

    Public TipoSensoreTemperaturaGas As Integer
    Public TipoSensorePressione As Integer
    Public TipoSensorePressioneGas As Integer

    Public StartAndStop As Boolean
    Public AnticipoSequenza As Integer

    Public CorrPressEnabled As Boolean
    ''' <summary>
    ''' Fifteen elements, indexes 0-14, saved at fields 88-102. They are loaded only when the string
    ''' has more than 105 fields.
    ''' </summary>
    Public CorrPress(0 To 14) As Integer

    Public CorrOnTempEnabled As Boolean

    Public CommutazioneACaldoEnabled As Boolean
    Public CommutazioneACaldoTemp As Integer

    Public PartenzeEmergenza As Integer

    ''' <summary>
    ''' This field is not saved. StringToObj sets it only when a load fails and never clears it, so
    ''' after a successful load it can still hold an older message.
    ''' </summary>
    Public Last_Error As String

    ''' <summary>
    ''' Fields not assigned here, such as StrategiaAcc and the Transitori, FineGas, Contributo and
    ''' CorrPress groups, keep their type defaults of 0, False or Nothing. The arrays are already
    ''' allocated by their declarations, so the loops below only reset their elements.
    ''' </summary>
    Public Sub New()
        TempoMin = 0
        TemperMin = 0
        TemperMinDisattivata = 0
        Modalita = 0
        Ritardo = 0
        RipristinoMin = 0
        RitardoRipristinoMin = 0
        TempoMinimo = 0
        OverBOOST = 0
        RitardoOverBOOST = 0
        OBD_FLAG = False
        OBD_TipoCorrezioni = 0
        OBD_CancellazioniErrori = False
        TipoInniettore = 0
        TipoSensoreLivello = 0
        SensoreTemperatura = 0
        LedSet = False
        ' RPM_DaSegnale is not set here, so a new instance starts with False.
        Transitori = False
        ' Apart from RPM_Moltiplicatore = 1, this value and Attesa = 0.5D are the only nonzero
        ' starting values the constructor sets.
        RPM_TempoMinimo = 1.2D
        RPM_Moltiplicatore = 1
        RPM_Calcolato = 0
        MixFull = False
        For c As Integer = 0 To 8
            CkCilindri(c) = False
        Next
        Attesa = 0.5D
        LabelMixFull = ""
        DeltaTemperatura = 0
        For c As Integer = 0 To 10
            CorrOnTemp(c) = 0
        Next
        SVEnabled = False
        For c As Integer = 0 To 8
            SVCilindri(c) = False
        Next
        LabelSV = ""
        SVGiri = 0
        SVWait = 0
        SVTime = 0

    End Sub

    ''' <summary>
    ''' Builds and returns a new instance and does not change Me. Fields not listed keep the
    ''' constructor's values, except RPM_DaSegnale, which becomes True.
    ''' </summary>
    Public Function DefaultValue() As Tsettaggi

        ' New already applies every value that the assignments below repeat.
        Dim settaggi As New Tsettaggi


        settaggi.TempoMin = 0
        settaggi.TemperMin = 0
        settaggi.TemperMinDisattivata = 0
        settaggi.Modalita = 0
        settaggi.Ritardo = 0
        settaggi.RipristinoMin = 0
        settaggi.RitardoRipristinoMin = 0
        settaggi.TempoMinimo = 0
        settaggi.OverBOOST = 0
        settaggi.RitardoOverBOOST = 0
        settaggi.OBD_FLAG = False
        settaggi.OBD_TipoCorrezioni = 0
        settaggi.OBD_CancellazioniErrori = False
        settaggi.TipoInniettore = 0
        settaggi.TipoSensoreLivello = 0
        settaggi.SensoreTemperatura = 0
        settaggi.Transitori = False
        settaggi.LedSet = False
        settaggi.RPM_TempoMinimo = 1.2D
        settaggi.RPM_Moltiplicatore = 1
        settaggi.RPM_Calcolato = 0
        settaggi.MixFull = False
        For i As Integer = 0 To 8
            settaggi.CkCilindri(i) = False
        Next
        settaggi.Attesa = 0.5D
        settaggi.RPM_DaSegnale = True
        Return settaggi
    End Function


    ''' <summary>
    ''' With every block present there are fields 0-106 and then Chr(13) as field 107, 108 in all.
    ''' </summary>
    Public Function ObjToString() As String
        ' The string is built by concatenation, with each value followed by a tab, in exactly the
        ' index order StringToObj reads. Boolean.ToString writes "True" or "False".
        Dim risultato As String = ""

        risultato &= TempoMin.ToString & vbTab
        risultato &= TemperMin.ToString & vbTab
        risultato &= TemperMinDisattivata.ToString & vbTab
        risultato &= Modalita.ToString & vbTab
        risultato &= Ritardo.ToString & vbTab
        risultato &= RipristinoMin.ToString & vbTab
        risultato &= RitardoRipristinoMin.ToString & vbTab
        risultato &= TempoMinimo.ToString & vbTab
        risultato &= OverBOOST.ToString & vbTab
        risultato &= RitardoOverBOOST.ToString & vbTab

        risultato &= OBD_FLAG.ToString & vbTab
        risultato &= OBD_TipoCorrezioni.ToString & vbTab
        risultato &= OBD_CancellazioniErrori.ToString & vbTab

        risultato &= TipoInniettore.ToString & vbTab
        risultato &= TipoSensoreLivello.ToString & vbTab
        risultato &= SensoreTemperatura.ToString & vbTab
        ' Field 16 is always written as False so later fields keep their index. StringToObj skips
        ' it.
        risultato &= (False).ToString & vbTab
        risultato &= LedSet.ToString & vbTab

        risultato &= RPM_TempoMinimo.ToString & vbTab
        risultato &= RPM_Moltiplicatore.ToString & vbTab

        risultato &= MixFull.ToString & vbTab

        For i As Integer = 0 To 8
            risultato &= CkCilindri(i).ToString & vbTab
        Next
        ' LabelMixFull and LabelSV must not contain tabs, or every later field shifts.
        risultato &= LabelMixFull.ToString & vbTab
        ' Decimal and Single values are written here and read by CDec and CSng in the current
        ' culture's format, so both sides must use the same one.
        risultato &= Attesa.ToString & vbTab
        ' StrategiaAcc goes to field 32 and RitardoStrAcc to field 33, while TempMaxStrAcc from
        ' the same group goes to field 63.
        risultato &= StrategiaAcc.ToString & vbTab
        risultato &= RitardoStrAcc.ToString & vbTab

        risultato &= DeltaTemperatura.ToString & vbTab
        For i As Integer = 0 To 10
            risultato &= CorrOnTemp(i).ToString & vbTab
        Next

        risultato &= SVEnabled.ToString & vbTab
        For i As Integer = 0 To 8
            risultato &= SVCilindri(i).ToString & vbTab
        Next
        risultato &= LabelSV & vbTab
        risultato &= SVGiri.ToString & vbTab
        risultato &= SVWait.ToString & vbTab
        risultato &= SVTime.ToString & vbTab

        risultato &= SogliaCorr.ToString & vbTab
        risultato &= SogliaToll.ToString & vbTab
        ' Field 62 is the last one StringToObj reads without checking the field count. Everything
        ' from field 63 on is read in blocks that depend on the length.
        risultato &= RPM_DaSegnale.ToString & vbTab
        ' Field 63 opens the first optional block, fields 63-68, which runs through
        ' CorrTransitori.
        risultato &= TempMaxStrAcc.ToString & vbTab

        risultato &= Transitori.ToString & vbTab
        risultato &= TempMaxTransitori.ToString & vbTab
        risultato &= DeltaTransitori.ToString & vbTab
        risultato &= DurataTransitori.ToString & vbTab
        risultato &= CorrTransitori.ToString & vbTab
        ' OBDProtocolType at field 69 opens the second optional block, fields 69-73, which ends
        ' with the three FineGas Double values.
        risultato &= OBDProtocolType.ToString & vbTab


        risultato &= FineGasEnabled.ToString & vbTab
        ' The Double values are also written in the current culture's format and read back with
        ' CDbl, so they carry the same culture dependency as the Decimal values.
        risultato &= FineGasPress.ToString & vbTab
        risultato &= FineGasTime.ToString & vbTab
        risultato &= FineGasErr.ToString & vbTab

        ' Fields 74-80 make up the third optional block.
        risultato &= ContributoBenzina.ToString & vbTab
        risultato &= ContributoRPMMIn.ToString & vbTab
        risultato &= ContributoRPMMax.ToString & vbTab
        risultato &= ContributoTInjMin.ToString & vbTab
        risultato &= ContributoTempoBenzina.ToString & vbTab
        risultato &= ScompensoGpl.ToString & vbTab
        risultato &= GiriIsteresi.ToString & vbTab


        ' Fields 81-85 make up the fourth optional block, which ends with StartAndStop.
        risultato &= TipoAlimentazione.ToString & vbTab

        risultato &= TipoSensoreTemperaturaGas.ToString & vbTab
        risultato &= TipoSensorePressione.ToString & vbTab
        risultato &= TipoSensorePressioneGas.ToString & vbTab

        risultato &= StartAndStop.ToString & vbTab
        ' AnticipoSequenza at field 86 opens the largest optional block, fields 86-105, which
        ' holds CorrPressEnabled, the fifteen CorrPress values and the two CommutazioneACaldo
        ' fields.
        risultato &= AnticipoSequenza.ToString & vbTab

        risultato &= CorrPressEnabled.ToString & vbTab
        For i As Integer = 0 To 14
            risultato &= CorrPress(i).ToString & vbTab
        Next

        risultato &= CorrOnTempEnabled.ToString & vbTab

        risultato &= CommutazioneACaldoEnabled.ToString & vbTab
        risultato &= CommutazioneACaldoTemp.ToString & vbTab

        ' PartenzeEmergenza at field 106 is the last data field, so Chr(13) lands at index 107.
        risultato &= PartenzeEmergenza.ToString & vbTab
        ' Each field ends with a tab, so Chr(13) is always the last element after a split.
        risultato &= Chr(13)
        Return risultato
    End Function

    ''' <summary>
    ''' Fills Me from a string in the ObjToString format. It returns True only if every conversion
    ''' succeeds and the last element is Chr(13). On False, Last_Error holds the reason, and any
    ''' fields assigned before the failure keep their new values, so Me can be left partly updated.
    ''' </summary>
    Public Function StringToObj(ByVal s As String) As Boolean
        Dim Param() As String
        Dim parlength As Integer

        ' The split runs before the Try, so a Nothing string throws to the caller instead of
        ' returning False.
        Param = s.Split(vbTab)
        Try
            ' Fields 0-62 are read without checking the count. A string with fewer than 63
            ' elements raises an index error here, which the Catch turns into False.
            Me.TempoMin = CInt(Param(0))
            Me.TemperMin = CInt(Param(1))
            Me.TemperMinDisattivata = CInt(Param(2))
            Me.Modalita = CInt(Param(3))
            Me.Ritardo = CInt(Param(4))
            Me.RipristinoMin = CInt(Param(5))
            Me.RitardoRipristinoMin = CInt(Param(6))
            Me.TempoMinimo = CInt(Param(7))
            Me.OverBOOST = CInt(Param(8))
            Me.RitardoOverBOOST = CInt(Param(9))

            ' Booleans are written as "True" or "False", which CBool reads back.
            Me.OBD_FLAG = CBool(Param(10))
            Me.OBD_TipoCorrezioni = CInt(Param(11))
            Me.OBD_CancellazioniErrori = CBool(Param(12))

            Me.TipoInniettore = CInt(Param(13))
            Me.TipoSensoreLivello = CInt(Param(14))
            Me.SensoreTemperatura = CInt(Param(15))
            'Param(16) non serve
            Me.LedSet = CBool(Param(17))

            ' CDec reads this value in the current culture's format, so "1.2" written under a
            ' comma-decimal culture would not read back as 1.2.
            Me.RPM_TempoMinimo = CDec(Param(18))
            Me.RPM_Moltiplicatore = CInt(Param(19))
            Me.MixFull = CBool(Param(20))

            For i As Integer = 0 To 8
                ' CkCilindri takes fields 21-29, so LabelMixFull is at 30.
                Me.CkCilindri(i) = CBool(Param(21 + i))
            Next
            ' CStr returns the element as it is. An empty field gives an empty label, and the
            ' label cannot contain a tab because the split has already cut there.
            Me.LabelMixFull = CStr(Param(30))

            Me.Attesa = CDec(Param(31))
            Me.StrategiaAcc = CDec(Param(32))
            Me.RitardoStrAcc = CInt(Param(33))

            Me.DeltaTemperatura = CInt(Param(34))
            For i As Integer = 0 To 10
                Me.CorrOnTemp(i) = CInt(Param(35 + i))
            Next

            Me.SVEnabled = CBool(Param(46))
            For i As Integer = 0 To 8
                Me.SVCilindri(i) = CBool(Param(47 + i))
            Next

            Me.LabelSV = CStr(Param(56))
            Me.SVGiri = CInt(Param(57))
            Me.SVWait = CSng(Param(58))
            Me.SVTime = CSng(Param(59))
            Me.SogliaCorr = CInt(Param(60))
            Me.SogliaToll = CInt(Param(61))
            ' RPM_DaSegnale completes the unconditional part at field 62. The optional blocks
            ' start at field 63.
            Me.RPM_DaSegnale = CBool(Param(62))

            ' The count includes the final Chr(13) field. Each block below loads only if the file
            ' has enough fields, so a shorter file loads its fields and leaves later ones at their
            ' current values.
            parlength = Param.Length

            ' A count of 69 or more means index 68 exists.
            If parlength > 68 Then
                ' Worked example: a string with fields 0-62 followed by Chr(13) splits into 64
                ' elements. Since 64 is not greater than 68, no optional block runs, Param(63) is
                ' Chr(13), and the load succeeds with all later fields unchanged.
                Me.TempMaxStrAcc = CInt(Param(63))
                Me.Transitori = CBool(Param(64))
                Me.TempMaxTransitori = CInt(Param(65))
                Me.DeltaTransitori = CDec(Param(66))
                Me.DurataTransitori = CDec(Param(67))
                Me.CorrTransitori = CInt(Param(68))
            End If

            ' Each threshold equals the highest index its block reads, here 73 for fields 69-73,
            ' so the check only ensures that this last index exists.
            If parlength > 73 Then
                Me.OBDProtocolType = CInt(Param(69))

                Me.FineGasEnabled = CBool(Param(70))
                Me.FineGasPress = CDbl(Param(71))
                Me.FineGasTime = CDbl(Param(72))
                Me.FineGasErr = CDbl(Param(73))
            End If

            ' This block needs index 80 to exist and reads fields 74-80.
            If parlength > 80 Then
                Me.ContributoBenzina = CBool(Param(74))
                Me.ContributoRPMMIn = CInt(Param(75))
                Me.ContributoRPMMax = CInt(Param(76))
                Me.ContributoTInjMin = CDec(Param(77))
                Me.ContributoTempoBenzina = CDec(Param(78))
                Me.ScompensoGpl = CDec(Param(79))
                Me.GiriIsteresi = CInt(Param(80))
            End If

            ' This block needs index 85 to exist and reads fields 81-85.
            If parlength > 85 Then
                Me.TipoAlimentazione = CInt(Param(81))

                Me.TipoSensoreTemperaturaGas = CInt(Param(82))
                Me.TipoSensorePressione = CInt(Param(83))
                Me.TipoSensorePressioneGas = CInt(Param(84))

                Me.StartAndStop = CBool(Param(85))

            End If

            ' This block reads the twenty fields 86-105, with the CorrPress loop taking 88-102.
            If parlength > 105 Then
                Me.AnticipoSequenza = CInt(Param(86))

                Me.CorrPressEnabled = CBool(Param(87))
                For i As Integer = 0 To 14
                    Me.CorrPress(i) = CInt(Param(88 + i))
                Next

                Me.CorrOnTempEnabled = CBool(Param(103))

                Me.CommutazioneACaldoEnabled = CBool(Param(104))
                Me.CommutazioneACaldoTemp = CInt(Param(105))

            End If

            ' A full string from ObjToString splits into 108 elements, which is more than 106, so
            ' this field loads and Chr(13) sits at index 107.
            If parlength > 106 Then
                Me.PartenzeEmergenza = CInt(Param(106))
            End If

            ' A file that does not end with Chr(13) is rejected, even though the fields read
            ' before this check have already been stored.
            If Param(parlength - 1) <> Chr(13) Then
                ' The fields loaded above stay assigned even though the method returns False.
                Last_Error = "File non valido."
                Return False
            End If

            Return True
        Catch ex As Exception
            ' The message comes from whichever conversion or index access failed first, for
            ' example CInt on non-numeric text or a missing index. Fields assigned before that
            ' point keep their new values.
            Last_Error = ex.Message
            Return False
        End Try

    End Function

End Class
