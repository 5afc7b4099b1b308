' Edits values held on MainForm and its audio player: the sampling timer interval, an offset
' stored as left and right volume, player volume, interface language and equalizer bands. Each
' slider's ValueChanged handler pushes its value straight to MainForm or the player, so the reset
' buttons and Load work just by assigning slider values. Load reads the current state back from
' MainForm, from the player and from the sample-rate label text. Every shown string comes from
' MainForm.textLanguage, indexed by configuration.lang and a fixed message number. A language
' change rewrites the config file and relabels this form and the six channel text boxes.
Imports System.IO
Imports System.Text

''' <summary>
''' Works on MainForm, ChannelsForm and EqualizerForm through their default instances, so it changes
''' the same form objects that are shown elsewhere in the program.
''' </summary>
Public Class SettingsForm

    Private Sub ButtonRefreshReset_Click(sender As Object, e As EventArgs) Handles ButtonRefreshReset.Click
        ' Assigning the slider runs SlideRefresh_ValueChanged only when the value actually
        ' changes; that handler then sets the timer interval to 100 and the sample-rate label to
        ' "100ms".
        SlideRefresh.Value = 100
    End Sub
    Private Sub ButtonOffsetReset_Click(sender As Object, e As EventArgs) Handles ButtonOffsetReset.Click
        ' Through SlideOffset_ValueChanged, 0 is written to both MainForm.LeftVolume and
        ' MainForm.RightVolume.
        SlideOffset.Value = 0
    End Sub
    Private Sub ButtonVolumeReset_Click(sender As Object, e As EventArgs) Handles ButtonVolumeReset.Click
        ' Through SlideVolume_ValueChanged, 50 reaches the player as both the left and the right
        ' volume.
        SlideVolume.Value = 50
    End Sub
    Private Sub SlideRefresh_ValueChanged(sender As Object, e As EventArgs) Handles SlideRefresh.ValueChanged
        LabelRefesh.Text = SlideRefresh.Value
        ' The timer interval in milliseconds equals the slider value; a Windows Forms Timer
        ' rejects intervals below 1, so the slider's minimum has to stay at 1 or more.
        MainForm.Timer_Master.Interval = SlideRefresh.Value
        ' This label is the only place SettingsForm_Load reads the interval back from, so the
        ' number-plus-"ms" format has to match the trimming done there.
        MainForm.LabelSampleRate.Text = SlideRefresh.Value.ToString() + "ms"
    End Sub
    Private Sub ButtonHelp_MouseHover(sender As Object, e As EventArgs) Handles ButtonHelp.MouseHover
        ' Tooltip texts are fixed message numbers in the textLanguage table: 109 help, 110 info,
        ' 111 offset reset, 112 refresh reset, 113 volume reset, 114 language.
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 109), ButtonHelp)
    End Sub
    Private Sub ButtonInfo_MouseHover(sender As Object, e As EventArgs) Handles ButtonInfo.MouseHover
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 110), ButtonInfo)
    End Sub
    Private Sub ButtonOffsetReset_MouseHover(sender As Object, e As EventArgs) Handles ButtonOffsetReset.MouseHover
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 111), ButtonOffsetReset)
    End Sub
    Private Sub ButtonVolumeReset_MouseHover(sender As Object, e As EventArgs) Handles ButtonVolumeReset.MouseHover
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 113), ButtonVolumeReset)
    End Sub
    Private Sub ButtonRefreshReset_MouseHover(sender As Object, e As EventArgs) Handles ButtonRefreshReset.MouseHover
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 112), ButtonRefreshReset)
    End Sub
    Private Sub ComboBoxLanguage_MouseHover(sender As Object, e As EventArgs) Handles ComboBoxLanguage.MouseHover
        ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 114), ComboBoxLanguage)
    End Sub
    Private Sub SlideOffset_ValueChanged(sender As Object, e As EventArgs) Handles SlideOffset.ValueChanged
        LabelOffset.Text = SlideOffset.Value
        ' The same offset goes to both channels, and Load restores the slider from LeftVolume
        ' alone, so the two fields are expected to stay equal.
        MainForm.LeftVolume = SlideOffset.Value
        MainForm.RightVolume = SlideOffset.Value
    End Sub
    Private Sub SlideVolume_ValueChanged(sender As Object, e As EventArgs) Handles SlideVolume.ValueChanged
        LabelVolume.Text = SlideVolume.Value
        ' Left and right get the same value, so any difference between the player's channels is
        ' replaced as soon as this handler runs.
        MainForm.player.SetPlayerVolume(SlideVolume.Value, SlideVolume.Value)
    End Sub
    ''' <summary>
    ''' Labels are localized before the values are loaded. Setting ComboBoxLanguage.SelectedIndex
    ''' fires SelectedIndexChanged whenever the index changes; that handler leaves the current
    ''' language as it is.
    ''' </summary>
    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled by GetPlayerVolume; only the left value is used, to position the volume slider.
        Dim tempLeft As Integer
        Dim tempRight As Integer

        ' Labels are taken from the table for the stored language index; the same set of
        ' assignments is repeated in ComboBoxLanguage_SelectedIndexChanged and both must be kept
        ' in step.
        ButtonCal.Text = MainForm.textLanguage(MainForm.configuration.lang, 141)
        ButtonFactoryReset.Text = MainForm.textLanguage(MainForm.configuration.lang, 144)

        'Lang
        Label6.Text = MainForm.textLanguage(MainForm.configuration.lang, 114)

        'Refresh
        Label1.Text = MainForm.textLanguage(MainForm.configuration.lang, 106)

        'Offset
        Label3.Text = MainForm.textLanguage(MainForm.configuration.lang, 107)

        'Volume
        Label5.Text = MainForm.textLanguage(MainForm.configuration.lang, 108)

        'Title
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 79)

        'Language Box
        ComboBoxLanguage.SelectedIndex = MainForm.configuration.lang
        MainForm.player.GetPlayerVolume(tempLeft, tempRight)
        ' When the value differs from the slider's current one, ValueChanged fires and sends this
        ' left volume back to the player for both channels.
        SlideVolume.Value = tempLeft
        ' Trim strips any leading or trailing 'm' and 's' characters, so "250ms" becomes "250",
        ' which the implicit conversion turns into Integer 250. A text that is not numeric after
        ' trimming makes the conversion throw during Load.
        SlideRefresh.Value = MainForm.LabelSampleRate.Text.ToString.Trim("ms".ToCharArray())
        ' Assigning the slider can run SlideOffset_ValueChanged, which writes LeftVolume to
        ' RightVolume as well.
        SlideOffset.Value = MainForm.LeftVolume
    End Sub
    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles ButtonInfo.Click


        ' The Process object only carries the start settings. Disposing it after Start releases
        ' this handle, while the opened program keeps running.
        Dim myProcess As System.Diagnostics.Process = New System.Diagnostics.Process()

        ' The relative name is opened through the shell with the program associated with the file
        ' type. When Process.Start throws, as it does for a file missing from the working
        ' directory, its message is shown.
        myProcess.StartInfo.FileName = "info.html"
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.RedirectStandardOutput = False

        Try
            myProcess.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        myProcess.Dispose()
    End Sub
    Private Sub ButtonHelp_Click(sender As Object, e As EventArgs) Handles ButtonHelp.Click

        Dim myProcess As System.Diagnostics.Process = New System.Diagnostics.Process()

        ' The same pattern as ButtonInfo_Click but with a different document; a failed start only
        ' shows the exception text and changes nothing else.
        myProcess.StartInfo.FileName = "help.mht"
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.RedirectStandardOutput = False

        Try
            myProcess.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        myProcess.Dispose()
    End Sub

    Private Sub ComboBoxLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxLanguage.SelectedIndexChanged
        ' Load shows the current language, which changes nothing, so the channel names stay.
        If ComboBoxLanguage.SelectedIndex = MainForm.configuration.lang Then Exit Sub

        Try
            ' The new index is stored before any file work. If a file step throws, the in-memory
            ' language has already changed, while the labels below keep their old text until the
            ' form is reloaded.
            MainForm.configuration.lang = ComboBoxLanguage.SelectedIndex

            ' File.Delete does nothing for a missing file, and FileMode.Create would truncate an
            ' existing one anyway. Afterwards the config file holds only the language index on one
            ' line, for example "2".
            File.Delete(MainForm.configFile)
            Dim fs1 As New FileStream(MainForm.configFile, FileMode.Create, FileAccess.Write)
            Dim writer As New StreamWriter(fs1)

            writer.WriteLine(MainForm.configuration.lang)
            ' Closing the writer flushes the text and also closes fs1, so the file is not left
            ' open.
            writer.Close()

            'Lang
            Label6.Text = MainForm.textLanguage(MainForm.configuration.lang, 114)

            'Refresh
            Label1.Text = MainForm.textLanguage(MainForm.configuration.lang, 106)

            'Offset
            Label3.Text = MainForm.textLanguage(MainForm.configuration.lang, 107)

            'Volume
            Label5.Text = MainForm.textLanguage(MainForm.configuration.lang, 108)

            'Title
            Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 79)

            ButtonCal.Text = MainForm.textLanguage(MainForm.configuration.lang, 141)
            ButtonFactoryReset.Text = MainForm.textLanguage(MainForm.configuration.lang, 144)

            ' All six channel names revert to default text 44 in the new language, which replaces
            ' any names entered in ChannelsForm.
            ChannelsForm.TextBoxCH1.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            ChannelsForm.TextBoxCH2.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            ChannelsForm.TextBoxCH3.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            ChannelsForm.TextBoxCH4.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            ChannelsForm.TextBoxCH5.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            ChannelsForm.TextBoxCH6.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ButtonCal_Click(sender As Object, e As EventArgs) Handles ButtonCal.Click
        ' Settings closes before calibration opens. ShowDialog does not return until the
        ' calibration window (the equalizer) closes.
        Me.Close()
        EqualizerForm.ShowDialog(Me)
    End Sub

    Private Sub ButtonFactoryReset_Click(sender As Object, e As EventArgs) Handles ButtonFactoryReset.Click

        ' The range runs from 0 to MaxClients inclusive, so it covers MaxClients + 1 entries; a
        ' device whose Status is Off keeps its stored bands.
        For j As Integer = 0 To MainForm.MaxClients
            If MainForm.myDevicesInfo(j).Status <> MainForm.deviceStatus.Off Then
                ' 20 is the band value that gives zero gain in the player formula used below.
                MainForm.myDevicesInfo(j).Equalizer_band0 = 20
                MainForm.myDevicesInfo(j).Equalizer_band1 = 20
                MainForm.myDevicesInfo(j).Equalizer_band2 = 20
                MainForm.myDevicesInfo(j).Equalizer_band3 = 20
                MainForm.myDevicesInfo(j).Equalizer_band4 = 20
                MainForm.myDevicesInfo(j).Equalizer_band5 = 20
                MainForm.myDevicesInfo(j).Equalizer_band6 = 20
                MainForm.myDevicesInfo(j).Equalizer_band7 = 20
                MainForm.myDevicesInfo(j).Equalizer_band8 = 20
            End If

        Next
            ' Only the first lit LED, checked from channel 1 to 6, has its bands sent to the
            ' player, and LedChN reads myDevicesInfo(N). With no LED lit, the player's equalizer
            ' is left unchanged.
            If MainForm.LedCh1.Value = True Then

                ' Gain is 20000 - band * 1000: band 20 gives 0, band 15 gives 5000 and band 25
                ' gives -5000. After the reset, all nine bands of a device that is not Off are 20,
                ' so every gain becomes 0; a device that is Off sends its stored bands unchanged.
                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(1).Equalizer_band8 * 1000))

            ElseIf MainForm.LedCh2.Value = True Then

                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(2).Equalizer_band8 * 1000))

            ElseIf MainForm.LedCh3.Value = True Then

                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(3).Equalizer_band8 * 1000))

            ElseIf MainForm.LedCh4.Value = True Then

                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(4).Equalizer_band8 * 1000))

            ElseIf MainForm.LedCh5.Value = True Then

                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(5).Equalizer_band8 * 1000))

            ElseIf MainForm.LedCh6.Value = True Then

                MainForm.player.SetEqualizerBandGain(0, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band0 * 1000))
                MainForm.player.SetEqualizerBandGain(1, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band1 * 1000))
                MainForm.player.SetEqualizerBandGain(2, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band2 * 1000))
                MainForm.player.SetEqualizerBandGain(3, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band3 * 1000))
                MainForm.player.SetEqualizerBandGain(4, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band4 * 1000))
                MainForm.player.SetEqualizerBandGain(5, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band5 * 1000))
                MainForm.player.SetEqualizerBandGain(6, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band6 * 1000))
                MainForm.player.SetEqualizerBandGain(7, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band7 * 1000))
                MainForm.player.SetEqualizerBandGain(8, 20000 - (MainForm.myDevicesInfo(6).Equalizer_band8 * 1000))

            End If
        ' The confirmation text 145 is shown every time, whether or not any device was reset or
        ' any gain was sent.
        MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 145))
    End Sub

End Class
