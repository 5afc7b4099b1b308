' Runs the main window's lifetime and toolbar. Construction reads the language setting and creates
' the Bluetooth hands-free clients, Load fills the localized text table, and closing saves each
' active device's settings before the Bluetooth library is shut down. Most captions and tooltips
' come from textLanguage with configuration.lang, so the constructor must set that value before
' Load builds the labels. Record sends the wave input into a .wav file through a libZPlay player
' and starts ffmpeg in the shared proc to capture the window to an .avi with the same name. Toggle
' handlers keep their on/off state in ViewBtn and NormalizeBtn.
Imports System.IO
Imports wcl
Imports ObbeLia.libZPlay
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub ButtonSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSettings.Click
        ' ShowDialog blocks until the settings dialog closes, so the labels below are rebuilt
        ' afterwards and pick up any language the dialog has just chosen.
        SettingsForm.ShowDialog(Me)
        Label8.Text = textLanguage(configuration.lang, 68)
        Label9.Text = textLanguage(configuration.lang, 67)
        Label_AVG.Text = textLanguage(configuration.lang, 72)
        Label_PEAK.Text = textLanguage(configuration.lang, 73)

    End Sub

    Private Sub ButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonView.Click

        ' ViewBtn records which view is showing: False is the analog meter with its bar, True is
        ' the digital label. Each click swaps every control in both groups together, so the two
        ' views are never visible at the same time.
        If ViewBtn = False Then
            'View button pressed so that we need to change image into digital.
            LabelDigital.Visible = True
            Me.Meterdb.Visible = False
            Me.Labelanalog.Visible = False
            Me.ButtonView.BackColor = SystemColors.HotTrack
            ViewBtn = True
            Me.PictureBoxMeterBar.Visible = False
            ' The sample-rate label is made transparent over the digital view and set back to
            ' black when the analog meter returns.
            Me.LabelSampleRate.BackColor = Color.Transparent

        Else
            LabelDigital.Visible = False
            Me.Meterdb.Visible = True
            Me.Labelanalog.Visible = True
            Me.ButtonView.BackColor = SystemColors.ControlDarkDark
            ViewBtn = False
            Me.PictureBoxMeterBar.Visible = True
            Me.LabelSampleRate.BackColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' One Process object is held by the form so the ffmpeg capture started in ButtonRecord_Click
    ''' stays reachable after that handler returns.
    ''' </summary>
    Private proc As New System.Diagnostics.Process
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' FileMode.Create truncates any earlier file, so the saved list holds only the devices
        ' that are active at this close.
        Dim File As FileStream = New FileStream(bluetoothDataFile, FileMode.Create, FileAccess.Write)
        Dim Writer As StreamWriter = New StreamWriter(File)
        ' Each device that is not Off writes twelve lines in a fixed order: address, name,
        ' equalizer bands 0 to 8, then channel. Any reader of this file depends on that order and
        ' count.
        For i = 0 To MaxClients Step 1
            If myDevicesInfo(i).Status <> deviceStatus.Off Then
                Writer.WriteLine(myDevicesInfo(i).address)
                Writer.WriteLine(myDevicesInfo(i).name)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band0)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band1)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band2)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band3)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band4)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band5)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band6)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band7)
                Writer.WriteLine(myDevicesInfo(i).Equalizer_band8)
                Writer.WriteLine(myDevicesInfo(i).channel)

            End If
        Next
        Writer.Close()

        ' Playback is closed and the active hands-free links are disconnected before
        ' wclAPI.Unload, because the clients depend on the loaded library.
        player.Close()
        For i = 1 To MaxClients Step 1
            If myDevicesInfo(i).Status <> deviceStatus.Off Then
                HFP(i).Disconnect()
            End If

        Next

        wclAPI.Unload()

        ' HFP references are dropped and the level buffers in val and AvgVal are zeroed before
        ' Discovery and wclAPI are disposed at the end.
        For i = 1 To MaxClients Step 1
            HFP(i) = Nothing

        Next

        For i = 1 To SampleCount Step 1
            val(i) = 0

        Next

        For i = 1 To AvgSampleCount Step 1
            AvgVal(i) = 0

        Next

        Discovery.Dispose()
        wclAPI.Dispose()
    End Sub


    Sub New()
        ' The outer Try shows a failure in a message box and returns, so the window can still be
        ' built with only part of the Bluetooth setup done.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            'get language first
            ' A missing or unreadable config file is reported, and the Bluetooth setup below still
            ' runs.
            Try
                Using MyReader As FileIO.TextFieldParser = New FileIO.TextFieldParser(configFile)

                    Dim currentRowC As String()
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters(",")

                    ' Every row sets configuration.lang from its first field, so the last row
                    ' wins. A non-numeric field makes Integer.Parse throw into the inner Catch,
                    ' and lang keeps its earlier value.
                    While Not MyReader.EndOfData
                        currentRowC = MyReader.ReadFields()
                        configuration.lang = Integer.Parse(currentRowC(0))
                    End While

                    MyReader.Close()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            'setup windows bluetooth variable and library
            wclAPI = New wcl.wclAPI
            Discovery = New wcl.wclBluetoothDiscovery
            Radio = New wcl.wclBluetoothRadio
            Devices = New wcl.wclBluetoothDevices
            ' The array runs from 0 to MaxClients, but only slots 1 to MaxClients get a client
            ' below, which matches the 1-based loops that connect, disconnect and release them.
            HFP = New wcl.wclBluetoothHandsFreeClient(MaxClients) {}

            For i = 1 To MaxClients Step 1 'initialized HFP device array
                HFP(i) = New wcl.wclBluetoothHandsFreeClient()
                ' Each client sends its connect and disconnect events to the form's shared
                ' handlers.
                AddHandler HFP(i).OnConnect, AddressOf Me.HFP_OnConnect
                AddHandler HFP(i).OnDisconnect, AddressOf Me.HFP_OnDisconnect

            Next
            ' Slots 1 to MaxClients start with empty strings and Off status. The close handler and
            ' the channel tooltips read these fields, so they hold a value before any device
            ' connects.
            For i = 1 To MaxClients Step 1 'Initialize loading deviceinfo
                myDevicesInfo(i).address = ""
                myDevicesInfo(i).name = ""
                myDevicesInfo(i).channel = ""
                myDevicesInfo(i).Status = deviceStatus.Off
            Next

            ' The library is loaded last, after every client object and event handler exists.
            wclAPI.Load()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim BookCount As Integer = 1

            ' The language table is read as comma-delimited UTF-7 text.
            Using MyReader1 As FileIO.TextFieldParser = New FileIO.TextFieldParser(languageFile, System.Text.Encoding.UTF7)

                Dim currentRow As String()
                MyReader1.TextFieldType = FileIO.FieldType.Delimited
                MyReader1.SetDelimiters(",")
                ' This first ReadFields call skips the header row, so the data rows start filling
                ' language at index 1.
                currentRow = MyReader1.ReadFields()


                While Not MyReader1.EndOfData
                    ' Each row needs at least five fields: id, English, French, German and
                    ' Spanish. A shorter row throws, the Catch shows the error, and the rest of
                    ' Load is skipped, leaving the captions below unset.
                    currentRow = MyReader1.ReadFields()
                    language(BookCount).id = Integer.Parse(currentRow(0))
                    language(BookCount).english = currentRow(1)
                    language(BookCount).french = currentRow(2)
                    language(BookCount).german = currentRow(3)
                    language(BookCount).spanish = currentRow(4)
                    BookCount += 1
                End While


                MyReader1.Close()
            End Using

            WaveformGraphDigital.Visible = False
            ' Text 44 is the default caption for every channel location slot and for each channel
            ' text box on ChannelsForm.
            LocationTextBoxCH1 = textLanguage(configuration.lang, 44)
            LocationTextBoxCH2 = textLanguage(configuration.lang, 44)
            LocationTextBoxCH3 = textLanguage(configuration.lang, 44)
            LocationTextBoxCH4 = textLanguage(configuration.lang, 44)
            LocationTextBoxCH5 = textLanguage(configuration.lang, 44)
            LocationTextBoxCH6 = textLanguage(configuration.lang, 44)
            LocationTextBoxMIC = textLanguage(configuration.lang, 44)

            ChannelsForm.TextBoxCH1.Text = textLanguage(configuration.lang, 44)
            ChannelsForm.TextBoxCH2.Text = textLanguage(configuration.lang, 44)
            ChannelsForm.TextBoxCH3.Text = textLanguage(configuration.lang, 44)
            ChannelsForm.TextBoxCH4.Text = textLanguage(configuration.lang, 44)
            ChannelsForm.TextBoxCH5.Text = textLanguage(configuration.lang, 44)
            ChannelsForm.TextBoxCH6.Text = textLanguage(configuration.lang, 44)


            ' Captions are set only after the table above is filled, because textLanguage reads
            ' from it.
            ButtonSetUP(False)
            DisplayView()

            Label8.Text = textLanguage(configuration.lang, 68)
            Label9.Text = textLanguage(configuration.lang, 67)

            Label_AVG.Text = textLanguage(configuration.lang, 72)
            Label_PEAK.Text = textLanguage(configuration.lang, 73)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try
    End Sub

    Private Sub ButtonNormalize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNormalize.Click
        ' Switching on takes the current VU levels from the player into LeftVolume and RightVolume
        ' as a reference. Switching off zeroes both values, and the button image shows the current
        ' state.
        If NormalizeBtn = False Then
            'On
            NormalizeBtn = True
            player.GetVUData(LeftVolume, RightVolume)
            Me.ButtonNormalize.Image = My.Resources.A_buttonwinBlue
        Else
            'Off
            NormalizeBtn = False
            LeftVolume = 0
            RightVolume = 0
            Me.ButtonNormalize.Image = My.Resources.A_buttonwin
        End If

    End Sub


    Private Sub ButtonChannel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonChannel.MouseHover

        ' Each toolbar tooltip is looked up by a fixed text index in the current language, so a
        ' language change shows up the next time the pointer hovers.
        ToolTipMain.Show(textLanguage(configuration.lang, 75), ButtonChannel)


    End Sub

    Private Sub ButtonNormalize_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonNormalize.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 76), ButtonNormalize)

    End Sub

    Private Sub ButtonRecord_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRecord.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 77), ButtonRecord)

    End Sub


    Private Sub ButtonSavedFiles_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSavedFiles.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 78), ButtonSavedFiles)

    End Sub


    Private Sub ButtonSettings_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSettings.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 79), ButtonSettings)

    End Sub


    Private Sub ButtonView_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonView.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 80), ButtonView)

    End Sub

    Private Sub ButtonStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStop.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 81), ButtonStop)

    End Sub

    Private Sub ButtonPause_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPause.MouseHover


        ' The pause tooltip comes from MessagePause instead of a fixed index, and
        ' ButtonRecord_Click sets it to text 74 when recording starts.
        ToolTipMain.Show(MessagePause, ButtonPause)

    End Sub

    Private Sub ButtonBluetooth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBluetooth.MouseHover

        ToolTipMain.Show(textLanguage(configuration.lang, 82), ButtonBluetooth)

    End Sub

    Private Sub ButtonLPView_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLPView.MouseHover


        ToolTipMain.Show(textLanguage(configuration.lang, 83), ButtonLPView)

    End Sub

    Private Sub ButtonWorkOrder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWorkOrder.MouseHover


        ToolTipMain.Show(textLanguage(configuration.lang, 84), ButtonWorkOrder)

    End Sub

    Private Sub RadioButtonCH1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH1.MouseHover

        ' Channel buttons 1 to 6 show the name saved in the matching device slot, which is an
        ' empty string until a device fills it.
        ToolTipMain.Show(myDevicesInfo(1).name.ToString, RadioButtonCH1)

    End Sub

    Private Sub RadioButtonCH2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH2.MouseHover

        ToolTipMain.Show(myDevicesInfo(2).name.ToString, RadioButtonCH2)

    End Sub

    Private Sub RadioButtonCH3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH3.MouseHover

        ToolTipMain.Show(myDevicesInfo(3).name.ToString, RadioButtonCH3)

    End Sub

    Private Sub RadioButtonCH4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH4.MouseHover

        ToolTipMain.Show(myDevicesInfo(4).name.ToString, RadioButtonCH4)

    End Sub

    Private Sub RadioButtonCH5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH5.MouseHover

        ToolTipMain.Show(myDevicesInfo(5).name.ToString, RadioButtonCH5)


    End Sub

    Private Sub RadioButtonCH6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCH6.MouseHover

        ToolTipMain.Show(myDevicesInfo(6).name.ToString, RadioButtonCH6)

    End Sub

    Private Sub PictureBoxFFT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxFFT.Paint
        ' libZPlay draws the FFT graph straight onto the native device context. ReleaseHdc must
        ' follow, because the Graphics object cannot be used while its HDC is held.
        Dim hdc As IntPtr = e.Graphics.GetHdc

        player.DrawFFTGraphOnHDC(hdc, 0, 0, PictureBoxFFT.Width, PictureBoxFFT.Height)
        e.Graphics.ReleaseHdc(hdc)
    End Sub


    Private Sub ComboBoxGraph_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGraph.SelectedIndexChanged

        ' Indexes 0 to 4 each make exactly one of the five graph views visible. Any other index,
        ' such as -1 when nothing is selected, leaves the views as they were.
        If ComboBoxGraph.SelectedIndex = 0 Then
            WaveformGraph.Visible = True
            WaveformGraphDigital.Visible = False
            PictureBoxFFT.Visible = False
            Waterfall.Visible = False
            Scope.Visible = False


        ElseIf ComboBoxGraph.SelectedIndex = 1 Then
            WaveformGraph.Visible = False
            WaveformGraphDigital.Visible = True
            PictureBoxFFT.Visible = False
            Waterfall.Visible = False
            Scope.Visible = False

        ElseIf ComboBoxGraph.SelectedIndex = 2 Then
            WaveformGraph.Visible = False
            WaveformGraphDigital.Visible = False
            PictureBoxFFT.Visible = True
            Waterfall.Visible = False
            Scope.Visible = False
            ' Only the FFT choice sets player graph parameters, and it sets them again each time
            ' index 2 is chosen.
            player.SetFFTGraphParam(TFFTGraphParamID.gpGraphType, 4)
            player.SetFFTGraphParam(TFFTGraphParamID.gpDecibelScaleVisible, -1)
            player.SetFFTGraphParam(TFFTGraphParamID.gpDecibelGridVisible, -1)


        ElseIf ComboBoxGraph.SelectedIndex = 3 Then

            WaveformGraph.Visible = False
            WaveformGraphDigital.Visible = False
            PictureBoxFFT.Visible = False
            Waterfall.Visible = True
            Scope.Visible = False

        ElseIf ComboBoxGraph.SelectedIndex = 4 Then

            WaveformGraph.Visible = False
            WaveformGraphDigital.Visible = False
            PictureBoxFFT.Visible = False
            Waterfall.Visible = False
            Scope.Visible = True
        End If

    End Sub


    Private Sub ButtonEqulizer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEqulizer.Click
        EqualizerForm.ShowDialog(Me)

    End Sub


    Private Sub ButtonEqulizer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEqulizer.MouseHover
        ToolTipMain.Show("Equalizer", ButtonEqulizer)
    End Sub


    Private Sub ButtonRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecord.Click
        ' The suggested name is the current time formatted as month_day_year_hour_minute_second in
        ' 24-hour time.
        Dim dt As System.DateTime = Date.Now
        Dim dateStamp As String = dt.ToString("MM_dd_yyyy_HH_mm_ss")
        ' A new recording player is created on every click, including clicks where the user then
        ' cancels.
        Recordplayer = New libZPlay.ZPlay

        ' A non-empty work order number replaces the time stamp as the suggested name.
        If 0 <> String.Compare(WorkOrderForm.TextBoxWorkOrder.Text, "") Then
            dateStamp = WorkOrderForm.TextBoxWorkOrder.Text

        End If

        NewFile = InputBox("Enter file name", "User Input", dateStamp)

        ' Spaces are removed, so "Job 12 A" becomes "Job12A". Cancelling the InputBox returns an
        ' empty string, which stays empty and skips recording altogether.
        NewFile = NewFile.Replace(" ", String.Empty)
        If NewFile <> "" Then

            ' Audio comes from the default wave input at full volume. When the input or the .wav
            ' file cannot be opened, the error is shown and nothing is recorded.
            If (Not Recordplayer.OpenFile("wavein://src=mic;volume=100;", TStreamFormat.sfAutodetect)) Then
                MessageBox.Show(Recordplayer.GetError(), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The .wav path is relative, so it resolves against the process's current directory.
            If Not Recordplayer.SetWaveOutFile(".\Recordings\" + NewFile + ".wav", TStreamFormat.sfWav, True) Then

                MessageBox.Show(Recordplayer.GetError(), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Recordplayer.Close()
                Exit Sub
            End If

            TextBoxDateTime.Text = "Date Stamp: " + NewFile
            TextBoxDateTime.Visible = True

            TextBoxVIN.Text = "VIN: " + WorkOrderForm.TextBoxVIN.Text
            TextBoxVIN.Visible = True

            ButtonStop.Visible = True
            ButtonPause.Visible = True
            MessagePause = textLanguage(configuration.lang, 74)
            ' With recording in progress, every control that could change the source, the channels
            ' or the settings is disabled, leaving only Stop and Pause usable.
            ButtonRecord.Enabled = False
            PanelRadioButtons.Enabled = False
            ButtonBluetooth.Enabled = False
            ButtonNormalize.Enabled = False
            ButtonSettings.Enabled = False
            ButtonEqulizer.Enabled = False
            ButtonView.Enabled = False
            ButtonChannel.Enabled = False
            ButtonSavedFiles.Enabled = False
            ButtonWorkOrder.Enabled = False
            ButtonLPView.Enabled = False
            pauseButtonStat = 0

            ' Capture to the .wav file starts here, after both the input and the output have
            ' opened without error.
            Recordplayer.StartPlayback()

            proc.StartInfo.FileName = Application.StartupPath() + "\ffmpeg.exe"

            ' ffmpeg captures the window by its title at 30 frames per second without the mouse
            ' pointer. Double quotes are removed from the name so they cannot end the quoted .avi
            ' path early, and -y overwrites an existing file.
            proc.StartInfo.Arguments = "-y -f gdigrab -framerate 30 -draw_mouse 0 -i title=""Bluetooth ChassisEAR"" -b: 3M "".\Recordings\" + NewFile.Replace("""", String.Empty) + ".avi"""
            proc.StartInfo.UseShellExecute = False                                          'Forcing this here isn't actually required, just sanity checking (it's the default)
            proc.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Hidden
            ' Standard input and output are redirected, so the ffmpeg process takes no input from
            ' a console and writes nothing to one.
            proc.StartInfo.RedirectStandardInput = True
            proc.StartInfo.RedirectStandardOutput = True
            proc.StartInfo.CreateNoWindow = True
            proc.Start()
        End If
    End Sub


End Class
