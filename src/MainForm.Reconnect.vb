' Switches the active Bluetooth hands-free audio channel when a channel LED is clicked, and
' reconnects a saved device first when that channel is Off. Saved pairings are read from
' bluetoothDataFile as twelve-line records into a local ListView that serves only as a table. Each
' record is matched to a channel number by its channel text and connected through the HFP array,
' and the results land in myDevicesInfo. DeviceInUse is the shared selector: the handlers set it
' to the target channel before calling Re_Connect_Device, which may move it, and every later step
' indexes HFP and myDevicesInfo with it. All user-facing text comes from textLanguage using
' configuration.lang.
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Drawing
Imports NationalInstruments
Imports System.IO.Ports
Imports wcl
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    'Constants

    'Enumerations
    Enum deviceStatus As Integer
        ''' <summary>
        ''' Off is the default value of Status in a new deviceInfo. It is the only status that
        ''' Check_OnDisconnect skips, and the only one that makes an LED click ask to reconnect.
        ''' </summary>
        Off = 0
        ''' <summary>
        ''' Connected is set only by Re_Connect_Device after a successful Connect. It is the only
        ''' status its final channel selection counts.
        ''' </summary>
        Connected = 1
        ''' <summary>
        ''' The LED handlers assign Mute as the literal 2 to the channel that loses audio.
        ''' </summary>
        Mute = 2
        ''' <summary>
        ''' The LED handlers assign Un_Mute as the literal 3 to the channel that just got audio.
        ''' Because it differs from Connected, later selection loops in Re_Connect_Device pass over
        ''' that channel.
        ''' </summary>
        Un_Mute = 3
    End Enum

    'Structures
    ' Define the deviceInfo structure.
    Structure deviceInfo
        ''' <summary>
        ''' The address is the text of SubItems(0) of a saved record, and it is also what gets
        ''' assigned to HFP(...).Address.
        ''' </summary>
        Public address As String
        Public name As String
        ''' <summary>
        ''' The channel holds channel text such as "CH 2" or "MIC", compared case-insensitively, and
        ''' is what LED_ConnectAudio receives.
        ''' </summary>
        Public channel As String
        Public Status As deviceStatus

        Public Equalizer_band0 As String
        Public Equalizer_band1 As String
        Public Equalizer_band2 As String
        Public Equalizer_band3 As String
        Public Equalizer_band4 As String
        Public Equalizer_band5 As String
        Public Equalizer_band6 As String
        Public Equalizer_band7 As String
        Public Equalizer_band8 As String
    End Structure

    ' Define the languageInfo structure.
    Structure languageInfo
        ''' <summary>
        ''' One row of the language table, indexed by text number. textLanguage returns one of the
        ''' four text fields.
        ''' </summary>
        Public id As Integer
        Public english As String
        Public french As String
        Public german As String
        Public spanish As String
    End Structure

    ' Define the configInfo structure.
    Structure configInfo
        ''' <summary>
        ''' textLanguage maps 0 to English, 1 to French, 2 to German and 3 to Spanish; any other
        ''' value yields a fixed error string.
        ''' </summary>
        Public lang As Integer
    End Structure

#End Region

#Region "Initializations"

#End Region

