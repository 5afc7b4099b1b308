' Switches the active audio channel between hands-free devices, samples the player's VU levels on
' a timer to drive the level labels, meter, plots, FFT box, waterfall and scope, and toggles the
' form between a wide and a stacked layout. The channel handlers share DeviceInUse, myDevicesInfo
' and HFP. The outgoing device's audio is disconnected and marked Mute before DeviceInUse is
' reassigned, and then the new device is connected and marked Un_Mute. Timer_Master_Tick fills the
' ring buffers val and AvgVal through Reading and AvgReading, and it ends each tick with
' Check_OnDisconnect. DisplayView flips LPView, so each call alternates between the two layouts.
Imports NationalInstruments


Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives one point per timer tick on channel 0, the same Average value that the labels show.
    ''' </summary>
    Private WithEvents Scope As Mitov.PlotLab.Scope
    ''' <summary>
    ''' Receives a 513-entry row on each timer tick, with every entry set to that tick's Average.
    ''' </summary>
    Private WithEvents Waterfall As Mitov.PlotLab.Waterfall

        ''' <summary>
        ''' Switches audio to channel 4, and does nothing while DeviceInUse is 0 or already 4. If
        ''' channel 4 is Off, the user is asked first, and only a Yes reconnects it through
        ''' Re_Connect_Device before its audio is opened. Otherwise the handler goes straight to
        ''' ConnectAudio.
        ''' </summary>
        Public Sub RadioButtonCH4_Click(sender As Object, e As EventArgs) Handles RadioButtonCH4.Click
            If ((DeviceInUse <> 0) And ((DeviceInUse <> 4))) Then
                If (myDevicesInfo(4).Status = deviceStatus.Off) Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 120), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                        ' Must run before DeviceInUse is reassigned, because HFP(DeviceInUse)
                        ' still refers to the outgoing device here.
                        HFP(DeviceInUse).DisconnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                        DeviceInUse = 4
                        ' Runs only in the Off branch, so the device is reconnected before
                        ' ConnectAudio is asked of it.
                        Re_Connect_Device(DeviceInUse)
                        HFP(DeviceInUse).ConnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                        LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                        ' Appending a 0 and then a 120 sample to both plots draws a full-range
                        ' spike that marks the moment of the switch in the trace.
                        WaveformPlotMaster.PlotYAppend(0)
                        WaveformPlotDigital.PlotYAppend(0)
                        WaveformPlotMaster.PlotYAppend(120)
                        WaveformPlotDigital.PlotYAppend(120)
                        ' Reloads all nine bands from the new device's stored settings. Each gain
                        ' is 20000 minus the stored value times 1000, so a stored 5 gives 15000
                        ' and a stored 20 gives 0.
                        player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                        player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                        player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                        player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                        player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                        player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                        player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                        player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                        player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
                    Else
                        ' On No, the prompt text is shown again in a plain box, and the current
                        ' device stays active and unmuted.
                        MessageBox.Show(textLanguage(configuration.lang, 120))
                    End If
                Else
                    ' Channel 4 is not Off, so it is switched to without reconnecting.
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                    ' From here on, HFP(DeviceInUse) and myDevicesInfo(DeviceInUse) refer to
                    ' channel 4.
                    DeviceInUse = 4
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0)
                    WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120)
                    WaveformPlotDigital.PlotYAppend(120)
                    player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                    player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                    player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                    player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                    player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                    player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                    player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                    player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                    player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
                End If
            End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the channel 4 handler, for channel 5 with prompt text 121.
    ''' </summary>
    Public Sub RadioButtonCH5_Click(sender As Object, e As EventArgs) Handles RadioButtonCH5.Click
        If ((DeviceInUse <> 0) And ((DeviceInUse <> 5))) Then
            If (myDevicesInfo(5).Status = deviceStatus.Off) Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 121), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                        HFP(DeviceInUse).DisconnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                        DeviceInUse = 5
                        Re_Connect_Device(DeviceInUse)
                        HFP(DeviceInUse).ConnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                        LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                        WaveformPlotMaster.PlotYAppend(0)
                        WaveformPlotDigital.PlotYAppend(0)
                        WaveformPlotMaster.PlotYAppend(120)
                        WaveformPlotDigital.PlotYAppend(120)
                        player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                        player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                        player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                        player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                        player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                        player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                        player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                        player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                        player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
                    Else
                        ' On No, channel 5 is not touched and the current device keeps its audio.
                        MessageBox.Show(textLanguage(configuration.lang, 121))
                    End If
                Else
                    HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                DeviceInUse = 5
                    HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)
                player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the channel 4 handler, for channel 6 with prompt text 122.
    ''' </summary>
    Public Sub RadioButtonCH6_Click(sender As Object, e As EventArgs) Handles RadioButtonCH6.Click
        If ((DeviceInUse <> 0) And ((DeviceInUse <> 6))) Then
            If (myDevicesInfo(6).Status = deviceStatus.Off) Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 122), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                        HFP(DeviceInUse).DisconnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                        DeviceInUse = 6
                        Re_Connect_Device(DeviceInUse)
                        HFP(DeviceInUse).ConnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                        LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                        WaveformPlotMaster.PlotYAppend(0)
                        WaveformPlotDigital.PlotYAppend(0)
                        WaveformPlotMaster.PlotYAppend(120)
                        WaveformPlotDigital.PlotYAppend(120)
                        player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                        player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                        player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                        player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                        player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                        player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                        player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                        player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                        player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
                    Else
                        MessageBox.Show(textLanguage(configuration.lang, 122))
                    End If
                Else
                    HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                DeviceInUse = 6
                    HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)
                player.SetEqualizerBandGain(0, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band0) * 1000)
                player.SetEqualizerBandGain(1, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band1) * 1000)
                player.SetEqualizerBandGain(2, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band2) * 1000)
                player.SetEqualizerBandGain(3, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band3) * 1000)
                player.SetEqualizerBandGain(4, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band4) * 1000)
                player.SetEqualizerBandGain(5, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band5) * 1000)
                player.SetEqualizerBandGain(6, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band6) * 1000)
                player.SetEqualizerBandGain(7, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band7) * 1000)
                player.SetEqualizerBandGain(8, 20000 - CDbl(myDevicesInfo(DeviceInUse).Equalizer_band8) * 1000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to channel 7 without a prompt. If channel 7 is Off, a fixed English message is
    ''' shown and nothing changes. Unlike the channel 4 to 6 handlers, it does not reload the
    ''' equalizer.
    ''' </summary>
    Private Sub RadioButtonMIC_Click(sender As Object, e As EventArgs)
        If Not DeviceInUse = 0 Then
            If (myDevicesInfo(7).Status = deviceStatus.Off) Then
                MessageBox.Show("Channel 7 BBluetooth Device is not available")
            Else
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                DeviceInUse = 7
                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on each Timer_Master tick. It takes one VU reading, stores it in two ring buffers, and
    ''' derives a short-window level plus a long-window average and peak. It converts these with 20
    ''' times the natural log and pushes the results to every display.
    ''' </summary>
    Private Sub Timer_Master_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Master.Tick
        Dim AvgReadingData As Integer
        Dim AvgPreviousData As Integer
        Dim averageDb As Integer
        Dim AveragReadingMAX As Integer
        Dim AveragReadingSUM As Integer = 0
        Dim l As Integer = 0
        Dim r As Integer = 0
        Dim pointer As Integer
        Dim Average As Integer
        Dim peakDb As Integer
        Dim i As Integer
        pointer = 0
        AveragReadingMAX = 0
        ' Reading and AvgReading are raised before the write and reset after it. So val is filled
        ' at 1..SampleCount and AvgVal at 1..AvgSampleCount, and index 0 is never written.
        Reading = Reading + 1
        AvgReading = AvgReading + 1
        player.GetVUData(l, r)
        ' Each side's reading is offset by its stored volume, and the two are averaged. For
        ' example, l=60, LeftVolume=10, r=50, RightVolume=0 gives (50+50)/2 = 50. CInt rounds a
        ' half to the even neighbour.
        val(Reading) = CInt(((l - LeftVolume) + (r - RightVolume)) / 2)
        AvgVal(AvgReading) = CInt(((l - LeftVolume) + (r - RightVolume)) / 2)
        ' Resetting after the write keeps the index within 1..SampleCount, and the next tick
        ' raises Reading back to 1.
        If Reading = SampleCount Then
            Reading = 0
        End If
        If AvgReading = AvgSampleCount Then
            AvgReading = 0
        End If
        ' Sums the whole buffer on every tick, so until SampleCount readings have been taken in
        ' this run, slots not yet written this run also count toward the average.
        For pointer = 1 To SampleCount
            AveragReadingSUM = val(pointer) + AveragReadingSUM
        Next
        ' The division gives a Double, which CInt rounds to the nearest whole number.
        AvgReadingData = CInt(AveragReadingSUM / SampleCount)
        ' Clamped to 1..120 so the log below is defined. The resulting Average ranges from 0 (for
        ' 1) to 96 (20 × ln 120 ≈ 95.75).
        If (AvgReadingData <= 0) Then
            AvgReadingData = 1
        End If
        If (AvgReadingData > 120) Then
            AvgReadingData = 120
        End If
        AveragReadingSUM = 0
        ' The long window yields both the mean and the largest single reading, which feed the Avg
        ' and Peak labels.
        For pointer = 1 To AvgSampleCount
            AveragReadingSUM = AvgVal(pointer) + AveragReadingSUM
            If AvgVal(pointer) > AveragReadingMAX Then
                AveragReadingMAX = AvgVal(pointer)
            End If
        Next

        AvgPreviousData = CInt(AveragReadingSUM / AvgSampleCount)
        ' Floored at 1 but not capped at 120, unlike the short-window value, so averageDb can
        ' exceed 96.
        If (AvgPreviousData <= 0) Then
            AvgPreviousData = 1
        End If

        ' A maximum of 0 or below, for example when every reading is negative, becomes 1. This
        ' keeps Math.Log away from zero or negative input, whose -Infinity or NaN result CInt
        ' cannot convert.
        If (AveragReadingMAX <= 0) Then
            AveragReadingMAX = 1
        End If
        ' Math.Log is the natural log, so an average of 50 gives CInt(20 × 3.912) = 78.
        averageDb = CInt(20 * Math.Log(AvgPreviousData))
        ' Shares the long-window average in dB with other code through AvgvalTotalMAX.
        AvgvalTotalMAX = averageDb
        peakDb = CInt(20 * Math.Log(AveragReadingMAX))

        LabelAvg.Text = CStr(averageDb)
        LabelPeak.Text = CStr(peakDb)
        ' This short-window value, not the long-window one, drives the meter, both plots, the
        ' waterfall and the scope.
        Average = CInt(20 * Math.Log(AvgReadingData))
        Labelanalog.Text = Average.ToString() + "dB"
        LabelDigital.Text = Average.ToString() + "dB"
        Meterdb.Value = Average
        WaveformPlotMaster.PlotYAppend(Average)
        WaveformPlotDigital.PlotYAppend(Average)

        ' FFT
        PictureBoxFFT.Refresh()
        ' Waterfall

        For i = 0 To 512 Step 1
            ' The loop from 0 to 512 fills 513 entries with the same value, so each waterfall row
            ' is flat.
            waterfallArray(i) = Average
        Next
        Waterfall.Data.AddData(waterfallArray)
        ' Scope
        Scope.Channels(0).Data.AddYPoint(Average)
        ' Runs last, after every display is updated, so each tick ends with the disconnect check.
        Check_OnDisconnect()
    End Sub
#Region "Display Handler"

        Private Sub ButtonWorkOrder_Click(sender As Object, e As EventArgs) Handles ButtonWorkOrder.Click
            ' Opens the work order form modally, with this form as owner.
            WorkOrderForm.ShowDialog(Me)
        End Sub

        Private Sub ButtonLPView_Click(sender As Object, e As EventArgs) Handles ButtonLPView.Click
            DisplayView()
        End Sub
    ''' <summary>
    ''' Toggles the layout. When LPView is 0, it places meter and graphs side by side at a 1363×555
    ''' design size, scaled down when the working area is narrower, and sets LPView to 1. Otherwise
    ''' it stacks them at 692×860 and sets LPView to 0, but only when the working area is at least
    ''' 860 tall. It always returns 0.
    ''' </summary>
    Public Function DisplayView() As Object
        Dim ScreenSize As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Width ratio against the 1363 design width. For example, a 1280-wide working area gives
        ' about 0.939, so each graph becomes CInt(670 × 0.939 + 4) = 633 wide and the form becomes
        ' 1280 wide.
        Dim screenRatio As Double = ScreenSize.Width / (1363)
        Dim screenRatio2 As Double = ScreenSize.Height / 555

        ' Resizer1 stays off for the whole resize and is turned back on just before returning.
        Resizer1.Enabled = False
        If LPView = 0 Then
            PanelMeter.Dock = DockStyle.Left
            PanelGraph.Dock = DockStyle.Right
            ' When the working area is wider than the design width, fixed design sizes are used
            ' instead of scaled ones.
            If (ScreenSize.Width > 1363) Then
                Me.Width = 1363
                WaveformGraph.Width = 670
                WaveformGraphDigital.Width = 670
                PictureBoxFFT.Width = 670
                PanelGraph.Left = 670
                PanelGraph.Top = -2
                PanelGraph.Width = 670
                PanelGraph.Height = 507
                Me.Height = 555
                WaveformGraph.Height = 507
                WaveformGraphDigital.Height = 507
                PictureBoxFFT.Height = 507
                PanelMeter.Left = 0
                PanelMeter.Top = 0
                PanelMeter.Width = 671
                PanelMeter.Height = 510
            Else
                Me.Width = CInt((1363 * screenRatio))
                WaveformGraph.Width = CInt(670 * screenRatio + 4)
                WaveformGraphDigital.Width = CInt(670 * screenRatio + 4)
                PictureBoxFFT.Width = CInt(670 * screenRatio + 4)
                PanelGraph.Left = CInt(670 * screenRatio + 4)
                PanelGraph.Top = -2
                PanelGraph.Width = CInt(670 * screenRatio + 4)
                PanelMeter.Width = CInt(670 * screenRatio + 4)
                ' Heights are scaled only when the working area is shorter than 555, and the form
                ' itself stays 555 tall in both branches.
                If screenRatio2 < 1 Then
                    Me.Height = 555
                    WaveformGraph.Height = CInt(507 * screenRatio2)
                    WaveformGraphDigital.Height = CInt(507 * screenRatio2)
                    PictureBoxFFT.Height = CInt(507 * screenRatio2)
                    PanelGraph.Height = CInt(507 * screenRatio2)
                    PanelMeter.Left = 0
                    PanelMeter.Top = 0
                    PanelMeter.Height = CInt(507 * screenRatio2)
                Else
                    Me.Height = 555
                    WaveformGraph.Height = 507
                    WaveformGraphDigital.Height = 507
                    PictureBoxFFT.Height = 507
                    PanelGraph.Height = 507
                    PanelMeter.Left = 0
                    PanelMeter.Top = 0
                    PanelMeter.Height = 507
                End If
            End If
            LPView = 1

        Else 'Small View
            ' The stacked view needs 860 pixels of height. Below that, a message showing the
            ' current height appears and LPView stays 1, so the wide layout remains and the next
            ' click tries again.
            If (ScreenSize.Height >= 860) Then
                PanelMeter.Dock = DockStyle.Top
                PanelGraph.Dock = DockStyle.Right
                Me.Width = 692
                Me.Height = 860
                WaveformGraph.Width = 670
                WaveformGraph.Height = 300
                WaveformGraphDigital.Width = 670
                WaveformGraphDigital.Height = 300
                PictureBoxFFT.Width = 670
                PictureBoxFFT.Height = 300
                PanelMeter.Left = 0
                PanelMeter.Top = 0
                PanelMeter.Width = 671
                PanelMeter.Height = 510
                PanelGraph.Left = 0
                PanelGraph.Top = 510
                PanelGraph.Width = 670
                PanelGraph.Height = 300
                LPView = 0
            Else
                MessageBox.Show(textLanguage(configuration.lang, 99) & " " & ScreenSize.Height & " " & textLanguage(configuration.lang, 100))
            End If
        End If
        Dim rect As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Centres the form in the primary screen's working area, using integer division for the
        ' halves.
        Me.Top = rect.Height \ 2 - Me.Height \ 2
        Me.Left = rect.Width \ 2 - Me.Width \ 2
        Resizer1.Enabled = True
        Return 0

    End Function
    ''' <summary>
    ''' Switches to channel 1 by the same flow as the channel 4 handler, with prompt text 98, but it
    ''' does not reload the equalizer.
    ''' </summary>
    Public Sub LedCh1_Click(sender As Object, e As EventArgs) Handles LedCh1.Click
        If ((DeviceInUse <> 0) And ((DeviceInUse <> 1))) Then
            If (myDevicesInfo(1).Status = deviceStatus.Off) Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 98), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                        HFP(DeviceInUse).DisconnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                        DeviceInUse = 1
                        Re_Connect_Device(DeviceInUse)
                        HFP(DeviceInUse).ConnectAudio()
                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                        LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                        WaveformPlotMaster.PlotYAppend(0)
                        WaveformPlotDigital.PlotYAppend(0)
                        WaveformPlotMaster.PlotYAppend(120)
                        WaveformPlotDigital.PlotYAppend(120)
                    Else
                        MessageBox.Show(textLanguage(configuration.lang, 98))
                    End If
                Else
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                    DeviceInUse = 1
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0)
                    WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120)
                    WaveformPlotDigital.PlotYAppend(120)
                End If
        End If
    End Sub

#End Region

End Class
