' Reconnects the hands-free devices listed in a saved data file and switches which one carries
' audio. Connect_Devices reads records from bluetoothDataFile into an off-screen ListView and
' checks that a Bluetooth radio exists. It then connects each record's HFP slot, with a Yes/No
' retry on failure, and copies the record into myDevicesInfo. Finally it opens audio on one slot
' and mutes the others. DeviceInUse is the shared state: the connect loop leaves it on one slot,
' and the channel Click handlers close that slot's audio before moving DeviceInUse to the chosen
' slot and giving player that slot's equalizer gains. The Click handlers do nothing while
' DeviceInUse is 0.
Imports System.IO

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Imports Mitov.PlotLabBasic

Imports System
Imports System.Threading
Imports System.Timers
Imports System.Drawing

Imports System.Net.Sockets


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "WCL External Class"


    ''' <summary>
    ''' Radio lookup goes through this component: Connect_Devices calls its EnumRadios and connects
    ''' devices only when the result reports no error and at least one radio.
    ''' </summary>
    Public WithEvents Discovery As wcl.wclBluetoothDiscovery

#End Region

#Region " WCL Function"

    '-----------------------
    '   Connect Devices   |       
    '-----------------------
    Sub Connect_Devices()
        ' SavedDevices is never placed on the form; it serves as a table with one item per saved
        ' device. Subitem 0 holds the address, 1 the name, 2 to 10 equalizer bands 0 to 8, and 11
        ' the channel label, and the loop below reads these indices directly.
        Dim SavedDevices As New System.Windows.Forms.ListView
        Dim Ln As Integer 'number of items in list
        Dim i As Integer, connectResult As Integer

        ' Filled by Discovery.EnumRadios. Only its Count is read, to tell whether any radio is
        ' present.
        Dim Found As wcl.wclBluetoothRadios

        Dim MyReader As StreamReader
        Dim Addr As String, Name As String, band0 As String, band1 As String, band2 As String, band3 As String
        Dim band4 As String, band5 As String, band6 As String, band7 As String, band8 As String
        Dim Item As ListViewItem
        Dim channel As String, Msg As String
        Dim res As DialogResult
        Dim i_chan As Integer
        ' Used as a flag that is 0 or 1, not as a count of channels.
        Dim Nb_CH_Connected As Integer

        Try
            ' Everything below, including the final cleanup, runs only when the data file exists.
            ' With no file the method returns without touching any device or slot.
            If File.Exists(bluetoothDataFile) Then
                MyReader = New StreamReader(bluetoothDataFile)
                Found = New wcl.wclBluetoothRadios


                ' Each record is a run of 12 lines: address, name, nine band lines, then the
                ' channel label. Blank lines between records are skipped. The loop ends when
                ' ReadLine returns Nothing.
                Do  'Ajoute dans liste les devices trouves dans le data file precedemment sauve
                    Addr = MyReader.ReadLine
                    If Addr Is Nothing Then Exit Do
                    ' Since blank lines are treated as padding, a record stays aligned only if
                    ' blank lines fall between records. An empty line inside a record would shift
                    ' every later field by one.
                    If 0 <> String.Compare(Addr, "", True) Then
                        Item = SavedDevices.Items.Add(Addr)
                        Name = MyReader.ReadLine
                        Item.SubItems.Add(Name)

                        band0 = MyReader.ReadLine
                        Item.SubItems.Add(band0)
                        band1 = MyReader.ReadLine
                        Item.SubItems.Add(band1)

                        band2 = MyReader.ReadLine
                        Item.SubItems.Add(band2)
                        band3 = MyReader.ReadLine
                        Item.SubItems.Add(band3)

                        band4 = MyReader.ReadLine
                        Item.SubItems.Add(band4)
                        band5 = MyReader.ReadLine
                        Item.SubItems.Add(band5)

                        band6 = MyReader.ReadLine
                        Item.SubItems.Add(band6)
                        band7 = MyReader.ReadLine
                        Item.SubItems.Add(band7)

                        band8 = MyReader.ReadLine
                        Item.SubItems.Add(band8)
                        ' This line must be a label such as CH 3 or MIC for the connect loop to
                        ' map the record to a slot.
                        Item.SubItems.Add(MyReader.ReadLine) ' channel 
                    End If
                Loop
                MyReader.Close()
                Ln = SavedDevices.Items.Count()


                ' The connect step runs only when wclShowError reports no error for the
                ' enumeration. The status check and file cleanup further down run in either case.
                If Not wcl.wclErrors.wclShowError(Discovery.EnumRadios(Found)) Then

                    ' A missing radio is reported before an empty record list, so with no radio
                    ' and no records only the radio message appears.
                    If Found.Count = 0 Then
                        MessageBox.Show(textLanguage(configuration.lang, 8)) ' bluetooth radio not present
                    ElseIf Ln = 0 Then
                        MessageBox.Show(textLanguage(configuration.lang, 91))
                    Else

                        ' HotTrack marks the button while connecting. It is set back to
                        ' ControlDarkDark only when this branch reaches its end.
                        ButtonBluetooth.BackColor = System.Drawing.SystemColors.HotTrack

                        ' Connect all devices to class
                        Devices.Assign(Devices)

                        For i = 0 To Ln - 1

                            channel = SavedDevices.Items(i).SubItems(11).Text

                            ' Labels are compared without regard to case, so "ch 3" maps to slot 3
                            ' and "MIC" to slot 7. A label matching none of them leaves
                            ' DeviceInUse at its value from the previous record, or from before
                            ' the call for the first record, and the record is then connected into
                            ' that slot.
                            If 0 = String.Compare(channel, "CH 1", True) Then DeviceInUse = 1
                            If 0 = String.Compare(channel, "CH 2", True) Then DeviceInUse = 2
                            If 0 = String.Compare(channel, "CH 3", True) Then DeviceInUse = 3
                            If 0 = String.Compare(channel, "CH 4", True) Then DeviceInUse = 4
                            If 0 = String.Compare(channel, "CH 5", True) Then DeviceInUse = 5
                            If 0 = String.Compare(channel, "CH 6", True) Then DeviceInUse = 6
                            If 0 = String.Compare(channel, "MIC", True) Then DeviceInUse = 7

                            ' Radio is set once per record. The retry jump re-enters just below
                            ' this line, so a retry reuses it and sets only Address and Service
                            ' again.
                            HFP(DeviceInUse).Radio = Radio
