Public Enum MyDriver
    Access2007 = 2
End Enum

''' <summary>
''' The archive database: runs the program's SQL against Librearia.FileArchvio.
''' </summary>
Public Class MyDb
    Public DTB As DataTable
    Public Last_Error As String = ""

    Public Sub New(ByVal driver As MyDriver, ByVal file As String, Optional ByVal user As String = "", Optional ByVal password As String = "", Optional ByVal server As String = "", Optional ByVal database As String = "")
    End Sub

    Public Shared Function Apic(ByVal testo As String) As String
    End Function

    Public Sub DammiDTB(ByVal sql As String)
    End Sub

    Public Function EseguiSql(ByVal sql As String) As Integer
    End Function
End Class
