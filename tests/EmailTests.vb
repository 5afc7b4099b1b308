Imports System.IO
Imports System.Net.Sockets
Imports ObbeLia

Public Class EmailTests
    <Fact>
    Public Sub Email_sends_the_selected_video_with_the_work_order_through_the_mail_server()
        UI.Run(Sub()
                   ' Mail arrives as files in this folder, which the server script receives as its
                   ' argument.
                   Dim mail = Path.GetFullPath("mail")
                   Directory.CreateDirectory(mail)
                   ' A 3000-byte video, named from the VIN and work order, is written to the
                   ' Videos folder.
                   Dim video = Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray()
                   File.WriteAllBytes("Videos/Video-VIN123WO77.avi", video)
                   Dim script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mailserver.sh")
                   ' The script runs under sh without the shell, so this process is the one killed
                   ' in Finally.
                   Using server = Process.Start(New ProcessStartInfo("sh", """" & script & """ """ & mail & """") With {.UseShellExecute = False})
                       Try
                           Dim clock = Stopwatch.StartNew()
                           ' Polls port 587 every 200 ms until a connection succeeds. After 20 s
                           ' the filter stops matching and the SocketException fails the test.
                           Do
                               Try
                                   Using probe As New TcpClient("127.0.0.1", 587)
                                   End Using
                                   Exit Do
                               Catch ex As SocketException When clock.ElapsedMilliseconds < 20000
                                   Threading.Thread.Sleep(200)
                               End Try
                           Loop
                           ' Points the application's mail host at the local server.
                           Global.ObbeLia.My.MySettings.Default("MailHost") = "localhost"
                           Dim main = Program.StartPaired(1)
                           ' The work order fields are filled in before the mail dialog opens,
                           ' because the dialog builds its subject and body from them.
                           Dim order = UI.Form(Of WorkOrderForm)()
                           order.TextBoxWorkOrder.Text = "WO77"
                           order.TextBoxDealer.Text = "Acme Motors"
                           order.TextBoxVIN.Text = "VIN123"
                           UI.When(Of FileListForm)(Sub(f)
                                                        ' The first file is the video. The first send, to a
                                                        ' malformed address, shows a message, and the second
                                                        ' send goes through.
                                                        f.ListViewFile.Items(0).Selected = True
                                                        UI.When(Of EmailForm)(Sub(m) Send(m, "not an address"))
                                                        f.ButtonEmail.PerformClick()
                                                        UI.When(Of EmailForm)(Sub(m) Send(m, "office@dealer.example"))
                                                        f.ButtonEmail.PerformClick()
                                                        f.ButtonExit.PerformClick()
                                                    End Sub)
                           main.ButtonSavedFiles.PerformClick()
                           Assert.Contains("not in the form required for an e-mail address", UI.Shown(0))
                           Assert.True(UI.Shown(1).EndsWith("|Email sent"), UI.Shown(1))
                           ' Exactly one message file must exist.
                           Dim message = File.ReadAllText(Directory.GetFiles(mail).Single())
                           Assert.Contains("Subject: Work Order: WO77", message)
                           Assert.Contains("To: office@dealer.example", message)
                           Assert.Contains("Dealer: Acme Motors", message)
                           Assert.Contains("VIN Number: VIN123", message)
                           Assert.Contains("Video-VIN123WO77.avi", message)
                           ' The attachment is Base64 broken by CRLF lines; removing them lets its
                           ' first 60 characters be found.
                           Assert.Contains(Convert.ToBase64String(video).Substring(0, 60), message.Replace(vbCrLf, ""))
                           ' The dialogs let go of the video.
                           File.Open("Videos/Video-VIN123WO77.avi", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
                       Finally
                           ' Runs even when an assertion has failed, so the server does not
                           ' outlive the test.
                           server.Kill()
                       End Try
                   End Using
               End Sub)
    End Sub

    Private Shared Sub Send(m As EmailForm, address As String)
        ' The dialog arrives with subject and body filled in from the work order, and the
        ' technician line is empty. OK answers the message shown by the send.
        Assert.Equal("Work Order: WO77", m.TextBoxSubject.Text)
        Assert.StartsWith("Dealer: Acme Motors" & vbNewLine & "Technician: " & vbNewLine & "VIN Number: VIN123", m.TextBoxBody.Text)
        m.TextBoxFrom.Text = "tech@garage.example"
        m.TextBoxTo.Text = address
        UI.Answer("OK")
        m.ButtonSend.PerformClick()
    End Sub
End Class
