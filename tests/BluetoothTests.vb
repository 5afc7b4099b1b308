Imports System.IO
Imports System.Reflection
Imports ObbeLia

Public Class BluetoothTests
    ' Picks a channel for a row of the discovered list, as the user does: a click in its channel
    ' column opens the channel box, then a choice in it.
    Private Shared Sub ChooseChannel(b As BluetoothForm, row As Integer, channel As String)
        Dim list = b.ListViewDevices
        ' The click point is 10 pixels into the third column, past the widths of the first two,
        ' and 3 pixels below the row's top. That puts it in the row's channel cell.
        Dim x = list.Columns(0).Width + list.Columns(1).Width + 10
        Dim y = list.Items(row).Bounds.Top + 3
        ' OnMouseDown is protected on Control, so reflection is used to raise the list's
        ' mouse-down the way a real click would.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        ' Choosing in the box that the click opened writes the channel into that row.
        b.ComboBoxCH.SelectedItem = channel
    End Sub

    Private Shared Function Names(b As BluetoothForm) As String()
        ' Column 1 holds each row's device name.
        Return b.ListViewDevices.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub Pair_connects_the_JSS_sensors_on_their_channels_and_saves_them()
        UI.Run(Sub()
                   Dim main = Program.Start()
                   UI.When(Of BluetoothForm)(Sub(b)
                                                 b.ButtonDiscover.PerformClick()
                                                 ' A second discovery must not add rows; the list
                                                 ' still holds three sensors.
                                                 b.ButtonDiscover.PerformClick()
                                                 Assert.Equal({"JSS Sensor 1", "JSS Sensor 2", "JSS Sensor 3"}, Names(b))
                                                 ' Rows 0, 1 and 2 get CH 2, CH 1 and CH 5, and the
                                                 ' row text shows the choice.
                                                 ChooseChannel(b, 0, "CH 2")
                                                 ChooseChannel(b, 1, "CH 1")
                                                 ChooseChannel(b, 2, "CH 5")
                                                 Assert.Equal("CH 2", b.ListViewDevices.Items(0).SubItems(2).Text)
                                                 b.ButtonConnect.PerformClick()
                                             End Sub)
                   Program.ChooseOutput(1)
                   main.ButtonBluetooth.PerformClick()
                   Dim saved = File.ReadAllLines("bluetooth_data")
                   Assert.Equal(36, saved.Length)
                   Assert.Equal({"JSS Sensor 1", "20", "CH 2"}, {saved(1), saved(2), saved(11)})
                   ' CH 2 is connected but not lit, so it shows a yellow off colour. CH 5, the
                   ' last row's channel, is lit and checked, so the last row gets the audio.
                   Assert.Equal(Color.Yellow, main.LedCh2.OffColor)
                   Assert.False(main.LedCh2.Value)
                   Assert.True(main.LedCh5.Value)
                   Assert.True(main.RadioButtonCH5.Checked)
                   ' HFP is indexed by channel number.
                   Assert.Equal(3, main.HFP(1).State)
                   ' Once a sensor is connected, the timer runs and recording is enabled.
                   Assert.True(main.Timer_Master.Enabled)
                   Assert.True(main.ButtonRecord.Enabled)
                   ' Sensor 2 (CH 1) drops and comes back: CH 1, reconnected, gets the audio
                   ' although CH 2 is still connected.
                   Program.SetSensor(2, False)
                   ' The 400 ms wait lets the drop be seen before the sensor returns. Yes answers
                   ' the reconnect prompt shown when CH1 is chosen.
                   Program.Wait(400)
                   Program.SetSensor(2, True)
                   UI.Answer("Yes")
                   main.RadioButtonCH1.PerformClick()
                   Assert.Equal(1, main.DeviceInUse)
                   Assert.True(main.LedCh1.Value And main.RadioButtonCH1.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub Pair_shows_why_it_cannot_connect()
        UI.Run(Sub()
                   Dim main = Program.Start()
                   ' The sensor list is kept so it can be restored after being deleted and
                   ' filtered.
                   Dim sensors = File.ReadAllLines("sensors.txt")
                   UI.When(Of BluetoothForm)(Sub(b)
                                                 ' Four OK answers cover the four messages that
                                                 ' follow, in order.
                                                 UI.Answer("OK", "OK", "OK", "OK")
                                                 ' With the list file missing there is no radio.
                                                 ' Without any line containing "JSS", no compatible
                                                 ' device is found. With the full list, the three
                                                 ' sensors appear.
                                                 File.Delete("sensors.txt")
                                                 b.ButtonDiscover.PerformClick()
                                                 File.WriteAllLines("sensors.txt", sensors.Where(Function(l) Not l.Contains("JSS")))
                                                 b.ButtonDiscover.PerformClick()
                                                 File.WriteAllLines("sensors.txt", sensors)
                                                 b.ButtonDiscover.PerformClick()
                                                 ' Connect with no channels set asks for one per row.
                                                 ' Then two rows on CH 3 break the
                                                 ' one-device-per-channel rule.
                                                 b.ButtonConnect.PerformClick()
                                                 ChooseChannel(b, 0, "CH 1")
                                                 ChooseChannel(b, 1, "CH 3")
                                                 ChooseChannel(b, 2, "CH 3")
                                                 b.ButtonConnect.PerformClick()
                                                 Assert.Equal({"|No Bluetooth radio found", "|No compatible device found", "|Select a channel for each device", "|Each channel can be used only once"}, UI.Shown)
                                                 ' The rows now hold CH 1, CH 3 and CH 2 for sensors
                                                 ' 1, 2 and 3. Sensors 1 and 3 are off, so channels 1
                                                 ' and 2 fail, and the two No answers decline the
                                                 ' retries.
                                                 ChooseChannel(b, 2, "CH 2")
                                                 Program.SetSensor(1, False)
                                                 Program.SetSensor(3, False)
                                                 UI.Answer("No", "No")
                                                 b.ButtonConnect.PerformClick()
                                             End Sub)
                   Program.ChooseOutput(0)
                   main.ButtonBluetooth.PerformClick()
                   Assert.Equal({"Connection Error|Connection failed on channel 1. Try again?", "Connection Error|Connection failed on channel 2. Try again?"}, UI.Shown.Skip(4))
                   ' Only the sensor that connected is saved, which gives 12 lines.
                   Assert.Equal(12, File.ReadAllLines("bluetooth_data").Length)
                   ' CH 1 and CH 2 failed, and CH 3 (sensor 2) is connected.
                   Assert.Equal({0, 0, 3}, {main.HFP(1).State, main.HFP(2).State, main.HFP(3).State})
                   ' The last row failed: the audio goes to the one that connected.
                   Assert.Equal(3, main.DeviceInUse)
                   Assert.True(main.LedCh3.Value And main.RadioButtonCH3.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub Pair_in_French_refuses_a_row_without_a_channel()
        UI.Run(Sub()
                   ' Config "1" selects French before start.
                   File.WriteAllText("config", "1")
                   Dim main = Program.StartPaired(3)
                   UI.When(Of BluetoothForm)(Sub(b)
                                                 ' Only two of the three rows get a channel, so
                                                 ' Connect refuses with message 115 of language 1.
                                                 b.ButtonDiscover.PerformClick()
                                                 ChooseChannel(b, 0, "CH 1")
                                                 ChooseChannel(b, 1, "CH 2")
                                                 UI.Answer("OK")
                                                 b.ButtonConnect.PerformClick()
                                                 b.Close()
                                             End Sub)
                   main.ButtonBluetooth.PerformClick()
                   Assert.Equal("|" & main.textLanguage(1, 115), UI.Shown.Single())
                   ' The file still holds only the one sensor saved by StartPaired(3), which is 12
                   ' lines.
                   Assert.Equal(12, File.ReadAllLines("bluetooth_data").Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_reconnects_the_saved_sensors_and_asks_again_for_one_switched_off()
        UI.Run(Sub()
                   ' Sensor 2 is off before start, so its channel fails to reconnect and No
                   ' declines the retry.
                   Program.SetSensor(2, False)
                   UI.Answer("No")
                   Dim main = Program.StartPaired(1, 2, 3)
                   Assert.Equal("Connection Error|Connection failed on channel 2. Try again?", UI.Shown.Single())
                   ' Channels 1 and 3 reconnect. CH 1 shows yellow because it is connected but not
                   ' lit, and CH 3, the last saved, gets the audio.
                   Assert.Equal({3, 0, 3}, {main.HFP(1).State, main.HFP(2).State, main.HFP(3).State})
                   Assert.Equal(Color.Yellow, main.LedCh1.OffColor)
                   Assert.True(main.LedCh3.Value)
                   Assert.Equal(3, main.DeviceInUse)
                   Assert.True(main.Timer_Master.Enabled)
                   ' The last saved sensor is off as well: the audio goes to one that connected.
                   main.Close()
                   ' With sensors 2 and 3 off, two No answers decline both retries and the audio
                   ' falls back to CH 1. Shown covers both starts: one message from the first
                   ' start and two from the second.
                   Program.SetSensor(3, False)
                   UI.Answer("No", "No")
                   main = Program.StartPaired(1, 2, 3)
                   Assert.Equal(1, main.DeviceInUse)
                   Assert.True(main.LedCh1.Value And main.RadioButtonCH1.Checked)
                   Assert.Equal(3, UI.Shown.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_with_every_saved_sensor_off_forgets_them()
        UI.Run(Sub()
                   Program.SetSensor(1, False)
                   ' Sensor 1 is the only saved sensor and it is off. No declines the retry, and
                   ' OK answers the message that follows.
                   Program.SavePaired(1)
                   UI.Answer("No", "OK")
                   Dim main = Program.Start()
                   Assert.Equal("|No audio device connected", UI.Shown(1))
                   ' With nothing connected, the saved file is deleted and the timer stays off.
                   Assert.False(File.Exists("bluetooth_data"))
                   Assert.False(main.Timer_Master.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Switching_channel_moves_audio_LED_colour_and_equalizer()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1, 2)
                   ' Channel 1's band 0 is set to "25", which gives gain -5000 = (20 - 25) × 1000
                   ' once CH1 is selected.
                   main.myDevicesInfo(1).Equalizer_band0 = "25"
                   main.RadioButtonCH1.PerformClick()
                   Assert.Equal(1, main.DeviceInUse)
                   Assert.True(main.LedCh1.Value)
                   Assert.False(main.LedCh2.Value)
                   ' Each channel has its own line colour: red for CH1 and green for CH2.
                   Assert.Equal(Color.Red, main.WaveformPlotMaster.LineColor)
                   Assert.Equal(-5000, main.player.GetEqualizerBandGain(0))
                   ' Clicking a LED selects its channel, just as the radio button does.
                   UI.Click(main.LedCh2)
                   Assert.Equal(2, main.DeviceInUse)
                   Assert.Equal(Color.Green, main.WaveformPlotMaster.LineColor)
                   ' CH4 has no connection. Its message offers to reconnect, No declines, OK
                   ' answers the next message, and the audio stays on CH2.
                   UI.Answer("No", "OK")
                   main.RadioButtonCH4.PerformClick()
                   Assert.Equal(2, main.DeviceInUse)
                   Assert.StartsWith("Channel Not Connected|Channel 4 is not connected", UI.Shown(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub An_unconnected_channel_is_reconnected_from_the_saved_sensors()
        UI.Run(Sub()
                   Program.SetSensor(3, False)
                   UI.Answer("No")
                   ' The saved order is 3 then 1. Sensor 3 fails, so the audio goes to CH1.
                   Dim main = Program.StartPaired(3, 1)
                   Assert.Equal(1, main.DeviceInUse)
                   Program.SetSensor(3, True)
                   ' With sensor 3 back, choosing CH3 offers to reconnect. Yes connects it and
                   ' loads its saved bands, with band 8 flat at "20".
                   UI.Answer("Yes")
                   main.RadioButtonCH3.PerformClick()
                   Assert.Equal(3, main.DeviceInUse)
                   Assert.Equal(3, main.HFP(3).State)
                   Assert.True(main.LedCh3.Value)
                   Assert.Equal("20", main.myDevicesInfo(3).Equalizer_band8)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_sensor_that_drops_turns_its_LED_red()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1, 2)
                   Program.SetSensor(1, False)
                   ' The 400 ms wait lets the drop be seen: the LED turns red and the status
                   ' becomes Off, while CH2 stays lit.
                   Program.Wait(400)
                   Assert.Equal(Color.Red, main.LedCh1.OffColor)
                   Assert.Equal(MainForm.deviceStatus.Off, main.myDevicesInfo(1).Status)
                   Assert.True(main.LedCh2.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_saves_the_sensors_with_their_bands_and_disconnects_them()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1, 2)
                   ' Band 3 of channel 2 is changed so that its save can be checked.
                   main.myDevicesInfo(2).Equalizer_band3 = "30"
                   ' The clients are copied before Close so the same objects can be checked for
                   ' state 0 afterwards.
                   Dim clients = main.HFP.ToArray()
                   main.Close()
                   Dim saved = File.ReadAllLines("bluetooth_data")
                   Assert.Equal(24, saved.Length)
                   Assert.Equal({"JSS Sensor 2", "30", "CH 2"}, {saved(13), saved(17), saved(23)})
                   Assert.Equal({0, 0}, {clients(1).State, clients(2).State})
               End Sub)
    End Sub
End Class
