' Lists the files in the video folder and lets the user email, open, rename or delete the selected
' one, rebuilding the list from the folder after each rename or delete. Opening a file first stops
' the main form's timer and player and disconnects every HFP channel, and a flag records this so
' that Exit reconnects the devices through MainForm.Connect_Devices. Captions come from
' MainForm.textLanguage for the configured language.
Imports System.IO

Public Class FileListForm
    Public Const WorkingDir As String = ".\Recordings\"  'working directory for all recording files
    Public Const VideoDir As String = ".\Videos\"  'working directory for all video files
    ''' <summary>
    ''' Set by Play and read by Exit to decide whether devices must be reconnected.
    ''' </summary>
    Dim playButton As Boolean

    Private Sub FileListForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The relative path resolves against the process's current directory, and GetFiles throws
        ' if the folder does not exist.
        Dim DirectoryX As New DirectoryInfo(VideoDir)
        Dim files() As FileInfo
        files = DirectoryX.GetFiles()

        ' Reset on each load, so only a Play during this showing triggers a reconnect on Exit.
        playButton = False

        ListViewFile.Items.Clear()
        For Each file As FileInfo In files
            ListViewFile.Items.Add(file.Name)
        Next

        'Assign language to buttons and ListViewFile
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 49)
        ButtonEmail.Text = MainForm.textLanguage(MainForm.configuration.lang, 50)
        ButtonPlay.Text = MainForm.textLanguage(MainForm.configuration.lang, 51)
        ButtonFile.Text = MainForm.textLanguage(MainForm.configuration.lang, 52)
        ButtonDelete.Text = MainForm.textLanguage(MainForm.configuration.lang, 53)
        ButtonExit.Text = MainForm.textLanguage(MainForm.configuration.lang, 54)
        ListViewFile.Columns(0).Text = MainForm.textLanguage(MainForm.configuration.lang, 125)
    End Sub


    Private Sub ButtonEmail_Click(sender As Object, e As EventArgs) Handles ButtonEmail.Click
        If ListViewFile.SelectedItems.Count > 0 Then
            ' The selection is kept while the modal email dialog is open.
            EmailForm.ShowDialog(Me)
        Else
            MsgBox(MainForm.textLanguage(MainForm.configuration.lang, 140))
        End If
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        Dim DirectoryX As New DirectoryInfo(VideoDir)
        Dim fileList() As FileInfo
        fileList = DirectoryX.GetFiles()

        If ListViewFile.SelectedItems.Count > 0 Then  'check that file was selected
            If DialogResult.Yes = MessageBox.Show("Are you sure you want to delete the selected file?", " User Information", MessageBoxButtons.YesNo) Then
                ' Only the first selected item is deleted; VideoDir already ends in a backslash,
                ' so plain concatenation forms the full path.
                File.Delete(VideoDir + ListViewFile.SelectedItems(0).Text)  'delete selected file
                ListViewFile.Items.Clear() 'clear files from listfileview
                fileList = DirectoryX.GetFiles()

                For Each file As FileInfo In fileList  'update listfileview with new list of files
                    ListViewFile.Items.Add(file.Name)
                Next
            End If
            ' Runs whether or not the deletion was confirmed.
            ListViewFile.SelectedItems.Clear() 'clear selected
        Else
            MessageBox.Show("No file was selected")
        End If
    End Sub

    Private Sub ButtonPlay_Click(sender As Object, e As EventArgs) Handles ButtonPlay.Click
        Dim process As System.Diagnostics.Process
        process = New System.Diagnostics.Process

        ' These steps run even with nothing selected, so Exit still reconnects afterwards.
        playButton = True
        MainForm.Timer_Master.Enabled = False

        MainForm.player.StopPlayback()    'close .WAV file in order to delete it
        MainForm.player.Close()

        If ListViewFile.SelectedItems.Count > 0 Then  'play selected file
            ' Channels are numbered from 1 through MaxClients inclusive.
            For channel = 1 To MainForm.MaxClients
                MainForm.HFP(channel).Disconnect()
            Next


            process.StartInfo.FileName = VideoDir + ListViewFile.SelectedItems(0).Text
            ' Shell execution opens the file with the program associated with its extension, so a
            ' video opens in the default player.
            process.StartInfo.UseShellExecute = True
            process.StartInfo.RedirectStandardOutput = False
            Try
                process.Start()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' Only the Process object is released; the program it started keeps running.
            process.Dispose()
            ListViewFile.SelectedItems.Clear() 'clear selected

        Else
            MessageBox.Show("No file was selected")
        End If
    End Sub

    Private Sub ButtonFile_Click(sender As Object, e As EventArgs) Handles ButtonFile.Click
        Dim DirectoryX As New DirectoryInfo(VideoDir)
        Dim files() As FileInfo

        files = DirectoryX.GetFiles()

        If ListViewFile.SelectedItems.Count > 0 Then
            Dim answer As String = InputBox("Enter new file name", "User Input")
            ' InputBox returns an empty string when cancelled, so Cancel skips the rename.
            If answer <> "" Then
                ' RenameFile takes a bare name, not a path, and throws if a file with that name
                ' already exists; its message is then shown.
                Try
                    My.Computer.FileSystem.RenameFile(VideoDir + ListViewFile.SelectedItems(0).Text, answer)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' The list is rebuilt even when the rename failed, so it always matches the
                ' folder.
                ListViewFile.Items.Clear()
                files = DirectoryX.GetFiles()

                For Each file As FileInfo In files
                    ListViewFile.Items.Add(file.Name)
                Next
            End If
        Else
            MessageBox.Show("No file was selected")
        End If
    End Sub

    Private Sub ButtonExit_Click(sender As Object, e As EventArgs) Handles ButtonExit.Click
        Me.Cursor = Cursors.WaitCursor
        ' Hiding first removes the form from view while a reconnect, which may take time, runs
        ' under the wait cursor.
        Me.Hide()
        If playButton = True Then
            MainForm.Connect_Devices()
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
