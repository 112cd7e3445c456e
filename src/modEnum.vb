''' <summary>
''' Declares the shared records and codes: injector and level parameter structures, the form
''' identifiers, and the fuel state and supply type values.
''' </summary>
Friend Structure ParamIniettore
    Public Key As Integer
    Public Name As String
    Public SpeedUp As Decimal
    Public DutyCycle As Integer
    Public DeltaIniettore As Integer
    Public SpeedupPwm As Integer
    Public DutySpeedUp As Integer
End Structure

Friend Structure ParamLivello
    Public Key As Integer
    Public Name As String
    Public Value As String
    Public TipoAlimentazione As Integer
End Structure

Friend Enum EForm
    Nessuna
    Mappa
    Settaggi
    Inniettori
    Grafico
    GraficoObd
End Enum

''' <summary>
''' The fuel state the control unit reports (stStato).
''' </summary>
Public Enum SoStatoCode
    ''' <summary>
    ''' Off is -1, outside the 0 and 1 used by the two fuel states.
    ''' </summary>
    Off = -1
    Benzina = 0
    Gpl = 1
End Enum

Public Enum TipoAlimentazioneCode
    Gpl = 0
End Enum

Public Enum StAlimentazione
    TORVILIN_STD = 0
End Enum
