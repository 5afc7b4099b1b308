' Stand-in for the mail server (smtp.office365.com) that EmailForm sends through: a small ESMTP server on
' the loopback addresses (STARTTLS, AUTH LOGIN/PLAIN taking any user) that writes each message it is given,
' exactly as received, to <folder>/<unique name>.eml. mailserver.sh makes the certificate and starts it.
' Usage: mono MailServer.exe [folder (mail)] [port (587)] [certificate .pfx with its key] [password]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module Program
    ' Latin-1 maps every byte to one character and back, so the message is stored byte for byte.
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    Private MailFolder As String
    Private Certificate As X509Certificate2

    Sub Main(args As String())
        MailFolder = If(args.Length > 0, args(0), "mail")
        Dim port = If(args.Length > 1, CInt(args(1)), 587)
        Certificate = New X509Certificate2(If(args.Length > 2, args(2), "mailserver.pfx"), If(args.Length > 3, args(3), ""))
        Directory.CreateDirectory(MailFolder)
        For Each address In {IPAddress.Loopback, IPAddress.IPv6Loopback}
            Dim listener As New TcpListener(address, port)
            Try
                listener.Start()
            Catch ex As SocketException
                ' A machine without IPv6 has no ::1; 127.0.0.1 is enough there.
                Continue For
            End Try
            Console.WriteLine("Listening on " & listener.LocalEndpoint.ToString() & ", storing mail in " & Path.GetFullPath(MailFolder))
            Dim acceptor As New Thread(Sub() AcceptClients(listener))
            acceptor.Start()
        Next
    End Sub

    ' Serves each connection on a thread of its own, until the process is killed.
    Private Sub AcceptClients(listener As TcpListener)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New Thread(Sub() Serve(client))
            session.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Dim stream As Stream = client.GetStream()
        Dim reader As New StreamReader(stream, Latin1)
        Dim writer As New StreamWriter(stream, Latin1) With {.AutoFlush = True, .NewLine = vbCrLf}
        Dim secure = False
        Try
            writer.WriteLine("220 localhost ESMTP ready")
            Do
                Dim line = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim words = line.Split(" "c)
                Dim verb = words(0).ToUpperInvariant()
                Console.WriteLine("C: " & If(verb = "AUTH" AndAlso words.Length > 2, "AUTH " & words(1) & " ...", line))
                Select Case verb
                    Case "EHLO"
                        ' STARTTLS is offered before TLS, AUTH after it, as a submission server does.
                        writer.WriteLine("250-localhost" & vbCrLf & If(secure, "250-AUTH LOGIN PLAIN", "250-STARTTLS") & vbCrLf & "250 8BITMIME")
                    Case "HELO"
                        writer.WriteLine("250 localhost")
                    Case "STARTTLS"
                        writer.WriteLine("220 Ready to start TLS")
                        Dim tls As New SslStream(client.GetStream())
                        tls.AuthenticateAsServer(Certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12, False)
                        Console.WriteLine("TLS: " & tls.SslProtocol.ToString())
                        reader = New StreamReader(tls, Latin1)
                        writer = New StreamWriter(tls, Latin1) With {.AutoFlush = True, .NewLine = vbCrLf}
                        secure = True
                    Case "AUTH"
                        ' Any user and password are accepted; the answers to the prompts are read and dropped.
                        Dim login = words.Length > 1 AndAlso words(1).ToUpperInvariant() = "LOGIN"
                        If login AndAlso words.Length < 3 Then
                            writer.WriteLine("334 VXNlcm5hbWU6")
                            reader.ReadLine()
                        End If
                        If login OrElse words.Length < 3 Then
                            writer.WriteLine(If(login, "334 UGFzc3dvcmQ6", "334 "))
                            reader.ReadLine()
                        End If
                        writer.WriteLine("235 2.7.0 Authentication successful")
                    Case "MAIL", "RCPT", "RSET", "NOOP"
                        writer.WriteLine("250 OK")
                    Case "DATA"
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        writer.WriteLine("250 OK, stored as " & StoreMessage(reader))
                    Case "QUIT"
                        writer.WriteLine("221 Bye")
                        Exit Do
                    Case Else
                        writer.WriteLine("502 Command not implemented")
                End Select
            Loop
        Catch ex As Exception
            ' A failed session (a broken handshake, a dropped connection) must not stop the server.
            Console.WriteLine("Session ended: " & ex.Message)
        End Try
        client.Close()
    End Sub

    ' Reads the message up to the lone ".", undoes the dot-stuffing and writes it to a new .eml file.
    Private Function StoreMessage(reader As StreamReader) As String
        Dim message As New StringBuilder
        Do
            Dim line = reader.ReadLine()
            If line Is Nothing OrElse line = "." Then Exit Do
            If line.StartsWith(".") Then line = line.Substring(1)
            message.Append(line).Append(vbCrLf)
        Loop
        Dim name = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff-") & Guid.NewGuid().ToString("N").Substring(0, 8) & ".eml"
        File.WriteAllText(Path.Combine(MailFolder, name), message.ToString(), Latin1)
        Console.WriteLine("Stored " & name & " (" & message.Length & " bytes)")
        Return name
    End Function
End Module
