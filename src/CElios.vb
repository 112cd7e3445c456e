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
    Public stStrError As String = ""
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

    Private WithEvents Ser As New Seriale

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

    Public ReadOnly Property ECURestarted As Boolean
        Get
        End Get
    End Property

    Public Sub StarTimer()
    End Sub

    Public Sub StopTimer()
    End Sub

    Public Sub Disconnect()
    End Sub

    Public Function GetSerialPort() As Integer
    End Function

    Public Function GetPortName() As String
    End Function

    Public Function GetSerialError() As String
    End Function

    Public Function GetErrOnComm() As String
    End Function

    Public Function GetTempoBenzina() As String
    End Function

    Public Function GetTempoGpl() As String
    End Function

    Public Function GetTempoParziale() As String
    End Function

    Public Sub ResetValue()
    End Sub

    Public Sub Commuta(ByVal codice As Integer, ByVal flag As Boolean)
    End Sub

    Public Sub ReadSetting()
    End Sub

    Public Sub SetSetting()
    End Sub

    Public Sub LeggiMappa(ByVal grid As C1FlexGrid)
    End Sub

    Public Sub LeggiMappaCompress(ByVal grid As C1FlexGrid)
    End Sub

    Public Sub InviaMappa(ByVal grid As C1FlexGrid)
    End Sub

    Public Sub InviaMappaCompress(ByVal grid As C1FlexGrid)
    End Sub

    Public Sub LeggiErrori()
    End Sub

    Public Sub CancellaErrori()
    End Sub

    Public Sub ChangeEnable(ByVal index As Integer)
    End Sub

    Public Sub SettaIniettore(ByVal numero As Integer, ByVal speedUp As Decimal, ByVal dutyCycle As Integer, ByVal delta As Integer, ByVal speedUpPwm As Integer, ByVal dutySpeedUp As Integer)
    End Sub

    Public Sub SetRangeElettrovalvole(ByVal minimo As Integer, ByVal massimo As Integer)
    End Sub

    Public Sub AvviaCalibrazione(ByVal tipo As Integer, ByVal secondi As Integer, ByVal corr As Integer, ByVal start As Integer)
    End Sub

    Public Sub StopCalibrazione()
    End Sub

    Public Sub OBDReadErrors()
    End Sub

    Public Sub OBDResetErrors()
    End Sub

    Public Sub OBDSendMessage(ByVal message As String)
    End Sub

    Public Sub LeggiNumCalibr()
    End Sub

    Public Sub ResetParziale()
    End Sub

    Public Sub RunBootloader()
    End Sub

    Public Sub InvioFirmware()
    End Sub

    Public Function AggiornaFirmware(ByVal fileName As String) As Boolean
    End Function

    Public Sub ResettaECU()
    End Sub

    Public Sub FormattaECU()
    End Sub
End Class
