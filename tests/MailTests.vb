''' <summary>
''' Librearia.InviaMail sends through the mail server stand-in (stubs/smtp), which the test starts on
''' 127.0.0.1:25 with smtp.mail.example mapped to this machine in /etc/hosts.
''' </summary>
Public Class MailTests

    <Fact>
    Public Sub InviaMailDeliversTheAttachmentToTheStandIn()
        TestEnv.LoadTexts()
        If Not File.ReadAllText("/etc/hosts").Contains("127.0.0.1 smtp.mail.example") Then
            File.AppendAllText("/etc/hosts", "127.0.0.1 smtp.mail.example" & vbLf)
        End If
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/smtp/bin/Debug/net48/SmtpStandIn.exe"))
        Dim start As New Diagnostics.ProcessStartInfo("mono", """" & exe & """ """ & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using server As Diagnostics.Process = Diagnostics.Process.Start(start)
            Try
                Assert.StartsWith("listening", server.StandardOutput.ReadLine())
                Dim gas As New Pegasus.TGAS With {.Marca = "FIAT", .Targa = "AB123CD"}
                Dim attachment As String = Path.Combine(folder, "pegasus.pgs")
                Assert.True(gas.ExportFile(attachment), gas.Last_Error)

                Using dialogs As New DialogAnswerer("OK")
                    Pegasus.Librearia.InviaMail("officina@garage.example", "officina@garage.example", "Pegasus OBD", "assistenza-tecnica@support.example", "Invio file Pegasus", "", attachment)
                    ' One box: "Inviato con successo" or the failure (Mono's box shows its text in no control).
                    Assert.Single(dialogs.Texts)
                End Using

                Dim message As String = File.ReadAllText(Assert.Single(Directory.GetFiles(folder, "*.eml")))
                Assert.Contains("Subject: Invio file Pegasus", message)
                ' The attachment part: its headers name the file, a blank line, then base64 up to the boundary.
                Dim part As String = message.Substring(message.IndexOf("name=pegasus.pgs"))
                part = part.Substring(part.IndexOf(vbCrLf & vbCrLf))
                part = part.Substring(0, part.IndexOf("--"))
                Assert.Equal(File.ReadAllBytes(attachment), Convert.FromBase64String(part))
            Finally
                server.Kill()
                Directory.Delete(folder, True)
            End Try
        End Using
    End Sub
End Class
