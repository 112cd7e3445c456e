' Stand-in for the Access database engine that the program's archive (Librearia.FileArchvio,
' Arch0001.mdb) was written for, and which cannot be had here. The archive file is an SQLite
' database instead (created from src/Archivio.sql), opened through Mono.Data.Sqlite. MyDb runs the
' program's SQL through this class unchanged; the two Access forms that SQL uses are turned into
' SQLite's before a statement runs, outside string literals only:
'   #MM/dd/yyyy HH:mm:ss#      a date literal        -> 'yyyy-MM-dd HH:mm:ss'
'   Cognome+' '+Nome           + next to a string    -> Cognome||' '||Nome
' New SQL passes its values as parameters: each ? in the statement takes the next value.

Public Class AccessEngine
    ''' <summary>A string literal, its quotes doubled inside; Split keeps it at the odd indexes.</summary>
    Private Shared ReadOnly Literal As New Regex("('(?:[^']|'')*')")
    ''' <summary>Access writes the month first; the separators are the culture's.</summary>
    Private Shared ReadOnly AccessDate As New Regex("#(\d\d)\D(\d\d)\D(\d{4}) (\d\d)\D(\d\d)\D(\d\d)#")

    ''' <summary>Opens the archive; a missing file is an error, as it is for Access.</summary>
    Public Shared Function Open(ByVal file As String) As DbConnection
        Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        cn.Open()
        Return cn
    End Function

    Public Shared Function Command(ByVal cn As DbConnection, ByVal sql As String, ByVal values() As Object) As DbCommand
        Dim cmd As DbCommand = cn.CreateCommand()
        cmd.CommandText = ToSqlite(sql)
        For Each v As Object In values
            Dim p As DbParameter = cmd.CreateParameter()
            p.Value = If(v, DBNull.Value)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    Public Shared Function ToSqlite(ByVal sql As String) As String
        Dim parts() As String = Literal.Split(sql)
        For i As Integer = 0 To parts.Length - 1 Step 2
            parts(i) = AccessDate.Replace(parts(i), "'$3-$1-$2 $4:$5:$6'")
            If i > 0 Then parts(i) = Regex.Replace(parts(i), "^(\s*)\+", "$1||")
            If i < parts.Length - 1 Then parts(i) = Regex.Replace(parts(i), "\+(\s*)$", "||$1")
        Next
        Return String.Concat(parts)
    End Function
End Class