2:                          HFP(DeviceInUse).Address = SavedDevices.Items.Item(i).SubItems.Item(0).Text
                            HFP(DeviceInUse).Service = wcl.wclUUIDs.HandsfreeServiceClass_UUID
                            connectResult = HFP(DeviceInUse).Connect()
                            ' A nonzero Connect result counts as failure. Each Yes disconnects the
                            ' slot, waits 3 seconds and jumps back to call Connect again, so the
                            ' prompt repeats until Connect returns 0 or the user answers No. On No
                            ' the record is not copied, and the slot keeps its earlier
                            ' myDevicesInfo contents.
                            If connectResult <> 0 Then
                                Msg = textLanguage(configuration.lang, 92)
                                ' The message is text 92, a space, the slot number, then text 11;
                                ' for slot 4 that gives text 92 followed by " 4" and text 11.
                                Msg = Msg + " " + DeviceInUse.ToString + textLanguage(configuration.lang, 11)
                                res = MessageBox.Show(Msg, textLanguage(configuration.lang, 93), MessageBoxButtons.YesNo)
                                If res = DialogResult.Yes Then
                                    HFP(DeviceInUse).Disconnect()
                                    Threading.Thread.Sleep(3000)
                                    GoTo 2
                                End If
                            Else

                                ' Only a successful Connect reaches here. The slot's entry is
                                ' overwritten from the record, with band values kept as strings
                                ' that the Click handlers later parse with CDbl. Status is set to
                                ' Connected, which the code after the loop tests.
                                LED_SetPair(channel)
                                myDevicesInfo(DeviceInUse).address = SavedDevices.Items.Item(i).SubItems.Item(0).Text
                                myDevicesInfo(DeviceInUse).name = SavedDevices.Items.Item(i).SubItems.Item(1).Text
                                myDevicesInfo(DeviceInUse).channel = SavedDevices.Items.Item(i).SubItems.Item(11).Text
                                myDevicesInfo(DeviceInUse).Status = deviceStatus.Connected
                                myDevicesInfo(DeviceInUse).Equalizer_band0 = SavedDevices.Items.Item(i).SubItems.Item(2).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band1 = SavedDevices.Items.Item(i).SubItems.Item(3).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band2 = SavedDevices.Items.Item(i).SubItems.Item(4).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band3 = SavedDevices.Items.Item(i).SubItems.Item(5).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band4 = SavedDevices.Items.Item(i).SubItems.Item(6).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band5 = SavedDevices.Items.Item(i).SubItems.Item(7).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band6 = SavedDevices.Items.Item(i).SubItems.Item(8).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band7 = SavedDevices.Items.Item(i).SubItems.Item(9).Text
                                myDevicesInfo(DeviceInUse).Equalizer_band8 = SavedDevices.Items.Item(i).SubItems.Item(10).Text

                            End If

                            ' Pauses one second per record on the calling thread. Five records
                            ' block for at least five seconds, plus three seconds for each retry.
                            System.Threading.Thread.Sleep(1000)
                        Next i

                        ' After the loop, DeviceInUse holds the slot of the last record processed.
                        ' Only that channel gets its audio connected below; when it did not
                        ' connect, the highest connected channel 1 to 6 takes its place, or none.
                        If DeviceInUse = 0 Then
                            MessageBox.Show(textLanguage(configuration.lang, 95)) ' No device to connect
                        Else
                            If myDevicesInfo(DeviceInUse).Status <> deviceStatus.Connected Then
                                DeviceInUse = 0
                                For i_chan = 1 To MaxClients
                                    If myDevicesInfo(i_chan).Status = deviceStatus.Connected Then DeviceInUse = i_chan
                                Next
                            End If
                            ' Every Connected slot becomes Mute, including the one about to
                            ' receive audio. After this loop no slot set here is left as
                            ' Connected.
                            For i_chan = 1 To MaxClients
                                If myDevicesInfo(i_chan).Status = deviceStatus.Connected Then myDevicesInfo(i_chan).Status = deviceStatus.Mute
                            Next
                            ' The Integer converts to True when nonzero, so this branch runs only
                            ' when some slot was chosen.
                            If DeviceInUse Then
                                wcl.wclErrors.wclShowError(HFP(DeviceInUse).ConnectAudio())
                                ' Slot 7 (MIC) has no radio button here, so none is checked for
                                ' it. Setting Checked in code raises CheckedChanged, not Click, so
                                ' the switching logic of the Click handlers does not run.
                                If DeviceInUse = 1 Then RadioButtonCH1.Checked = True
                                If DeviceInUse = 2 Then RadioButtonCH2.Checked = True
                                If DeviceInUse = 3 Then RadioButtonCH3.Checked = True
                                If DeviceInUse = 4 Then RadioButtonCH4.Checked = True
                                If DeviceInUse = 5 Then RadioButtonCH5.Checked = True
                                If DeviceInUse = 6 Then RadioButtonCH6.Checked = True

                                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                            Else
                                MessageBox.Show(textLanguage(configuration.lang, 117))
                            End If
                        End If

                        ButtonBluetooth.BackColor = System.Drawing.SystemColors.ControlDarkDark

                    End If

                End If


                ' Any slot whose Status is not Off sets the flag, whether it is Connected, Mute or
                ' Un_Mute. When every slot from 1 to MaxClients is Off, the data file is deleted,
                ' so the next call finds no file and does nothing. Otherwise SetUp runs.
                Nb_CH_Connected = 0

                For i = 1 To MaxClients

                    If myDevicesInfo(i).Status <> deviceStatus.Off Then Nb_CH_Connected = 1
                Next
                If Nb_CH_Connected = 0 Then
                    System.IO.File.Delete(bluetoothDataFile)
                ElseIf Nb_CH_Connected > 0 Then
                    SetUp()
                End If

            End If

        Catch ex As Exception
            ' Any exception from the read, the enumeration or the connects ends the method here,
            ' and its message is shown.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "Radio Buttons"


    Private Sub RadioButtonCH1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH1.CheckedChanged
        If myDevicesInfo(1).Status <> deviceStatus.Off Then
        End If

    End Sub
    Private Sub RadioButtonCH2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH2.CheckedChanged
        If myDevicesInfo(2).Status <> deviceStatus.Off Then
        End If

    End Sub

    Private Sub RadioButtonCH3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH3.CheckedChanged
        If myDevicesInfo(3).Status <> deviceStatus.Off Then
        End If

    End Sub
    Private Sub RadioButtonCH4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH4.CheckedChanged
        If myDevicesInfo(4).Status <> deviceStatus.Off Then
        End If

    End Sub

    Private Sub RadioButtonCH5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH5.CheckedChanged
        If myDevicesInfo(5).Status <> deviceStatus.Off Then
        End If

    End Sub
    Private Sub RadioButtonCH6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCH6.CheckedChanged
        If myDevicesInfo(1).Status <> deviceStatus.Off Then
        End If

    End Sub

    Private Sub RadioButtonMIC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If myDevicesInfo(7).Status <> deviceStatus.Off Then
        End If

    End Sub

    ''' <summary>
    ''' Moves the audio link to slot 1. When slot 1 is Off, the user is asked first, and on Yes
    ''' Re_Connect_Device runs before ConnectAudio. When slot 1 is in any other state, its audio is
    ''' opened directly. In both cases the previous slot becomes Mute, slot 1 becomes Un_Mute and
    ''' player gets slot 1's equalizer gains.
    ''' </summary>
    Public Sub RadioButtonCH1_Click(sender As Object, e As System.EventArgs) Handles RadioButtonCH1.Click
        ' DeviceInUse 0 means no slot has audio, so there is nothing to switch from. Clicking the
        ' slot that already has audio is also ignored.
        If (DeviceInUse = 0) Or (DeviceInUse = 1) Then
            Exit Sub
        End If

        If myDevicesInfo(1).Status = deviceStatus.Off Then
            Dim Res As DialogResult
            ' Text 98 is the question and text 94 the caption. On No, text 98 is shown again as a
            ' plain message and nothing changes.
            Res = MessageBox.Show(textLanguage(configuration.lang, 98), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
            If Res = DialogResult.Yes Then

                ' The old slot's audio is closed and marked Mute before DeviceInUse is reassigned,
                ' because after the assignment HFP(DeviceInUse) and myDevicesInfo(DeviceInUse)
                ' refer to the new slot.
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                DeviceInUse = 1
                Re_Connect_Device(DeviceInUse)

                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)

                ' Each switch appends a 0 sample and then a 120 sample to both waveform plots.
                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)

                ' Each band gain is 20000 minus the stored band value times 1000. A stored "5"
                ' gives 20000 - 5000 = 15000, "20" gives 0 and "0" gives 20000. CDbl parses with
                ' the current culture and throws on text that is not numeric, and nothing in this
                ' handler catches that.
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
                MessageBox.Show(textLanguage(configuration.lang, 98))
            End If

        Else
            ' send command to disconnect audio link of device in use
            HFP(DeviceInUse).DisconnectAudio()
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
            DeviceInUse = 1
            ' send command to connect audio link of device 

            HFP(DeviceInUse).ConnectAudio()
            ' Slot 1 was already connected in this branch, so there is no prompt and no
            ' Re_Connect_Device. Un_Mute marks it as the slot that now carries audio.
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute

            LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)


            ' This does the same plot appends and gain mapping as the Yes path above, for slot 1's
            ' stored bands.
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

    End Sub

    ''' <summary>
    ''' Works like RadioButtonCH1_Click but for slot 2. Text 118 serves as both the question and the
    ''' message shown on No.
    ''' </summary>
    Public Sub RadioButtonCH2_Click(sender As Object, e As System.EventArgs) Handles RadioButtonCH2.Click

        If (DeviceInUse = 0) Or (DeviceInUse = 2) Then
            Exit Sub
        End If
        'Check if devicce selected is connected
        If myDevicesInfo(2).Status = deviceStatus.Off Then
            Dim Res As DialogResult
            ' The caption is again text 94. Only a Yes answer changes any state.
            Res = MessageBox.Show(textLanguage(configuration.lang, 118), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)

            If Res = DialogResult.Yes Then
                ' The audio of the current slot is closed before DeviceInUse moves to 2, so that
                ' the indexing below reaches slot 2.
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
                DeviceInUse = 2
                Re_Connect_Device(DeviceInUse)
                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute

                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)

                ' Slot 2's stored band text becomes gain 20000 minus value times 1000; a stored
                ' "12" gives 8000.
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
                MessageBox.Show(textLanguage(configuration.lang, 118))
            End If

        Else
            ' send command to disconnect audio link of device in use
            HFP(DeviceInUse).DisconnectAudio()
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute
            DeviceInUse = 2
            ' send command to connect audio link of device 
            HFP(DeviceInUse).ConnectAudio()

            ' Slot 2 is already connected here, so it is switched directly without reconnecting.
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute

            LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
            WaveformPlotMaster.PlotYAppend(0)
            WaveformPlotDigital.PlotYAppend(0)

            WaveformPlotMaster.PlotYAppend(120)
            WaveformPlotDigital.PlotYAppend(120)
            ' Gains come from slot 2's stored bands through the same formula.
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

    End Sub

    ''' <summary>
    ''' Works like RadioButtonCH1_Click but for slot 3. Text 119 serves as both the question and the
    ''' message shown on No.
    ''' </summary>
    Public Sub RadioButtonCH3_Click(sender As Object, e As System.EventArgs) Handles RadioButtonCH3.Click
        If (DeviceInUse = 0) Or (DeviceInUse = 3) Then

            Exit Sub
        End If

        If myDevicesInfo(3).Status = deviceStatus.Off Then
            Dim Res As DialogResult

            Res = MessageBox.Show(textLanguage(configuration.lang, 119), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
            If Res = DialogResult.Yes Then

                ' Closing the old slot's audio and marking it Mute must come before DeviceInUse
                ' becomes 3.
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute

                DeviceInUse = 3
                ' Slot 3 was Off, so it is reconnected through Re_Connect_Device before its audio
                ' link is opened.
                Re_Connect_Device(DeviceInUse)

                HFP(DeviceInUse).ConnectAudio()

                myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)


                WaveformPlotMaster.PlotYAppend(0)
                WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120)
                WaveformPlotDigital.PlotYAppend(120)

                ' Band gains for slot 3 use 20000 minus value times 1000; a stored "2.5" gives
                ' 17500 where the culture uses a period as decimal separator.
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
                MessageBox.Show(textLanguage(configuration.lang, 119))
            End If

        Else
            ' send command to disconnect audio link of device in use
            HFP(DeviceInUse).DisconnectAudio()
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Mute

            DeviceInUse = 3
            ' send command to connect audio link of device 

            HFP(DeviceInUse).ConnectAudio()

            ' Slot 3 was already connected, so its audio is opened without a prompt or reconnect.
            myDevicesInfo(DeviceInUse).Status = deviceStatus.Un_Mute

            LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)


            WaveformPlotMaster.PlotYAppend(0)
            WaveformPlotDigital.PlotYAppend(0)
            WaveformPlotMaster.PlotYAppend(120)
            WaveformPlotDigital.PlotYAppend(120)
            ' The same gain mapping is applied from slot 3's stored band texts.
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

    End Sub

#End Region

End Class
