''' <summary>
''' Lets the user pick an output device and passes its combo box index to
''' MainForm.SelectedOutputDevice, keeping the dialog open until something is chosen.
''' </summary>
Public Class OutputForm
    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOK.Click
        Dim selectedDevice As Integer = ComboBoxOutPutDevice.SelectedIndex
        ' The index is stored before the check, so MainForm holds -1 while nothing is selected.
        MainForm.SelectedOutputDevice = selectedDevice

        If selectedDevice = -1 Then
            MessageBox.Show("Nothing was chosen, please try again.", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Else
            Me.Close()
        End If

    End Sub

    Private Sub OutputForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Captions come from MainForm.textLanguage for the configured language, using entries 102,
        ' 103 and 132.
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 102)

        TextBoxAudio.Text = MainForm.textLanguage(MainForm.configuration.lang, 103)
        ButtonOK.Text = MainForm.textLanguage(MainForm.configuration.lang, 132)
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
