Public Class FrmRicClienti
    Public TIPO As String = ""
    Public CognomeNome As String = ""
    Public IdCliente As String = "0"
End Class
