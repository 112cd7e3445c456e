' Stand-in for the mail server that Pegasus sends through (Librearia.InviaMail: SmtpClient to host
' smtp.mail.example, port 25, with a user name and password). A small SMTP server on 127.0.0.1:25
' that stores each message it takes as a file; start-smtp.sh maps smtp.mail.example to this machine.
'
' Usage: mono SmtpStandIn.exe [FOLDER]
'   FOLDER receives one file per message, <date>-<n>.eml: the DATA as sent (headers and MIME
'   body, attachments included), dot-stuffing undone. Default: the folder "mail" next to this program.
'
' Commands: EHLO (offers AUTH LOGIN PLAIN), HELO, AUTH LOGIN / PLAIN (any user and password are
' taken), MAIL FROM, RCPT TO, DATA, RSET, NOOP, QUIT; anything else is answered 502.
Module MailServer
    Private folder As String
    Private count As Integer

    Sub Main(ByVal args As String())
        folder = Path.GetFullPath(If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mail")))
        Directory.CreateDirectory(folder)
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:25, storing mail in " & folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Dim latin1 As Encoding = Encoding.GetEncoding(28591)
        Try
            Using stream As NetworkStream = client.GetStream(),
                  reader As New StreamReader(stream, latin1), writer As New StreamWriter(stream, latin1)
                writer.NewLine = vbCrLf
                writer.AutoFlush = True
                Dim sender As String = Nothing
                Dim recipients As New List(Of String)
                writer.WriteLine("220 smtp.mail.example ESMTP stand-in")
                Do
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                    Dim arg As String = line.Substring(verb.Length).Trim()
                    Select Case verb
                        Case "EHLO"
                            writer.WriteLine("250-smtp.mail.example greets " & arg)
                            writer.WriteLine("250 AUTH LOGIN PLAIN")
                        Case "HELO"
                            writer.WriteLine("250 smtp.mail.example greets " & arg)
                        Case "AUTH"
                            Dim parts As String() = arg.Split(" "c)
                            Dim mechanism As String = parts(0).ToUpperInvariant()
                            If mechanism = "LOGIN" Then
                                If parts.Length < 2 Then
                                    writer.WriteLine("334 VXNlcm5hbWU6")
                                    reader.ReadLine()
                                End If
                                writer.WriteLine("334 UGFzc3dvcmQ6")
                                reader.ReadLine()
                                writer.WriteLine("235 authenticated")
                            ElseIf mechanism = "PLAIN" Then
                                If parts.Length < 2 Then
                                    writer.WriteLine("334 ")
                                    reader.ReadLine()
                                End If
                                writer.WriteLine("235 authenticated")
                            Else
                                writer.WriteLine("504 unrecognised authentication type")
                            End If
                        Case "MAIL"
                            ' MAIL takes whatever follows the verb and RCPT likewise: Address
                            ' never checks for the "FROM:" or "TO:" keyword, so "RCPT FROM:<a@b>"
                            ' is accepted as a recipient, where an SMTP server would refuse the
                            ' wrong keyword as a syntax error.
                            sender = Address(arg)
                            recipients.Clear()
                            writer.WriteLine("250 sender " & sender & " ok")
                        Case "RCPT"
                            If sender Is Nothing Then
                                writer.WriteLine("503 MAIL first")
                            Else
                                recipients.Add(Address(arg))
                                writer.WriteLine("250 recipient " & recipients(recipients.Count - 1) & " ok")
                            End If
                        Case "DATA"
                            If recipients.Count = 0 Then
                                writer.WriteLine("503 RCPT first")
                            Else
                                writer.WriteLine("354 end data with <CR><LF>.<CR><LF>")
                                Dim file As String = Store(reader)
                                If file Is Nothing Then Exit Do
                                Console.WriteLine("from " & sender & " to " & String.Join(", ", recipients) & ": " & file)
                                writer.WriteLine("250 stored as " & Path.GetFileName(file))
                                sender = Nothing
                                recipients.Clear()
                            End If
                        Case "RSET"
                            sender = Nothing
                            recipients.Clear()
                            writer.WriteLine("250 ok")
                        Case "NOOP"
                            writer.WriteLine("250 ok")
                        Case "QUIT"
                            writer.WriteLine("221 bye")
                            Exit Do
                        Case Else
                            writer.WriteLine("502 command not implemented")
                    End Select
                Loop
            End Using
        Catch ex As IOException
            Console.WriteLine("link dropped: " & ex.Message)
        Finally
            client.Close()
        End Try
    End Sub

    ' "FROM:<a@b> SIZE=..." -> "a@b"
    Private Function Address(ByVal arg As String) As String
        Dim start As Integer = arg.IndexOf("<"c)
        Dim [end] As Integer = arg.IndexOf(">"c, start + 1)
        If start < 0 OrElse [end] < 0 Then Return arg.Substring(arg.IndexOf(":"c) + 1).Trim()
        Return arg.Substring(start + 1, [end] - start - 1)
    End Function

    ' Reads the message up to the line "." and writes it to a new file; Nothing if the link drops.
    Private Function Store(ByVal reader As StreamReader) As String
        Dim message As New StringBuilder
        Do
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then Return Nothing
            If line = "." Then Exit Do
            If line.StartsWith(".") Then line = line.Substring(1)
            message.Append(line).Append(vbCrLf)
        Loop
        Dim n As Integer = Interlocked.Increment(count)
        Dim file As String = Path.Combine(folder, Date.Now.ToString("yyyyMMdd-HHmmss") & "-" & n & ".eml")
        IO.File.WriteAllText(file, message.ToString(), Encoding.GetEncoding(28591))
        Return file
    End Function
End Module
