Imports System.IO
Imports ObbeLia

Public Class AudioTests
    Private Shared Function Level(main As MainForm) As Integer
        Return CInt(main.Labelanalog.Text.Replace("dB", ""))
    End Function

    Private Shared Function Picture(c As Control) As Byte()
        Using image As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(image, New Rectangle(0, 0, c.Width, c.Height))
            Using stream As New MemoryStream()
                image.Save(stream, Imaging.ImageFormat.Bmp)
                Return stream.ToArray()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub OK_without_an_output_says_so_and_the_chosen_output_is_used()
        ' Sensor 2 is saved as paired before Start, which then shows the output dialog handled
        ' below.
        UI.Run(Sub()
                   Program.SavePaired(2)
                   ' The handler is registered before Start so it is in place when the output
                   ' dialog opens. The first OK, with nothing selected, must leave the dialog open
                   ' and show a message; picking index 2 then closes it.
                   UI.When(Of OutputForm)(Sub(o)
                                              Assert.Equal({"Headset Earphone (Bluetooth Audio)", "Headphones (Stand-in Audio)", "Speakers (Stand-in Audio)"}, o.ComboBoxOutPutDevice.Items.Cast(Of String)())
                                              ' Answer queues the reply for the next message box.
                                              ' Shown records each message as caption and text
                                              ' joined by "|", here with an empty caption.
                                              UI.Answer("OK")
                                              o.ButtonOK.PerformClick()
                                              Assert.True(o.Visible)
                                              o.ComboBoxOutPutDevice.SelectedIndex = 2
                                              o.ButtonOK.PerformClick()
                                          End Sub)
                   Dim main = Program.Start()
                   Assert.Equal("|Nothing was chosen, please try again.", UI.Shown.Single())
                   ' Index 2, the third entry in the list, becomes the main window's output, and
                   ' the sampling timer is running.
                   Assert.Equal(2, main.SelectedOutputDevice)
                   Assert.True(main.Timer_Master.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Each_tick_turns_the_sensor_sound_into_readings_and_graphs()
        UI.Run(Sub()
                   ' Sensors 1 and 3 are paired and CH3 is lit; the 900 ms wait lets the timer
                   ' produce readings for it.
                   Dim main = Program.StartPaired(1, 3)
                   main.RadioButtonCH3.PerformClick()
                   Program.Wait(900)
                   Dim loud = Level(main)
                   ' The meter and the digital label must show the same value as the analog label,
                   ' and the peak must lie between the average and 96.
                   Assert.Equal(loud, CInt(main.Meterdb.Value))
                   Assert.Equal(main.Labelanalog.Text, main.LabelDigital.Text)
                   Assert.InRange(CInt(main.LabelPeak.Text), CInt(main.LabelAvg.Text), 96)
                   ' Index i here matches ComboBoxGraph index i in the view test. Find searches
                   ' all nested controls, and (0) throws if no control of that name exists.
                   Dim graphs As Control() = {main.WaveformGraph, main.WaveformGraphDigital, main.PictureBoxFFT, main.Controls.Find("Waterfall", True)(0), main.Controls.Find("Scope", True)(0)}
                   Dim before = graphs.Select(AddressOf Picture).ToList()
                   ' Switching to CH1 must lower the level by 30 to 96 dB and redraw all five
                   ' graphs, so every new picture differs from its snapshot.
                   main.RadioButtonCH1.PerformClick()
                   Program.Wait(900)
                   Assert.InRange(loud - Level(main), 30, 96)
                   For i = 0 To graphs.Length - 1
                       Assert.NotEqual(before(i), Picture(graphs(i)))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Graph_type_and_View_swap_the_views()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   Dim graphs As Control() = {main.WaveformGraph, main.WaveformGraphDigital, main.PictureBoxFFT, main.Controls.Find("Waterfall", True)(0), main.Controls.Find("Scope", True)(0)}
                   ' For each graph type from 0 to 4, only the graph at the same index is visible
                   ' and the other four are hidden.
                   For picked = 0 To 4
                       main.ComboBoxGraph.SelectedIndex = picked
                       Assert.Equal(graphs.Select(Function(g, i) i = picked), graphs.Select(Function(g) g.Visible))
                   Next
                   ' The view button toggles between the digital label and the meter, so two
                   ' clicks restore the starting state.
                   main.ButtonView.PerformClick()
                   Assert.True(main.LabelDigital.Visible)
                   Assert.False(main.Meterdb.Visible)
                   main.ButtonView.PerformClick()
                   Assert.False(main.LabelDigital.Visible)
                   Assert.True(main.Meterdb.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Normalize_makes_the_current_level_the_zero_and_again_clears_it()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(3)
                   Program.Wait(900)
                   ' Sensor 3 alone is paired; level1 is its level before any normalizing.
                   Dim level1 = Level(main)
                   ' The first click sets LeftVolume to a value from 30 to 100, and the level
                   ' after the next ticks must drop by at least 30 dB.
                   main.ButtonNormalize.PerformClick()
                   Assert.InRange(main.LeftVolume, 30, 100)
                   Program.Wait(900)
                   Assert.InRange(Level(main), 0, level1 - 30)
                   ' A second click clears the offset back to 0, and the level returns to within 5
                   ' dB of level1.
                   main.ButtonNormalize.PerformClick()
                   Assert.Equal(0, main.LeftVolume)
                   Program.Wait(900)
                   Assert.InRange(Level(main), level1 - 5, level1 + 5)
               End Sub)
    End Sub

    <Fact>
    Public Sub Equalizer_sets_the_gains_stores_them_for_the_lit_channel_and_they_come_back()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   Program.Wait(900)
                   Dim flat = Level(main)
                   ' Band gains follow (20 - slider) × 1000. The flat slider value 20 gives 0,
                   ' slider 0 on band 0 gives 20000, and slider 5 later gives 15000.
                   UI.When(Of EqualizerForm)(Sub(eq)
                                                 Assert.Equal(20.0, eq.SlideBand0.Value)
                                                 eq.SlideBand0.Value = 0
                                                 eq.SlideBand1.Value = 0
                                                 Assert.Equal(20000, main.player.GetEqualizerBandGain(0))
                                                 eq.Close()
                                             End Sub)
                   ' Closing the dialog stores band 0 as "0" for channel 1, the lit channel. The
                   ' level must then rise by at least 10 dB.
                   main.ButtonEqulizer.PerformClick()
                   Assert.Equal("0", main.myDevicesInfo(1).Equalizer_band0)
                   Program.Wait(900)
                   Assert.InRange(Level(main), flat + 10, 96)
                   ' The equalizer opened from the settings' calibration button must show the
                   ' stored band 1 value 0. Reset sets the gain back to 0, which stores "20".
                   UI.When(Of SettingsForm)(Sub(s) s.ButtonCal.PerformClick())
                   UI.When(Of EqualizerForm)(Sub(eq)
                                                 Assert.Equal(0.0, eq.SlideBand1.Value)
                                                 eq.ButtonReset.PerformClick()
                                                 Assert.Equal(0, main.player.GetEqualizerBandGain(1))
                                                 eq.SlideBand0.Value = 5
                                                 eq.Close()
                                             End Sub)
                   main.ButtonSettings.PerformClick()
                   Assert.Equal("20", main.myDevicesInfo(1).Equalizer_band1)
                   ' After closing and a new start, band 0 comes back from the saved value as
                   ' 15000 = (20 - 5) × 1000.
                   main.Close()
                   Program.ChooseOutput(0)
                   main = Program.Start()
                   Assert.Equal(15000, main.player.GetEqualizerBandGain(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_drive_the_timer_offset_volume_language_and_calibration_reset()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1, 2)
                   ' Band 4 is set off flat, as "30" and -10000 = (20 - 30) × 1000, so the factory
                   ' reset has something to undo.
                   main.myDevicesInfo(1).Equalizer_band4 = "30"
                   main.player.SetEqualizerBandGain(4, -10000)
                   UI.When(Of SettingsForm)(Sub(s)
                                                ' Each slider acts on the main window. Refresh 250
                                                ' sets the timer interval and its label, offset 15
                                                ' sets both channel volumes, and volume 80 sets the
                                                ' player volume on both sides.
                                                s.SlideRefresh.Value = 250
                                                s.SlideOffset.Value = 15
                                                s.SlideVolume.Value = 80
                                                ' Language index 3 is written to config at once and
                                                ' relabels the still-open dialog in Spanish.
                                                s.ComboBoxLanguage.SelectedIndex = 3
                                                Assert.Equal("3", File.ReadAllText("config").Trim())
                                                Assert.Equal("Volumen", s.Label5.Text)
                                                ' The queued OK answers the factory reset's message,
                                                ' which appears in Spanish because the language has
                                                ' already changed.
                                                UI.Answer("OK")
                                                s.ButtonFactoryReset.PerformClick()
                                                s.Close()
                                            End Sub)
                   main.ButtonSettings.PerformClick()
                   Assert.Equal(250, main.Timer_Master.Interval)
                   Assert.Equal("250ms", main.LabelSampleRate.Text)
                   Assert.Equal({15, 15}, {main.LeftVolume, main.RightVolume})
                   Dim left, right As Integer
                   main.player.GetPlayerVolume(left, right)
                   Assert.Equal({80, 80}, {left, right})
                   Assert.Equal("Elegir canal", main.Label8.Text)
                   Assert.Equal("20", main.myDevicesInfo(1).Equalizer_band4)
                   ' The reset returns band 4 to "20" and its gain to 0.
                   Assert.Equal(0, main.player.GetEqualizerBandGain(4))
                   Assert.Equal("|Calibraci" & ChrW(243) & "n restablecida de f" & ChrW(225) & "brica", UI.Shown.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub Info_and_Help_find_their_files_in_the_program_folder()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   UI.When(Of SettingsForm)(Sub(s)
                                                ' Mono cannot hand a data file to its viewer; it refuses only a file that is there.
                                                UI.Answer("OK", "OK")
                                                ' Two OK answers are queued, one for each button's
                                                ' message.
                                                s.ButtonInfo.PerformClick()
                                                s.ButtonHelp.PerformClick()
                                                Assert.Equal({"|Access denied", "|Access denied"}, UI.Shown)
                                                s.Close()
                                            End Sub)
                   main.ButtonSettings.PerformClick()
               End Sub)
    End Sub
End Class
