Imports System.Diagnostics

''' <summary>
''' Brings up the virtual serial cable (a socat pty pair, one end linked as COM7 in the working
''' folder) and the control unit stand-in on its other end, points the program at port 7 as the
''' start script does, and stops both when disposed.
''' </summary>
Public Class EcuCable
    Implements IDisposable

    Public Const Porta As Integer = 7
    Private ReadOnly socat, ecu As Process
    Private collegato As Pegasus.CElios

    Public Sub New(ParamArray opzioni() As String)
        TestEnv.LoadTexts()
        Dim cartella As String = Directory.GetCurrentDirectory()
        File.Delete("COM7")
        File.Delete("ecu7")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Path.Combine(cartella, "COM7") & " pty,raw,echo=0,link=" & Path.Combine(cartella, "ecu7")) With {.UseShellExecute = False})
        Dim limite As DateTime = DateTime.Now.AddSeconds(5)
        While Not (File.Exists("COM7") AndAlso File.Exists("ecu7")) AndAlso DateTime.Now < limite
            Threading.Thread.Sleep(50)
        End While
        Dim exe As String = Path.GetFullPath(Path.Combine(cartella, "..", "..", "..", "..", "stubs", "ecu", "bin", "Debug", "net48", "EcuStandIn.exe"))
        ecu = Process.Start(New ProcessStartInfo("mono", """" & exe & """ --port " & Path.Combine(cartella, "ecu7") & " " & String.Join(" ", opzioni)) With {.UseShellExecute = False, .RedirectStandardInput = True})
        Pegasus.Librearia.ScriviStringaRegistroStr(Pegasus.Librearia.cRegistroStr, "Porta", Porta.ToString)
    End Sub

    ''' <summary>
    ''' A CElios (a new one, or the one given, such as the main window's that the forms use)
    ''' polling the stand-in, once connected and the unit's parameters read.
    ''' </summary>
    Public Function Collega(Optional ByVal elios As Pegasus.CElios = Nothing) As Pegasus.CElios
        If elios Is Nothing Then elios = New Pegasus.CElios
        collegato = elios
        elios.StarTimer()
        Attendi(Function() elios.GetSerialPort = Porta AndAlso elios.stSETTipoIniettore > 0 AndAlso elios.stFlagShow)
        Return elios
    End Function

    ''' <summary>A command for the stand-in: mute, unmute, restart, temp N.</summary>
    Public Sub Comando(ByVal testo As String)
        ecu.StandardInput.WriteLine(testo)
        ecu.StandardInput.Flush()
    End Sub

    ''' <summary>Lets the windows and timers run until the condition holds, or fails after the time given.</summary>
    Public Shared Sub Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal secondi As Integer = 15)
        Dim limite As DateTime = DateTime.Now.AddSeconds(secondi)
        While Not condizione()
            If DateTime.Now > limite Then Throw New TimeoutException("condition not met in " & secondi & " s")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If collegato IsNot Nothing Then
            collegato.StopTimer()
            collegato.Disconnect()
        End If
        For Each p As Process In {ecu, socat}
            Try
                p.Kill()
                p.WaitForExit(2000)
            Catch ex As InvalidOperationException
            End Try
        Next
        File.Delete("COM7")
        File.Delete("ecu7")
    End Sub
End Class
