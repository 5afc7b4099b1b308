' Lets the user find Bluetooth devices on the first local radio, give each listed device a channel
' by editing the third list column through ComboBoxCH, and then connect them all as hands-free
' clients. Discover stores the radio in MainForm.Radio, and Connect later hands that same radio to
' every MainForm.HFP client, so Discover has to run before Connect. Connect first checks that
' every row has a real and distinct channel. It then connects each row, fills
' MainForm.myDevicesInfo and writes one record per connected device to MainForm.bluetoothDataFile.
' Finally it opens audio on a single device, calls MainForm.SetUp and closes the form.
Imports wcl.wclErrors
Imports System.IO

Public Class BluetoothForm
    ''' <summary>
    ''' The row whose channel cell is being edited. MouseDown sets it and SelectedIndexChanged
    ''' writes into it, so a combo change always lands on the row clicked last.
    ''' </summary>
    Private MyItem As ListViewItem
    ''' <summary>
    ''' Set to 1 by Discover and 2 by Connect; nothing in this form reads it back.
    ''' </summary>
    Public ButtonPushed As Integer


    Private Sub ButtonDiscover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDiscover.Click
        Me.Cursor = Cursors.WaitCursor
        LabelInfo.Text = MainForm.textLanguage(MainForm.configuration.lang, 7)
        ButtonDiscover.BackColor = SystemColors.HotTrack
        ButtonPushed = 1
        ListViewDevices.Items.Clear()
        ' A fresh collection that EnumRadios fills; it is used only to pick the radio.
        Dim Radios As New wcl.wclBluetoothRadios
        ' The branch runs only when wclShowError returns False, which the code treats as the call
        ' having no error.
        If wcl.wclErrors.wclShowError(MainForm.Discovery.EnumRadios(Radios)) = False Then
            If Radios.Count = 0 Then
                MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 8))
            Else
                ' Only the first radio is used, even when several are present.
                MainForm.Radio.Assign(Radios(0))
                ' Searching devices
                wcl.wclErrors.wclShowError(MainForm.Discovery.Discovery(MainForm.Radio))
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds up the widths of the columns before COL to get that column's left edge in list
    ''' coordinates. For example, with widths 120, 100 and 80 and COL = 2, the loop adds 120 and 100
    ''' and stops at X = 2, returning 220.
    ''' </summary>
    Private Function GetColumnStartXposition(ByVal COL As Integer)
        Dim Col_Header As Integer = 0
        For X As Integer = 0 To ListViewDevices.Columns.Count
            If COL = X Then
                Exit For
            End If
            Col_Header = Col_Header + ListViewDevices.Columns(X).Width
        Next
        Return Col_Header
    End Function

    ''' <summary>
    ''' A click inside the channel column shows ComboBoxCH over the clicked cell; a click anywhere
    ''' else in the list hides it.
    ''' </summary>
    Private Sub ListViewDevices_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewDevices.MouseDown
        Dim Column_2 As Object = GetColumnStartXposition(2)
        Dim Column_2_width As Integer = ListViewDevices.Columns(2).Width
        ' Both comparisons are strict, so the column edges do not count. With the widths 120, 100
        ' and 80, only e.X from 221 to 299 opens the editor.
        If e.X > Column_2 And e.X < Column_2 + Column_2_width Then
            ' A click below the last row returns Nothing and leaves the combo as it was.
            MyItem = ListViewDevices.GetItemAt(e.X, e.Y)
            If MyItem Is Nothing Then Exit Sub
            Dim ComboBoxBounds As New Rectangle
            ComboBoxBounds = MyItem.SubItems(2).Bounds
            ' SubItem bounds are in the list's coordinates; adding the list's Left and Top offsets
            ' the rectangle by the list's position, plus 2 pixels to the right.
            ComboBoxBounds.X = ComboBoxBounds.X + ListViewDevices.Left + 2
            ComboBoxBounds.Y = ComboBoxBounds.Y + ListViewDevices.Top

            ComboBoxCH.Bounds = ComboBoxBounds

            ' Preselects the entry matching the cell text; text the combo lacks, such as the
            ' initial placeholder, falls back to the first entry. Setting SelectedIndex to a
            ' different value raises SelectedIndexChanged, which writes that text into the cell
            ' and hides the combo before the next lines show it again.
            Dim index As Integer = ComboBoxCH.FindStringExact(MyItem.SubItems(2).Text)
            If index = -1 Then
                ComboBoxCH.SelectedIndex = 0
            Else
                ComboBoxCH.SelectedIndex = index
            End If
            ComboBoxCH.Visible = True
            ComboBoxCH.BringToFront()
            ComboBoxCH.Focus()
        Else
            ComboBoxCH.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen text into the edited row and colours the row by channel: CH 1 red, CH 2
    ''' green, CH 3 white, CH 4 fuchsia, CH 5 blue and CH 6 yellow. Any other text keeps the row's
    ''' current colour.
    ''' </summary>
    Private Sub ComboBoxCH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCH.SelectedIndexChanged
        MyItem.SubItems(2).Text = ComboBoxCH.Text
        ComboBoxCH.Visible = False
        ListViewDevices.Focus()

        MyItem.SubItems(2).Text = ComboBoxCH.Text


        If ComboBoxCH.Text = "CH 1" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.Red
        End If

        If ComboBoxCH.Text = "CH 2" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.Green
        End If

        If ComboBoxCH.Text = "CH 3" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.White
        End If
        If ComboBoxCH.Text = "CH 4" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.Fuchsia
        End If
        If ComboBoxCH.Text = "CH 5" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.Blue
        End If
        If ComboBoxCH.Text = "CH 6" Then
            ListViewDevices.Items(MyItem.Index).BackColor = Color.Yellow
        End If
    End Sub

    Private Sub ButtonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConnect.Click
        Dim Radios As New wcl.wclBluetoothRadios
        Dim Res As Integer
        Dim fs_bluetooth_data As FileStream
        Dim sw_bluetooth_data As StreamWriter

        ' The file is emptied only once the checks below have passed, so an early exit keeps the
        ' earlier pairing.
        fs_bluetooth_data = New FileStream(MainForm.bluetoothDataFile, FileMode.OpenOrCreate, FileAccess.Write)
        sw_bluetooth_data = New StreamWriter(fs_bluetooth_data)

        Me.Cursor = Cursors.WaitCursor
        ButtonPushed = 2
        ' Counted once; the rows are not expected to change while this handler runs.
        Dim num_devices As Integer = ListViewDevices.Items.Count()

        If wcl.wclErrors.wclShowError(MainForm.Discovery.EnumRadios(Radios)) = False Then

            If Radios.Count = 0 Then
                MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 90))
            ElseIf num_devices = 0 Then
                MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 91))
            Else

                ' The comparison ignores case. The first row still holding text 88 stops the whole
                ' connect before any device is touched.
                For X As Integer = 0 To num_devices - 1
                    Dim channel As String = ListViewDevices.Items(X).SubItems(2).Text
                    If 0 = String.Compare(channel, MainForm.textLanguage(MainForm.configuration.lang, 88), True) Then
                        MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 115))
                        sw_bluetooth_data.Close()

                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Next

                'informa que tenga un único elemento en la columna CH
                For X As Integer = 0 To num_devices - 1
                    ' Compares every pair of rows once. For example, "CH 2" and "ch 2" count as a
                    ' duplicate and abort the connect.
                    Dim channel_x As String = ListViewDevices.Items(X).SubItems(2).Text
                    For Y As Integer = X + 1 To num_devices - 1
                        Dim channel_y As String = ListViewDevices.Items(Y).SubItems(2).Text
                        If (0 = String.Compare(channel_x, channel_y, True)) Then
                            MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 9))
                            sw_bluetooth_data.Close()

                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    Next
                Next
                ButtonConnect.BackColor = SystemColors.HotTrack
                ' The writer has not written anything yet, so the records that follow start at the
                ' beginning of the now-empty file.
                fs_bluetooth_data.SetLength(0)

                LabelInfo.Text = MainForm.textLanguage(MainForm.configuration.lang, 116)

                ' Each row is handled in list order. A retry jumps back to RetryConnect and reruns
                ' the same X.
                For X As Integer = 0 To num_devices - 1
RetryConnect:
                    Dim channel As String = ListViewDevices.Items(X).SubItems(2).Text 'Me llevo el nombre del dispositivo

                    ' Maps the channel text to a slot: CH 1 to CH 6 become 1 to 6, and MIC becomes
                    ' 7. Text matching none of these leaves DeviceInUse at the previous row's
                    ' slot, or at 0 from Load.
                    If (0 = String.Compare(channel, "CH 1", True)) Then
                        MainForm.DeviceInUse = 1
                    End If
                    If (0 = String.Compare(channel, "CH 2", True)) Then
                        MainForm.DeviceInUse = 2
                    End If
                    If (0 = String.Compare(channel, "CH 3", True)) Then
                        MainForm.DeviceInUse = 3
                    End If
                    If (0 = String.Compare(channel, "CH 4", True)) Then
                        MainForm.DeviceInUse = 4
                    End If
                    If (0 = String.Compare(channel, "CH 5", True)) Then
                        MainForm.DeviceInUse = 5
                    End If
                    If (0 = String.Compare(channel, "CH 6", True)) Then
                        MainForm.DeviceInUse = 6
                    End If
                    If (0 = String.Compare(channel, "MIC", True)) Then
                        MainForm.DeviceInUse = 7
                    End If


                    ' Points the slot's hands-free client at the shared radio, the address from
                    ' column 0 and the hands-free service class.
                    MainForm.HFP(MainForm.DeviceInUse).Radio = MainForm.Radio
                    MainForm.HFP(MainForm.DeviceInUse).Address = ListViewDevices.Items(X).SubItems(0).Text
                    MainForm.HFP(MainForm.DeviceInUse).Service = wcl.wclUUIDs.HandsfreeServiceClass_UUID

                    ' Connecting to device
                    Res = MainForm.HFP(MainForm.DeviceInUse).Connect()

                    ' A result of 0 means the connection succeeded.
                    If (Res = 0) Then 'Si el dispositivo se conecta correctamente
                        ' Only a successful connection updates the device LED and fills the slot's
                        ' info.
                        MainForm.LED_SetPair(channel)

                        MainForm.myDevicesInfo(MainForm.DeviceInUse).address = ListViewDevices.Items(X).SubItems(0).Text
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).name = ListViewDevices.Items(X).SubItems(1).Text
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).channel = ListViewDevices.Items(X).SubItems(2).Text
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Status = MainForm.deviceStatus.Connected

                        ' Every new pairing starts all nine equalizer bands at "20".
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band0 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band1 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band2 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band3 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band4 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band5 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band6 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band7 = "20"
                        MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band8 = "20"

                        ' Each connected device adds 12 lines in loop order: address, name, bands
                        ' 0 to 8, then channel. A device that fails and is skipped writes nothing.
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).address)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).name)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band0)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band1)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band2)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band3)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band4)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band5)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band6)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band7)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).Equalizer_band8)
                        sw_bluetooth_data.WriteLine(MainForm.myDevicesInfo(MainForm.DeviceInUse).channel) 'El canal por el que se conecta.

                    Else 'Si el dispositivo no se conecta correctamente

                        ' The failure prompt joins message 92, the slot number and message 11, and
                        ' asks Yes or No under title 93.
                        Dim connectionError As String
                        connectionError = MainForm.textLanguage(MainForm.configuration.lang, 92)

                        Me.Cursor = Cursors.Default
                        connectionError = connectionError & " " & MainForm.DeviceInUse.ToString & MainForm.textLanguage(MainForm.configuration.lang, 11)
                        Dim Result1 As DialogResult = MessageBox.Show(connectionError, MainForm.textLanguage(MainForm.configuration.lang, 93), MessageBoxButtons.YesNo)
                        ' Yes disconnects the client, waits 3 seconds and retries the same row. No
                        ' keeps the wait cursor and moves on, leaving that slot unconnected.
                        If Result1 = DialogResult.Yes Then
                            Me.Cursor = Cursors.WaitCursor

                            ' Disconnecting
                            MainForm.HFP(MainForm.DeviceInUse).Disconnect()

                            Threading.Thread.Sleep(3000)
                            GoTo RetryConnect
                        Else
                            Me.Cursor = Cursors.WaitCursor

                        End If

                    End If

                    ' Pauses 3 seconds after each row, so connecting n rows takes at least 3n
                    ' seconds.
                    Threading.Thread.Sleep(3000)

                Next

                ' DeviceInUse holds the slot of the last row whose text matched. When that row did
                ' not connect, the highest connected channel 1 to 6 takes its place, or none. It is
                ' 0 when no row matched, because Load resets it, or none connected.
                If MainForm.myDevicesInfo(MainForm.DeviceInUse).Status <> MainForm.deviceStatus.Connected Then
                    MainForm.DeviceInUse = 0
                    For i As Integer = 1 To MainForm.MaxClients
                        If MainForm.myDevicesInfo(i).Status = MainForm.deviceStatus.Connected Then MainForm.DeviceInUse = i
                    Next
                End If
                If MainForm.DeviceInUse = 0 Then
                    MessageBox.Show(MainForm.textLanguage(MainForm.configuration.lang, 95))
                Else
                    ' Only one device gets the audio link. Its channel's radio button is then
                    ' checked on MainForm, and slot 7 checks none.
                    wcl.wclErrors.wclShowError(MainForm.HFP(MainForm.DeviceInUse).ConnectAudio())
                    If MainForm.DeviceInUse = 1 Then
                        MainForm.RadioButtonCH1.Checked = True
                    End If
                    If MainForm.DeviceInUse = 2 Then
                        MainForm.RadioButtonCH2.Checked = True
                    End If
                    If MainForm.DeviceInUse = 3 Then
                        MainForm.RadioButtonCH3.Checked = True
                    End If
                    If MainForm.DeviceInUse = 4 Then
                        MainForm.RadioButtonCH4.Checked = True
                    End If
                    If MainForm.DeviceInUse = 5 Then
                        MainForm.RadioButtonCH5.Checked = True
                    End If
                    If MainForm.DeviceInUse = 6 Then
                        MainForm.RadioButtonCH6.Checked = True
                    End If
                    MainForm.LED_ConnectAudio(MainForm.myDevicesInfo(MainForm.DeviceInUse).channel)

                End If
            End If
        End If

        ' Closing the writer flushes the records to disk. This runs on every path that gets here,
        ' including the no radio and no devices cases, which leave the file as it was.
        sw_bluetooth_data.Close()
        ' Every path that reaches this point disables Connect, calls MainForm.SetUp and closes the
        ' form. This includes runs where no device connected.
        ButtonConnect.BackColor = SystemColors.Control
        ButtonConnect.Enabled = False
        MainForm.SetUp()
        Me.Cursor = Cursors.Default
        Me.Close()
        ListViewDevices.Items.Clear()
        LabelInfo.Text = ""

    End Sub

    ''' <summary>
    ''' Resets DeviceInUse so that Connect starts from slot 0 and applies the localized texts. Text
    ''' 3 labels both the Connect button and the first column.
    ''' </summary>
    Private Sub BluetoothForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainForm.DeviceInUse = 0
        ListViewDevices.Items.Clear()
        LabelInfo.Text = ""
        ButtonDiscover.Text = MainForm.textLanguage(MainForm.configuration.lang, 2)
        ButtonConnect.Text = MainForm.textLanguage(MainForm.configuration.lang, 3)
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 1)
        ListViewDevices.Columns(0).Text = MainForm.textLanguage(MainForm.configuration.lang, 3)
        ListViewDevices.Columns(1).Text = MainForm.textLanguage(MainForm.configuration.lang, 4)
        ListViewDevices.Columns(2).Text = MainForm.textLanguage(MainForm.configuration.lang, 5)
    End Sub


End Class
