' Lets the user email the video selected in FileListForm, with subject and body filled in from
' WorkOrderForm. On load, the selected file under .\Videos is opened as an attachment and every
' caption is set from MainForm.textLanguage in the configured language. Send builds an SMTP
' message from the text boxes, shows success or the exception text, then closes. Closing disposes
' the attachment, so it lives from Load until FormClosed.
Imports System.Net.Mail

Public Class EmailForm


    Public AttachmentFile As System.Net.Mail.Attachment

    Private Sub EmailForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An item must be selected in ListViewFile, or Item(0) throws. The path is relative to the
        ' current working directory.
        AttachmentFile = New System.Net.Mail.Attachment(".\Videos\" & FileListForm.ListViewFile.SelectedItems.Item(0).Text)
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 50)
        Me.LabelFrom.Text = MainForm.textLanguage(MainForm.configuration.lang, 133)
        Me.LabelTo.Text = MainForm.textLanguage(MainForm.configuration.lang, 134)
        Me.LabelSubject.Text = MainForm.textLanguage(MainForm.configuration.lang, 135)
        Me.LabelAttachedFileName.Text = MainForm.textLanguage(MainForm.configuration.lang, 136)
        Me.ButtonSend.Text = MainForm.textLanguage(MainForm.configuration.lang, 137)
        Me.ButtonCancel.Text = MainForm.textLanguage(MainForm.configuration.lang, 130)
        ' For example, the translated label, then ": ", then the work order number.
        Me.TextBoxSubject.Text = MainForm.textLanguage(MainForm.configuration.lang, 84) & ": " & WorkOrderForm.TextBoxWorkOrder.Text

        Me.LabelAttchedFileName.Text = FileListForm.ListViewFile.SelectedItems.Item(0).Text
        ' Each line is "label: value", in this order: dealer, tech, VIN, make, model, year and
        ' comments.
        Me.TextBoxBody.Text = MainForm.textLanguage(MainForm.configuration.lang, 127) & ": " & WorkOrderForm.TextBoxDealer.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 128) & ": " & WorkOrderForm.TextBoxTech.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 59) & ": " & WorkOrderForm.TextBoxVIN.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 60) & ": " & WorkOrderForm.TextBoxMake.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 61) & ": " & WorkOrderForm.TextBoxModel.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 62) & ": " & WorkOrderForm.TextBoxYear.Text & vbNewLine & MainForm.textLanguage(MainForm.configuration.lang, 63) & ": " & WorkOrderForm.TextBoxComments.Text
    End Sub

    
    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim client As New SmtpClient
            Dim message As New MailMessage
            client.Host = My.Settings.MailHost
            client.Port = 587
            client.Credentials = New System.Net.NetworkCredential("products@mailsender.example", My.Settings.MailPassword)
            client.EnableSsl = True
            message.From = New MailAddress(Me.TextBoxFrom.Text)
            ' A malformed address throws here and is caught below, so nothing is sent.
            message.To.Add(Me.TextBoxTo.Text)
            message.Subject = Me.TextBoxSubject.Text
            message.IsBodyHtml = False
            message.Body = Me.TextBoxBody.Text
            message.Attachments.Add(AttachmentFile)
            client.Send(message)
            MsgBox(MainForm.textLanguage(MainForm.configuration.lang, 139))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Both of these lines run after success or failure, so a failed send still closes the
        ' dialog.
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ' Sent or not, the video is let go when the dialog closes.
    Private Sub EmailForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        AttachmentFile.Dispose()
    End Sub
End Class
