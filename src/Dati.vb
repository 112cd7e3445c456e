''' <summary>
''' Holds one record as a value type, so assigning it copies every field: two Byte fields, mostly
''' String fields, an Integer IdCliente, a nested tMappaCalibr, and Integer and Double values
''' grouped under the FINEGAS label. Fields declared with Dim here are public.
''' </summary>
Friend Structure hGas
    Dim Versione As Byte
    Dim Release As Byte
    Dim Marca As String
    Dim Modello As String
    Dim Cilindrata As String
    Dim NumCilindri As String
    Dim Targa As String
    Dim KM As String
    Dim KW As String
    Dim UGELLI As String
    Dim Motore As String
    Dim Centralina As String
    Dim NumSerie As String
    Dim Descrizione As String

    Dim Nota1 As String
    Dim Nota2 As String
    Dim Nota3 As String

    Dim Mappa As String
    Dim Settaggi As String
    Dim Inniettori As String

    Dim Polaris_Centralina As String
    Dim Polaris_Inniettori As String
    Dim Polaris_Riduttore As String

    Dim IdCliente As Integer

    Dim DirettivaCEE As String
    Dim NumCalibrazione As String
    Dim Data1Calibrazione As String
    Dim Data2Calibrazione As String

    Dim c1 As String
    Dim c2 As String
    Dim c3 As String
    Dim c4 As String
    Dim c5 As String
    Dim c6 As String
    Dim c7 As String
    Dim c8 As String
    Dim c9 As String
    Dim fine As String

    ''' <summary>
    ''' This field is copied with the enclosing hGas, so editing CorrCalibr through a copy leaves
    ''' the original untouched.
    ''' </summary>
    Dim mappaCalibr As tMappaCalibr

    'FINEGAS
    Dim OBDProtocolType As Integer
    Dim FineGasEnabled As Integer
    Dim FineGasPress As Double
    Dim FineGasTime As Double
    Dim FineGasErr As Double

    Dim MappaSemplice As String
End Structure
''' <summary>
''' Wraps the single string held in hGas.mappaCalibr.
''' </summary>
Public Structure tMappaCalibr
    Dim CorrCalibr As String
End Structure
