Imports System.IO
Imports System.Reflection
Imports ObbeLia

Public Class RecordTests
    ' The streams of a video as ffprobe reads them, "codec_type,duration" a line.
    Private Shared Function Probe(file As String) As String()
        ' ffprobe prints one codec type per stream with no header or key names, so a video holding
        ' one video stream and then one audio stream comes back as {"video", "audio"}. The path is
        ' quoted so that a name with spaces passes as one argument. Redirecting output needs
        ' UseShellExecute off.
        Dim info As New ProcessStartInfo("ffprobe", "-v error -show_entries stream=codec_type -of csv=p=0 """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            ' The output is read to the end before WaitForExit, so a child that fills the pipe is
            ' never left blocked while the test waits on it.
            Dim text = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' RemoveEmptyEntries drops the empty piece after the final line feed.
            Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>
    ''' Gives the largest absolute 16-bit sample after the first 44 bytes of the WAV file, so the
    ''' test can tell a recorded sound from silence.
    ''' </summary>
    Private Shared Function Peak(wav As String) As Integer
        Dim data = File.ReadAllBytes(wav)
        Dim highest = 0
        ' Stepping by 2 up to Length - 2 reads every whole sample and skips a trailing odd byte.
        For i = 44 To data.Length - 2 Step 2
            ' Widening to Integer before Math.Abs lets -32768 become 32768 instead of overflowing
            ' Int16.
            highest = Math.Max(highest, Math.Abs(CInt(BitConverter.ToInt16(data, i))))
        Next
        Return highest
    End Function

    <Fact>
    Public Sub Record_pause_and_stop_leave_a_video_of_the_window_with_the_sensor_sound()
        UI.Run(Sub()
                   ' Pairs sensor 3 and queues the choice of the first audio output, which is
                   ' answered while the main window starts.
                   Dim main = Program.StartPaired(3)
                   Dim order = UI.Form(Of WorkOrderForm)()
                   order.TextBoxVIN.Text = "VIN123"
                   order.TextBoxWorkOrder.Text = "WO 77"
                   ' Left by an earlier recording under the same name.
                   File.WriteAllText("Recordings/WO77.avi", "old")
                   File.WriteAllText("Videos/Video-VIN123WO77.avi", "old")
                   ' Queued before the click, because the input box opens modally inside
                   ' PerformClick and only the answer timer can close it.
                   UI.Answer("WO 77")
                   main.ButtonRecord.PerformClick()
                   ' Shown keeps the box's text from before the answer was typed, so this shows
                   ' the box was opened holding the work order.
                   Assert.Contains("|WO 77|", UI.Shown.Single())
                   ' The spaces are dropped from the name, so "WO 77" becomes "WO77", the name
                   ' used for the recording files.
                   Assert.Equal("Date Stamp: WO77", main.TextBoxDateTime.Text)
                   Assert.Equal("VIN: VIN123", main.TextBoxVIN.Text)
                   ' Or evaluates all three, and the assertion passes only if every one of them is
                   ' disabled while recording.
                   Assert.False(main.ButtonRecord.Enabled Or main.ButtonSettings.Enabled Or main.PanelRadioButtons.Enabled)
                   Program.Wait(1500)
                   main.ButtonPause.PerformClick()
                   Assert.Equal("Play", main.MessagePause)
                   Program.Wait(1000)
                   main.ButtonPause.PerformClick()
                   Assert.Equal("Pause", main.MessagePause)
                   Program.Wait(1000)
                   main.ButtonStop.PerformClick()
                   Assert.True(main.ButtonRecord.Enabled And main.ButtonSettings.Enabled And main.PanelRadioButtons.Enabled)
                   ' Waits up to 30 seconds for the process in MainForm's private proc field to
                   ' end, so the video is finished before ffprobe reads it.
                   CType(GetType(MainForm).GetField("proc", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main), Process).WaitForExit(30000)
                   Assert.Equal({"video", "audio"}, Probe("Videos/Video-VIN123WO77.avi"))
                   ' Bytes over 32000 gives seconds at 32000 bytes a second: 1.5 s plus 1 s
                   ' recorded, with 1 s paused, is about 2.5 s, or roughly 80000 bytes.
                   Dim sound = New FileInfo("Recordings/WO77.wav").Length / 32000.0
                   Assert.InRange(sound, 2.0, 3.2)
                   Assert.InRange(Peak("Recordings/WO77.wav"), 15000, 32767)
               End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_an_empty_name_or_one_that_cannot_be_written_records_nothing()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   ' The four answers go in order: "" cancels the first box, " " the second, and
                   ' "WO/12" the third. "OK" closes the error that follows.
                   UI.Answer("", " ", "WO/12", "OK")
                   main.ButtonRecord.PerformClick()
                   ' With nothing typed yet, the first box offers a default name of digit groups
                   ' 2_2_4_2_2_2 between separators.
                   Assert.Matches("\|\d\d_\d\d_\d{4}_\d\d_\d\d_\d\d\|", UI.Shown(0))
                   main.ButtonRecord.PerformClick()
                   main.ButtonRecord.PerformClick()
                   ' The slash turns the name into a folder under Recordings that does not exist,
                   ' so writing there fails.
                   Assert.Contains("Could not find a part of the path", UI.Shown.Last())
                   Assert.True(main.ButtonRecord.Enabled)
                   Assert.False(main.ButtonStop.Visible)
                   ' None of the three attempts leaves a file behind.
                   Assert.Empty(Directory.GetFiles("Recordings"))
               End Sub)
    End Sub
End Class
