' Manages the main window's audio devices, Bluetooth headsets and recording controls. SetUp
' creates a ZPlay player that takes the Bluetooth microphone as input and asks the user for an
' output through OutputForm. It then plays the live wave-in stream with the equalizer and FFT
' graph configured, and starts Timer_Master. The LED_ methods keep six channel LEDs, radio
' buttons, waveform colours and the channel label in step with each headset's entry in
' myDevicesInfo, which uses indexes 1 to 6. Discovery lists and pairs devices whose names contain
' "JSS". Stopping a recording closes Recordplayer and runs ffmpeg to join the recorded video and
' audio files.
Imports wcl
Imports System.Threading
Imports System.IO.Ports
Imports System
Imports System.Media
Imports System.Diagnostics
Imports ObbeLia.libZPlay

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the window to its idle state: the timestamp and VIN boxes and the Stop and Pause
    ''' buttons are hidden, and the controls used outside recording are enabled again. It then ends
    ''' Recordplayer and starts the muxing job.
    ''' </summary>
    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click

        Me.TextBoxDateTime.Visible = False
        Me.TextBoxVIN.Visible = False
        ButtonStop.Visible = False
        ButtonPause.Visible = False
        ButtonRecord.Enabled = True
        PanelRadioButtons.Enabled = True
        ButtonBluetooth.Enabled = True
        ButtonNormalize.Enabled = True
        ButtonSettings.Enabled = True
        ButtonEqulizer.Enabled = True
        ButtonView.Enabled = True
        ButtonChannel.Enabled = True
        ButtonSavedFiles.Enabled = True
        ButtonWorkOrder.Enabled = True
        ButtonLPView.Enabled = True
        ' Resetting to 0 makes the first Pause click of the next session pause rather than resume.
        pauseButtonStat = 0
        ' Playback is stopped before the player is closed.
        Recordplayer.StopPlayback()
        Recordplayer.Close()
        ' The running process is killed, and once it has exited the same Process object is set up
        ' again to run ffmpeg.
        proc.Kill()
        proc.WaitForExit()
        proc.StartInfo.FileName = Application.StartupPath & "\ffmpeg.exe"
        ' The VIN comes from WorkOrderForm with every double quote removed, so it cannot end the
        ' quoted output path in the argument string early.
        Dim VinText As String = WorkOrderForm.TextBoxVIN.Text.Replace("""", "")
        ' With NewFile "X" and VIN "ABC" this gives: -y -i .\Recordings\X.avi -i .\Recordings\X.wav
        ' -c:v copy -c:a copy ".\Videos\Video-ABCX.avi". Both streams are copied without
        ' re-encoding. The input paths are not quoted, so NewFile must hold no spaces. These paths
        ' are relative to the working directory, while ffmpeg.exe comes from the startup folder.
        proc.StartInfo.Arguments = "-y -i " + ".\Recordings\" + NewFile + ".avi " + "-i " + ".\Recordings\" + NewFile + ".wav" + " -c:v copy -c:a copy " + """.\Videos\" + "Video-" + VinText + NewFile + ".avi"""
        ' Redirecting standard input or output requires UseShellExecute to be False; otherwise
        ' Process.Start throws.
        proc.StartInfo.UseShellExecute = False
        proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        proc.StartInfo.RedirectStandardInput = True
        proc.StartInfo.RedirectStandardOutput = True
        proc.StartInfo.CreateNoWindow = True
        ' Start returns at once and nothing here waits for ffmpeg, so the output video may still
        ' be written after this handler returns.
        proc.Start()

    End Sub

    ''' <summary>
    ''' pauseButtonStat is a two-state flag where 0 means playing and 1 means paused. Each click
    ''' flips it, swaps the button image to show the action the next click will take, and stores the
    ''' matching localized message (entry 85 when pausing, 74 when resuming) in MessagePause.
    ''' </summary>
    Private Sub ButtonPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.Click
        If pauseButtonStat = 0 Then
            ButtonPause.Image = My.Resources.Resources.play
            pauseButtonStat = 1
            Recordplayer.PausePlayback()
            MessagePause = textLanguage(configuration.lang, 85)
        Else
            ButtonPause.Image = My.Resources.Resources.pause
            pauseButtonStat = 0
            Recordplayer.ResumePlayback()
            MessagePause = textLanguage(configuration.lang, 74)
        End If
    End Sub

    ''' <summary>
    ''' Passing True enables every listed control. Passing False disables all of them except
    ''' ButtonSettings, which stays enabled in both branches. The function has no As clause, so it
    ''' returns an Object, and that value is always 0.
    ''' </summary>
    Public Function ButtonSetUP(stat As Boolean)
        If stat = True Then
            ButtonNormalize.Enabled = True
            ButtonSettings.Enabled = True
            ButtonEqulizer.Enabled = True
            ButtonView.Enabled = True
            ButtonChannel.Enabled = True
            ButtonRecord.Enabled = True
            ButtonSavedFiles.Enabled = True
            ComboBoxGraph.Enabled = True
        Else
            ButtonNormalize.Enabled = False
            ButtonSettings.Enabled = True
            ButtonEqulizer.Enabled = False
            ButtonView.Enabled = False
            ButtonChannel.Enabled = False
            ButtonRecord.Enabled = False
            ButtonSavedFiles.Enabled = False
            ComboBoxGraph.Enabled = False
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Each call replaces player with a new ZPlay instance. It returns 0 when at least one input
    ''' and one output device exist and the player is set up. It returns 1 after a message box when
    ''' either count is zero, and in that case the timer and ConnectedAudioDevices are left
    ''' untouched.
    ''' </summary>
    Public Function SetUp()
        player = New ZPlay
        Dim DevName As String
        Dim i As Integer
        Dim InputCount = player.EnumerateWaveIn
        Dim OutputCount = player.EnumerateWaveOut
        Dim DevWaveIn As New TWaveInInfo
        Dim DevWaveOut As New TWaveOutInfo
        If InputCount > 0 And OutputCount > 0 Then
            ' The loop counts down, so the last match wins. InputDevice ends as the lowest index
            ' whose name contains both "Bluetooth Audio" and "Microphone". If nothing matches,
            ' InputDevice keeps whatever value it held before.
            For i = InputCount - 1 To 0 Step -1
                player.GetWaveInInfo(i, DevWaveIn)
                DevName = DevWaveIn.ProductName.ToString()
                If DevName.Contains("Bluetooth Audio") And DevName.Contains("Microphone") Then
                    InputDevice = i
                End If
            Next
            OutputForm.ComboBoxOutPutDevice.Items.Clear()
            ' Outputs are added in reverse order, so combo position k stands for device
            ' OutputCount-1-k.
            For i = OutputCount - 1 To 0 Step -1
                player.GetWaveOutInfo(i, DevWaveOut)
                DevName = DevWaveOut.ProductName.ToString()
                OutputForm.ComboBoxOutPutDevice.Items.Add(DevName)
            Next
            ' The dialog is modal, and SelectedOutputDevice is read only after it returns.
            OutputForm.ShowDialog(Me)

            player.SetWaveInDevice(InputDevice)

            ' This undoes the reversed listing. For example, with OutputCount 3, choosing combo
            ' item 0 gives 3-1-0 = 2, the last device the loop enumerated.
            player.SetWaveOutDevice(OutputCount - 1 - SelectedOutputDevice)

            ' The source is the wave-in stream at volume 100, so the chosen microphone is played
            ' straight to the chosen output rather than a file.
            player.OpenFile("wavein://volume=100;", TStreamFormat.sfAutodetect)

            player.StartPlayback()

            player.SetPlayerVolume(75, 75)

            player.EnableEqualizer(True)

            ConnectedAudioDevices = True

            ButtonSetUP(True)
            ' Timer_Master is started only here on the success path, ticking every 100 ms.
            Me.Timer_Master.Enabled = True
            Me.Timer_Master.Interval = 100
            Me.Timer_Master.Start()


            player.SetFFTGraphParam(TFFTGraphParamID.gpGraphType, 4)

            player.SetFFTGraphParam(TFFTGraphParamID.gpDecibelScaleVisible, -1)
            player.SetFFTGraphParam(TFFTGraphParamID.gpDecibelGridVisible, -1)

            ' Each of the nine bands gets 20000 minus 1000 times the stored band value for
            ' DeviceInUse. For example, a stored 5 gives 15000, 20 gives 0, and 0 gives 20000.
            player.SetEqualizerBandGain(0, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band0 * 1000))
            player.SetEqualizerBandGain(1, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band1 * 1000))
            player.SetEqualizerBandGain(2, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band2 * 1000))
            player.SetEqualizerBandGain(3, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band3 * 1000))
            player.SetEqualizerBandGain(4, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band4 * 1000))
            player.SetEqualizerBandGain(5, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band5 * 1000))
            player.SetEqualizerBandGain(6, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band6 * 1000))
            player.SetEqualizerBandGain(7, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band7 * 1000))
            player.SetEqualizerBandGain(8, 20000 - (myDevicesInfo(DeviceInUse).Equalizer_band8 * 1000))

        Else

            MessageBox.Show("No Input or Output devices were found, please contact your Administrator to resolve this issue.")
            Return 1
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Shows a channel as paired but not connected: its LED is turned off with a yellow off colour.
    ''' A string other than "CH 1" to "CH 6" changes nothing, and the function always returns 0.
    ''' </summary>
    Public Function LED_SetPair(ByVal LEDCH As String)
        Select Case LEDCH
            Case "CH 1"
                LedCh1.OffColor = Color.Yellow
                LedCh1.Value = False
            Case "CH 2"
                LedCh2.OffColor = Color.Yellow
                LedCh2.Value = False
            Case "CH 3"
                LedCh3.OffColor = Color.Yellow
                LedCh3.Value = False
            Case "CH 4"
                LedCh4.OffColor = Color.Yellow
                LedCh4.Value = False
            Case "CH 5"
                LedCh5.OffColor = Color.Yellow
                LedCh5.Value = False
            Case "CH 6"
                LedCh6.OffColor = Color.Yellow
                LedCh6.Value = False
        End Select
        Return 0

    End Function

    ''' <summary>
    ''' Channel "CH n" maps directly to myDevicesInfo(n). Besides turning its LED off in red and
    ''' unchecking its radio button, this marks that entry Off. The loop in ButtonBluetooth_Click
    ''' relies on that when it passes each entry's channel back here.
    ''' </summary>
    Public Function LED_SetUnPair(ByVal LEDCH As String)
        Select Case LEDCH
            Case "CH 1"
                LedCh1.OffColor = Color.Red
                myDevicesInfo(1).Status = deviceStatus.Off
                RadioButtonCH1.Checked = False
                LedCh1.Value = False
            Case "CH 2"
                LedCh2.OffColor = Color.Red
                myDevicesInfo(2).Status = deviceStatus.Off
                RadioButtonCH2.Checked = False
                LedCh2.Value = False
            Case "CH 3"
                LedCh3.OffColor = Color.Red
                myDevicesInfo(3).Status = deviceStatus.Off
                RadioButtonCH3.Checked = False
                LedCh3.Value = False
            Case "CH 4"
                LedCh4.OffColor = Color.Red
                myDevicesInfo(4).Status = deviceStatus.Off
                RadioButtonCH4.Checked = False
                LedCh4.Value = False
            Case "CH 5"
                LedCh5.OffColor = Color.Red
                myDevicesInfo(5).Status = deviceStatus.Off
                RadioButtonCH5.Checked = False
                LedCh5.Value = False
            Case "CH 6"
                LedCh6.OffColor = Color.Red
                myDevicesInfo(6).Status = deviceStatus.Off
                RadioButtonCH6.Checked = False
                LedCh6.Value = False
        End Select
        Return 0

    End Function

    ''' <summary>
    ''' Lights only the LED of the given channel and gives both waveform plots that channel's
    ''' colour: CH1 red, CH2 green, CH3 white, CH4 fuchsia, CH5 blue, CH6 yellow. The label shows
    ''' "CHn: " plus the channel name from ChannelsForm. An unknown string changes nothing.
    ''' </summary>
    Public Function LED_ConnectAudio(ByVal LEDCH As String)
        Select Case LEDCH
            Case "CH 1"
                LedCh1.Value = True
                LedCh2.Value = False
                LedCh3.Value = False
                LedCh4.Value = False
                LedCh5.Value = False
                LedCh6.Value = False
                WaveformPlotMaster.LineColor = Color.Red
                WaveformPlotDigital.LineToBaseColor = Color.Red

                ' String.Compare here is culture-aware and case-sensitive. If the channel text
                ' equals localized entry 44, the label is blanked. Any other text, for example
                ' "Front", gives "CH1: Front".
                If String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH1.Text) = 0 Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH1: " & ChannelsForm.TextBoxCH1.Text

                End If
            Case "CH 2"
                LedCh1.Value = False
                LedCh2.Value = True
                LedCh3.Value = False
                LedCh4.Value = False
                LedCh5.Value = False
                LedCh6.Value = False
                WaveformPlotMaster.LineColor = Color.Green
                WaveformPlotDigital.LineToBaseColor = Color.Green
                If 0 = String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH2.Text) Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH2: " & ChannelsForm.TextBoxCH2.Text
                End If
            Case "CH 3"
                LedCh1.Value = False
                LedCh2.Value = False
                LedCh3.Value = True
                LedCh4.Value = False
                LedCh5.Value = False
                LedCh6.Value = False
                WaveformPlotMaster.LineColor = Color.White
                WaveformPlotDigital.LineToBaseColor = Color.White
                If 0 = String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH3.Text) Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH3: " & ChannelsForm.TextBoxCH3.Text
                End If
            Case "CH 4"
                LedCh1.Value = False
                LedCh2.Value = False
                LedCh3.Value = False
                LedCh4.Value = True
                LedCh5.Value = False
                LedCh6.Value = False
                WaveformPlotMaster.LineColor = Color.Fuchsia
                WaveformPlotDigital.LineToBaseColor = Color.Fuchsia
                If 0 = String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH4.Text) Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH4: " & ChannelsForm.TextBoxCH4.Text
                End If
            Case "CH 5"
                LedCh1.Value = False
                LedCh2.Value = False
                LedCh3.Value = False
                LedCh4.Value = False
                LedCh5.Value = True
                LedCh6.Value = False
                WaveformPlotMaster.LineColor = Color.Blue
                WaveformPlotDigital.LineToBaseColor = Color.Blue
                If 0 = String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH5.Text) Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH5: " & ChannelsForm.TextBoxCH5.Text
                End If
            Case "CH 6"
                LedCh1.Value = False
                LedCh2.Value = False
                LedCh3.Value = False
                LedCh4.Value = False
                LedCh5.Value = False
                LedCh6.Value = True
                WaveformPlotMaster.LineColor = Color.Yellow
                WaveformPlotDigital.LineToBaseColor = Color.Yellow
                If 0 = String.Compare(textLanguage(configuration.lang, 44), ChannelsForm.TextBoxCH6.Text) Then
                    LabelChannel.Text = ""
                Else
                    LabelChannel.Text = "CH6: " & ChannelsForm.TextBoxCH6.Text
                End If
        End Select
        Return 0
    End Function

    Private Sub ButtonChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChannel.Click
        ChannelsForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' CurDevice counts every connection attempt that finishes. CurClient counts only those
    ''' reporting WCL_E_SUCCESS, so a failed connect advances the device index without taking a
    ''' client slot.
    ''' </summary>
    Private Sub HFP_OnConnect(sender As Object, e As wclConnectEventArgs)
        If e.Error = wclErrors.WCL_E_SUCCESS Then
            CurDevice = CurDevice + 1
            CurClient = CurClient + 1
        Else
            CurDevice = CurDevice + 1
        End If

        If (CurDevice >= Devices.Count) Or (CurClient > MaxClients) Then
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' All disconnect handling is delegated to Check_OnDisconnect.
    ''' </summary>
    Private Sub HFP_OnDisconnect(sender As Object, e As EventArgs)
        Check_OnDisconnect()
    End Sub

    ''' <summary>
    ''' Fills BluetoothForm's list with discovered devices whose names contain "JSS" and pairs each
    ''' one. An empty result shows message 87 and then also message 89, because DeviceFound stays
    ''' False. A Nothing list returns early and leaves the Discover button colour and info label as
    ''' they were.
    ''' </summary>
    Private Sub Discovery_OnDiscoveryComplete(ByVal sender As Object, ByVal e As wcl.wclBluetoothDiscoveryCompleteEventArgs) Handles Discovery.OnDiscoveryComplete
        Dim i As Integer
        Dim Item As ListViewItem
        Dim Name As String
        Dim DeviceFound As Boolean = False
        ' TypeName gives "Nothing" for a null reference, so this test detects a missing device
        ' list.
        If TypeName(e.Devices) = TypeName(Nothing) Then
            Exit Sub
        Else
            If e.Devices.Count = 0 Then
                MessageBox.Show(textLanguage(configuration.lang, 87))
            Else
                ' Devices receives the full discovery list, matches or not, and HFP_OnConnect
                ' compares CurDevice against its count.
                Devices.Assign(e.Devices)
                For i = 0 To e.Devices.Count - 1
                    Name = ""
                    e.Devices.Item(i).GetName(e.Radio, Name)
                    ' Contains is case-sensitive, so a name such as "jss" does not match.
                    If Name.Contains("JSS") Then
                        Item = BluetoothForm.ListViewDevices.Items.Add(e.Devices.Item(i).Address)

                        Name = ""
                        e.Devices.Item(i).GetName(e.Radio, Name)
                        Item.SubItems.Add(Name)


                        Item.SubItems.Add(textLanguage(configuration.lang, 88))
                        ' Pairing uses the form's Radio field, not e.Radio, which was used to read
                        ' the name.
                        e.Devices.Item(i).Pair(Radio)
                        DeviceFound = True
                    End If

                Next
            End If
            If DeviceFound = False Then
                MessageBox.Show(textLanguage(configuration.lang, 89))
            Else
                BluetoothForm.ButtonConnect.Enabled = True
            End If
            ' Resets the Discover button colour and clears the info label once results are
            ' handled, whether or not a match was found.
            BluetoothForm.ButtonDiscover.BackColor = SystemColors.Control
            BluetoothForm.LabelInfo.Text = ""
        End If

    End Sub

    Private Sub ButtonSavedFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSavedFiles.Click
        FileListForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The master timer is disabled and playback stopped before headsets are disconnected. Each
    ''' slot from 1 to MaxClients whose status is not Off is disconnected and shown as unpaired
    ''' before the Bluetooth dialog opens modally.
    ''' </summary>
    Private Sub ButtonBluetooth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBluetooth.Click

        Timer_Master.Enabled = False
        player.StopPlayback()

        For i = 1 To MaxClients
            If Not myDevicesInfo(i).Status = deviceStatus.Off Then
                HFP(i).Disconnect()
                LED_SetUnPair(myDevicesInfo(i).channel)
            End If
        Next
        BluetoothForm.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' The Shown event fires the first time the form is displayed, so Connect_Devices runs once the
    ''' window is visible rather than during construction.
    ''' </summary>
    Private Sub MainForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Connect_Devices()
    End Sub
End Class
