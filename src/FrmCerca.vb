Public Class FrmCerca
    Public marca As String = ""
    Public IdCentralina As String = ""
End Class
