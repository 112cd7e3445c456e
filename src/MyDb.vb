Public Enum MyDriver
    Access2007 = 2
End Enum

''' <summary>
''' The archive database: runs the program's SQL against Librearia.FileArchvio. The file is opened
''' for each statement through the Access engine's stand-in (stubs/AccessEngine.vb). New SQL passes
''' its values as parameters: each ? in the statement takes the next value given after it.
''' </summary>
Public Class MyDb
    Public DTB As DataTable
    Public Last_Error As String = ""
    Private FileDb As String

    Public Sub New(ByVal driver As MyDriver, ByVal file As String, Optional ByVal user As String = "", Optional ByVal password As String = "", Optional ByVal server As String = "", Optional ByVal database As String = "")
        FileDb = file
    End Sub

    ''' <summary>The value as a quoted SQL string, apostrophes doubled; Nothing gives ''.</summary>
    Public Shared Function Apic(ByVal testo As String) As String
        Return "'" & Replace(testo, "'", "''") & "'"
    End Function

    ''' <summary>Fills DTB with the rows read; on an error DTB is empty and Last_Error tells why.</summary>
    Public Sub DammiDTB(ByVal sql As String, ByVal ParamArray valori() As Object)
        DTB = New DataTable
        Try
            Using cn = AccessEngine.Open(FileDb), cmd = AccessEngine.Command(cn, sql, valori), dr = cmd.ExecuteReader()
                DTB.Load(dr)
            End Using
            Last_Error = ""
        Catch ex As Exception
            Last_Error = ex.Message
        End Try
    End Sub

    ''' <summary>The number of rows touched, or -1 with the message in Last_Error.</summary>
    Public Function EseguiSql(ByVal sql As String, ByVal ParamArray valori() As Object) As Integer
        Try
            Using cn = AccessEngine.Open(FileDb), cmd = AccessEngine.Command(cn, sql, valori)
                EseguiSql = cmd.ExecuteNonQuery()
            End Using
            Last_Error = ""
        Catch ex As Exception
            Last_Error = ex.Message
            Return -1
        End Try
    End Function
End Class