#Region "Events"

    ''' <summary>
    ''' Acts only when some channel already has audio (DeviceInUse not 0) and a different channel is
    ''' clicked. Example: DeviceInUse is 4 and channel 2 is Off; on Yes, channel 4 is marked Mute,
    ''' channel 2 is reconnected and gets audio. LedCh3 to LedCh6 repeat this logic with their own
    ''' channel number and prompt text 119 to 122.
    ''' </summary>
    Private Sub LedCh2_Click(sender As Object, e As EventArgs) Handles LedCh2.Click
        If (DeviceInUse <> 0) And (DeviceInUse <> 2) Then

            ' Only an Off channel needs its HFP link rebuilt. A Connected, Mute or Un_Mute channel
            ' goes straight to the audio switch in the Else branch.
            If myDevicesInfo(2).Status = deviceStatus.Off Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 118), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If (result = DialogResult.Yes) Then

                    ' User chose Yes.
                    HFP(DeviceInUse).DisconnectAudio()
                    ' Marking the old channel Mute, not Connected, keeps Re_Connect_Device's
                    ' Connected-only selection from handing the audio back to it.
                    myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                    DeviceInUse = 2
                    ' Re_Connect_Device leaves DeviceInUse on this channel when it reconnects, and
                    ' the ConnectAudio and LED calls below use whatever value it leaves.
                    Re_Connect_Device(DeviceInUse)
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    ' Both plots get the same two points, 0 then 120, in this order in every
                    ' switch path.
                    WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
                Else
                    ' On No, the same text 118 is shown without buttons. DeviceInUse and every
                    ' Status stay unchanged.
                    MessageBox.Show(textLanguage(configuration.lang, 118))
                End If
            Else
                ' Channel 2 is not Off here, so its link is taken as already up; only the audio
                ' moves and no reconnect is tried.
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                DeviceInUse = 2
                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Same flow as LedCh2_Click for channel 3, with prompt text 119.
    ''' </summary>
    Private Sub LedCh3_Click(sender As Object, e As EventArgs) Handles LedCh3.Click
        If (DeviceInUse <> 0) And (DeviceInUse <> 3) Then
            If myDevicesInfo(3).Status = deviceStatus.Off Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 119), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If (result = DialogResult.Yes) Then

                    ' User chose Yes.
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                    DeviceInUse = 3
                    ' When bluetoothDataFile is missing, Re_Connect_Device only opens
                    ' BluetoothForm. DeviceInUse stays 3 and the lines below still call
                    ' ConnectAudio on HFP(3).
                    Re_Connect_Device(DeviceInUse)
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
                Else
                    MessageBox.Show(textLanguage(configuration.lang, 119))
                End If
            Else
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                DeviceInUse = 3

                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LedCh2_Click for channel 4, with prompt text 120.
    ''' </summary>
    Private Sub LedCh4_Click(sender As Object, e As EventArgs) Handles LedCh4.Click
        If (DeviceInUse <> 0) And (DeviceInUse <> 4) Then
            If myDevicesInfo(4).Status = deviceStatus.Off Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 120), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If (result = DialogResult.Yes) Then

                    ' User chose Yes.
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                    DeviceInUse = 4
                    ' If Connect fails and the user declines a retry, myDevicesInfo(4).Status
                    ' stays Off. The lines below then act on whichever channel Re_Connect_Device
                    ' selected.
                    Re_Connect_Device(DeviceInUse)
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
                Else
                    MessageBox.Show(textLanguage(configuration.lang, 120))
                End If
            Else
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                DeviceInUse = 4

                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LedCh2_Click for channel 5, with prompt text 121.
    ''' </summary>
    Private Sub LedCh5_Click(sender As Object, e As EventArgs) Handles LedCh5.Click
        If (DeviceInUse <> 0) And (DeviceInUse <> 5) Then
            If myDevicesInfo(5).Status = deviceStatus.Off Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 121), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If (result = DialogResult.Yes) Then

                    ' User chose Yes.
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                    DeviceInUse = 5
                    Re_Connect_Device(DeviceInUse)
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
                Else
                    MessageBox.Show(textLanguage(configuration.lang, 121))
                End If
            Else
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                DeviceInUse = 5

                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LedCh2_Click for channel 6, with prompt text 122. Channel 7 (MIC) has no LED
    ''' handler here.
    ''' </summary>
    Private Sub LedCh6_Click(sender As Object, e As EventArgs) Handles LedCh6.Click
        If (DeviceInUse <> 0) And (DeviceInUse <> 6) Then
            If myDevicesInfo(6).Status = deviceStatus.Off Then
                Dim result As DialogResult = MessageBox.Show(textLanguage(configuration.lang, 122), textLanguage(configuration.lang, 94), MessageBoxButtons.YesNo)
                If (result = DialogResult.Yes) Then

                    ' User chose Yes.
                    HFP(DeviceInUse).DisconnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                    DeviceInUse = 6
                    Re_Connect_Device(DeviceInUse)
                    HFP(DeviceInUse).ConnectAudio()
                    myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                    LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                    WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                    WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
                Else
                    MessageBox.Show(textLanguage(configuration.lang, 122))
                End If
            Else
                HFP(DeviceInUse).DisconnectAudio()
                myDevicesInfo(DeviceInUse).Status = 2 ' Mute
                DeviceInUse = 6

                HFP(DeviceInUse).ConnectAudio()
                myDevicesInfo(DeviceInUse).Status = 3 ' Un_Mute
                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                WaveformPlotMaster.PlotYAppend(0) : WaveformPlotDigital.PlotYAppend(0)
                WaveformPlotMaster.PlotYAppend(120) : WaveformPlotDigital.PlotYAppend(120)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Connects every saved record whose channel matches requestedDevice, then chooses the channel
    ''' that gets audio. Side effects: DeviceInUse, myDevicesInfo, pair LEDs, the channel radio
    ''' buttons and ButtonBluetooth's colour, and possibly deletion of the data file. Any exception
    ''' ends the routine with its message shown in a box.
    ''' </summary>
    Public Sub Re_Connect_Device(ByVal requestedDevice As Integer)
        ' The ListView is never placed on the form.
        Dim SavedDevices As New ListView
        Dim devicesCount As Integer
        Try
            ' With no saved file there is nothing to reconnect, so the pairing dialog is opened
            ' instead.
            If IO.File.Exists(bluetoothDataFile) Then

                ' Read the contents of the textFile into the SavedDevices.
                Dim readText As IO.StreamReader
                readText = New IO.StreamReader(bluetoothDataFile)
                Dim Line, Line1 As String
                Dim Item1 As ListViewItem

                Dim i As Integer
                Dim USEDCHANNEL As String

                ' Create a Bluetooth Radio object
                Dim Radios As New wclBluetoothRadios


                Do
                    ' Read and display lines of information until the
                    ' end of the file is reached.
                    Line = readText.ReadLine()
                    ' ReadLine returns Nothing at end of file, which ends the record loop.
                    If (Line Is Nothing) Then
                        Exit Do
                    ElseIf 0 = String.Compare(Line, "", True) Then
                    Else
                        ' Each record is twelve lines, as written on pairing and on close: address,
                        ' name, equalizer bands 0 to 8, then channel text. Blank lines are skipped
                        ' only where a record would start; the other lines are taken as they come.
                        Item1 = SavedDevices.Items.Add(Line)
                        ' The eleven following lines become SubItems 1 to 11. In a ListView,
                        ' SubItems(0) is the item's own text, so the address sits at index 0 and
                        ' the channel text at 11.
                        For i = 1 To 11
                            Line1 = readText.ReadLine()
                            Item1.SubItems.Add(Line1)
                        Next

                    End If
                Loop
                readText.Close()
                devicesCount = SavedDevices.Items.Count
                ' Get a list of available Bluetooth Radios
                Dim Res As Integer = Discovery.EnumRadios(Radios)
                ' The rest runs only when wclShowError returns False for the EnumRadios result.
                ' Otherwise control goes straight to the file-deletion check.
                If Not wclErrors.wclShowError(Res) Then

                    ' No radio and no saved record both give message 90 and make no connection
                    ' attempt.
                    If Radios.Count = 0 Then
                        MessageBox.Show(textLanguage(configuration.lang, 90))
                    ElseIf devicesCount = 0 Then
                        MessageBox.Show(textLanguage(configuration.lang, 90))
                    Else
                        ' Adding colors...
                        ButtonBluetooth.BackColor = SystemColors.HotTrack
                        ' Assign the list of known bluetooth devices
                        Devices.Assign(Devices)

                        ' Each record sets DeviceInUse from its channel text. Text that matches
                        ' none of the seven names leaves the value from the previous record, or
                        ' from the caller. Example: records "CH 1" then "ch 3" with
                        ' requestedDevice 3: the first sets 1 and is skipped, the second sets 3
                        ' and is connected.
                        For i = 0 To (devicesCount - 1)

                            USEDCHANNEL = SavedDevices.Items.Item(i).SubItems(11).Text

                            If 0 = String.Compare(USEDCHANNEL, "CH 1", True) Then
                                DeviceInUse = 1
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "CH 2", True) Then
                                DeviceInUse = 2
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "CH 3", True) Then
                                DeviceInUse = 3
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "CH 4", True) Then
                                DeviceInUse = 4
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "CH 5", True) Then
                                DeviceInUse = 5
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "CH 6", True) Then
                                DeviceInUse = 6
                            End If
                            If 0 = String.Compare(USEDCHANNEL, "MIC", True) Then
                                DeviceInUse = 7
                            End If


                            ' Only records for the requested channel are connected. If several
                            ' records carry that channel, each is tried in file order and the last
                            ' success fills myDevicesInfo.
                            If DeviceInUse = requestedDevice Then
                                HFP(DeviceInUse).Radio = Radio
                                ' Each failed Connect asks the user. Yes disconnects, waits, and
                                ' retries the same address; No leaves this record's channel status
                                ' unchanged.
                                Do
                                    ' Set the connection address
                                    HFP(DeviceInUse).Address = SavedDevices.Items(i).SubItems(0).Text
                                    ' The Handsfree Client can connect either to the HandsFree Client service or to the HandsFree Audio Gateway
                                    HFP(DeviceInUse).Service = wclUUIDs.HandsfreeServiceClass_UUID
                                    Res = HFP(DeviceInUse).Connect()
                                    ' Connect returning 0 counts as success. The whole record is
                                    ' then copied into myDevicesInfo and the channel is marked
                                    ' Connected.
                                    If 0 = Res Then
                                        LED_SetPair(USEDCHANNEL)
                                        myDevicesInfo(DeviceInUse).address = SavedDevices.Items(i).SubItems(0).Text
                                        myDevicesInfo(DeviceInUse).name = SavedDevices.Items(i).SubItems(1).Text
                                        myDevicesInfo(DeviceInUse).channel = SavedDevices.Items(i).SubItems(11).Text
                                        myDevicesInfo(DeviceInUse).Status = deviceStatus.Connected ' Connected
                                        myDevicesInfo(DeviceInUse).Equalizer_band0 = SavedDevices.Items(i).SubItems(2).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band1 = SavedDevices.Items(i).SubItems(3).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band2 = SavedDevices.Items(i).SubItems(4).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band3 = SavedDevices.Items(i).SubItems(5).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band4 = SavedDevices.Items(i).SubItems(6).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band5 = SavedDevices.Items(i).SubItems(7).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band6 = SavedDevices.Items(i).SubItems(8).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band7 = SavedDevices.Items(i).SubItems(9).Text
                                        myDevicesInfo(DeviceInUse).Equalizer_band8 = SavedDevices.Items(i).SubItems(10).Text

                                        Exit Do

                                    Else
                                        Dim connectionError As String
                                        connectionError = textLanguage(configuration.lang, 10)
                                        ' The message is text 10, a space, the channel number,
                                        ' then text 11 with no space between. For channel 4 that
                                        ' is text 10 + " 4" + text 11.
                                        connectionError = connectionError & " " & DeviceInUse.ToString & textLanguage(configuration.lang, 11)
                                        Dim result2 As DialogResult = MessageBox.Show(connectionError, textLanguage(configuration.lang, 93), _
                                        MessageBoxButtons.YesNo)
                                        If (result2 = DialogResult.Yes) Then
                                            ' User chose Yes.
                                            HFP(DeviceInUse).Disconnect()
                                            ' The 3000 ms sleep blocks the calling thread, which
                                            ' is the form's thread when this runs from an LED
                                            ' click.
                                            System.Threading.Thread.Sleep(3000)

                                        Else
                                            Exit Do
                                        End If

                                    End If
                                Loop
                                ' A 1000 ms pause follows every matching record, whether it
                                ' connected or the user gave up.
                                System.Threading.Thread.Sleep(1000)

                            End If
                        Next
                        ' DeviceInUse is 0 here only when it was 0 on entry and no record had
                        ' recognised channel text.
                        If DeviceInUse = 0 Then
                            MessageBox.Show(textLanguage(configuration.lang, 13))
                        Else
                            ' After the scan, DeviceInUse holds the channel of the last record
                            ' read. The requested channel gets the audio when it connected;
                            ' otherwise this loop chooses the highest-numbered channel whose
                            ' Status is Connected. Channel 7 (MIC) is never chosen here.
                            For i = 1 To MaxClients
                                If myDevicesInfo(i).Status = deviceStatus.Connected Then
                                    DeviceInUse = i
                                End If
                            Next
                            ' Example: channels 2 and 5 Connected and requested 3. If 3 failed,
                            ' audio goes to 5; if 3 connected, audio goes to 3.
                            If myDevicesInfo(requestedDevice).Status = deviceStatus.Connected Then DeviceInUse = requestedDevice


                            If DeviceInUse <> 0 Then
                                ' The ConnectAudio result goes to wclShowError, but its return
                                ' value is not checked. The radio button and LED below are updated
                                ' either way.
                                wclErrors.wclShowError(HFP(DeviceInUse).ConnectAudio())

                                ' Radio buttons exist only for channels 1 to 6, so channel 7
                                ' checks none.
                                If (DeviceInUse = 1) Then RadioButtonCH1.Checked = True
                                If (DeviceInUse = 2) Then RadioButtonCH2.Checked = True
                                If (DeviceInUse = 3) Then RadioButtonCH3.Checked = True
                                If (DeviceInUse = 4) Then RadioButtonCH4.Checked = True
                                If (DeviceInUse = 5) Then RadioButtonCH5.Checked = True
                                If (DeviceInUse = 6) Then RadioButtonCH6.Checked = True
                                LED_ConnectAudio(myDevicesInfo(DeviceInUse).channel)
                            Else
                                MessageBox.Show(textLanguage(configuration.lang, 117))
                            End If
                        End If

                        ' Removing colors...
                        ButtonBluetooth.BackColor = SystemColors.ControlDarkDark
                    End If
                End If
                ' The saved file is deleted only when DeviceInUse ends at 0 or below, for example
                ' with no usable records and no channel active on entry. An exception skips this
                ' step.
                If DeviceInUse <= 0 Then
                    ' Delete the file.
                    IO.File.Delete(bluetoothDataFile)
                End If
            Else
                ' The dialog is modal and owned by this form; DeviceInUse is left as the caller
                ' set it.
                BluetoothForm.ShowDialog(Me)

            End If

        Catch ex As Exception
            ' Let the user know what went wrong.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each channel up to MaxClients that is not Off and whose HFP state reads 0, sets its LED
    ''' to unpaired. Status is not changed here, so the same channel is handled again on every call
    ''' until something else sets it Off.
    ''' </summary>
    Public Sub Check_OnDisconnect()
        Dim USEDCHANNEL As String

        For i = 1 To MaxClients
            ' Resetting the text on every pass means a channel above 6 passes an empty string to
            ' LED_SetUnPair, never the previous channel's name.
            USEDCHANNEL = ""
            ' Check the connection state: 0 - stDisconnected, 1 - stResolving, 2 - stConnecting, 3 - stConnected, 4 - stDisconnecting
            If ((myDevicesInfo(i).Status <> deviceStatus.Off) AndAlso (HFP(i).State = 0)) Then
                If (i = 1) Then USEDCHANNEL = "CH 1"
                If (i = 2) Then USEDCHANNEL = "CH 2"
                If (i = 3) Then USEDCHANNEL = "CH 3"
                If (i = 4) Then USEDCHANNEL = "CH 4"
                If (i = 5) Then USEDCHANNEL = "CH 5"
                If (i = 6) Then USEDCHANNEL = "CH 6"
                LED_SetUnPair(USEDCHANNEL)
            End If
        Next i

    End Sub

    Private Sub WaveformGraph_PlotDataChanged(sender As Object, e As XYPlotDataChangedEventArgs) Handles WaveformGraph.PlotDataChanged

    End Sub

#End Region

#Region "Methods"

#Region "Util - Language"

    ''' <summary>
    ''' Returns the text numbered selectText in the language numbered selectLang; assigning to the
    ''' function name sets the return value. Example: textLanguage(2, 94) returns
    ''' language(94).german. A language number outside 0 to 3 returns a fixed error string, whatever
    ''' selectText is.
    ''' </summary>
    Function textLanguage(ByVal selectLang As Integer, ByVal selectText As Integer) As String
        Select Case selectLang
            Case 0
                textLanguage = language(selectText).english
            Case 1
                textLanguage = language(selectText).french
            Case 2
                textLanguage = language(selectText).german
            Case 3
                textLanguage = language(selectText).spanish
            Case Else
                textLanguage = "Error no language selected"
        End Select
    End Function

#End Region

#End Region
End Class
