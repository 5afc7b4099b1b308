' Stand-in for the libZPlay wrapper (ZPlay and its types), whose real one drives a Windows DLL and
' the sound card. Wave-in is one Bluetooth hands-free microphone whose sound is the WAV file of the
' sensor the Bluetooth stand-in has routed (StandIn.AudioRoute.WaveInFile; silence when none),
' played looping at real-time pace. Wave-out devices drop what is played; SetWaveOutFile writes it
' to a real WAV file. Levels and the FFT graph are computed from the last block, after the equalizer.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Drawing
Imports System.IO

Namespace ObbeLia.libZPlay

    Public Enum TStreamFormat
        sfUnknown = 0
        sfMp3 = 1
        sfOgg = 2
        sfWav = 3
        sfPCM = 4
        sfFLAC = 5
        sfFLACOgg = 6
        sfAC3 = 7
        sfAacADTS = 8
        sfWaveIn = 9
        sfAutodetect = 1000
    End Enum

    Public Enum TFFTGraphParamID
        gpFFTPoints = 1
        gpGraphType
        gpWindow
        gpHorizontalScale
        gpSubgrid
        gpTransparency
        gpFrequencyScaleVisible
        gpDecibelScaleVisible
        gpFrequencyGridVisible
        gpDecibelGridVisible
        gpBgBitmapVisible
        gpBgBitmapHandle
    End Enum

    Public Enum TCallbackMessage
        MsgStopAsync = 1
    End Enum

    Public Structure TWaveInInfo
        Public ProductName As String
    End Structure

    Public Structure TWaveOutInfo
        Public ProductName As String
    End Structure

    Public Class ZPlay
        Private Shared ReadOnly InputNames() As String = {"Headset Microphone (Bluetooth Audio)"}
        Private Shared ReadOnly OutputNames() As String = {"Speakers (Stand-in Audio)", "Headphones (Stand-in Audio)", "Headset Earphone (Bluetooth Audio)"}
        Private Shared ReadOnly BandCentres() As Double = {115, 240, 455, 800, 2000, 4500, 9000, 13000, 15000}
        ' Every sensor sound is resampled to this rate when read; recordings are written at it too.
        Private Const SampleRate As Integer = 16000
        Private Const BlockSize As Integer = 2048
        Private Const FloorDecibels As Integer = -90
        Private Shared ReadOnly Sounds As New Dictionary(Of String, Short())

        Private ReadOnly sync As New Object
        Private ReadOnly clock As New Stopwatch
        Private lastError As String = ""
        Private opened, playing, paused, equalizerOn As Boolean
        Private volumeLeft As Integer = 100
        Private volumeRight As Integer = 100
        Private ReadOnly bandGains(8) As Integer
        Private ReadOnly graphParams As New Dictionary(Of TFFTGraphParamID, Integer)
        Private waveOutPath As String
        Private waveOut As BinaryWriter
        Private recordFrom, samplesWritten As Long
        Private recordTimer As System.Threading.Timer

        Private Function Fail(ByVal text As String) As Boolean
            lastError = text
            Return False
        End Function

        Public Function GetError() As String
            Return lastError
        End Function

        Public Function EnumerateWaveIn() As Integer
            Return InputNames.Length
        End Function

        Public Function EnumerateWaveOut() As Integer
            Return OutputNames.Length
        End Function

        Public Function GetWaveInInfo(ByVal index As Integer, ByRef info As TWaveInInfo) As Boolean
            If index < 0 OrElse index >= InputNames.Length Then Return Fail("Invalid wave-in device index.")
            info.ProductName = InputNames(index)
            Return True
        End Function

        Public Function GetWaveOutInfo(ByVal index As Integer, ByRef info As TWaveOutInfo) As Boolean
            If index < 0 OrElse index >= OutputNames.Length Then Return Fail("Invalid wave-out device index.")
            info.ProductName = OutputNames(index)
            Return True
        End Function

        ''' <summary>
        ''' Both device setters only check the index; unlike libZPlay, which moves the stream to the
        ''' chosen device, the choice is not kept and changes nothing.
        ''' </summary>
        Public Function SetWaveInDevice(ByVal index As Integer) As Boolean
            If index < 0 OrElse index >= InputNames.Length Then Return Fail("Invalid wave-in device index.")
            Return True
        End Function

        Public Function SetWaveOutDevice(ByVal index As Integer) As Boolean
            If index < 0 OrElse index >= OutputNames.Length Then Return Fail("Invalid wave-out device index.")
            Return True
        End Function

        ''' <summary>
        ''' Accepts only the wave-in stream and ignores format, where libZPlay also decodes files
        ''' such as MP3, Ogg, FLAC and WAV.
        ''' </summary>
        Public Function OpenFile(ByVal fileName As String, ByVal format As TStreamFormat) As Boolean
            Close()
            If Not fileName.StartsWith("wavein://", StringComparison.OrdinalIgnoreCase) Then Return Fail("Cannot open " & fileName & ": only the wave-in stream (wavein://) is available.")
            opened = True
            Return True
        End Function

        ''' <summary>
        ''' outputToSoundcard is ignored, while in libZPlay it chooses whether the encoded sound is
        ''' also played; only sfWav is written here, where libZPlay can also encode other formats.
        ''' </summary>
        Public Function SetWaveOutFile(ByVal fileName As String, ByVal format As TStreamFormat, ByVal outputToSoundcard As Boolean) As Boolean
            If format <> TStreamFormat.sfWav Then Return Fail("Only sfWav output files are supported.")
            Try
                SyncLock sync
                    FinishWaveOut()
                    waveOutPath = fileName
                    StartWaveOut()
                End SyncLock
                Return True
            Catch ex As Exception
                waveOutPath = Nothing
                Return Fail(ex.Message)
            End Try
        End Function

        Public Function StartPlayback() As Boolean
            If Not opened Then Return Fail("No stream is open.")
            SyncLock sync
                FinishWaveOut()
                clock.Reset()
                If waveOutPath IsNot Nothing Then StartWaveOut()
                clock.Start()
                playing = True
                paused = False
            End SyncLock
            Return True
        End Function

        Public Function PausePlayback() As Boolean
            If Not playing Then Return Fail("Not playing.")
            clock.Stop()
            paused = True
            Return True
        End Function

        Public Function ResumePlayback() As Boolean
            If Not playing Then Return Fail("Not playing.")
            clock.Start()
            paused = False
            Return True
        End Function

        Public Function StopPlayback() As Boolean
            SyncLock sync
                FinishWaveOut()
                clock.Reset()
                playing = False
                paused = False
            End SyncLock
            Return True
        End Function

        Public Function Close() As Boolean
            StopPlayback()
            opened = False
            waveOutPath = Nothing
            Return True
        End Function

        ''' <summary>
        ''' In libZPlay this sets the playback volume of both channels; here it only scales the mono
        ''' recording, by the left value alone, and the levels and the graph ignore it.
        ''' </summary>
        Public Function SetPlayerVolume(ByVal leftVolume As Integer, ByVal rightVolume As Integer) As Boolean
            If leftVolume < 0 OrElse leftVolume > 100 OrElse rightVolume < 0 OrElse rightVolume > 100 Then Return Fail("Volume must be 0 to 100.")
            volumeLeft = leftVolume
            volumeRight = rightVolume
            Return True
        End Function

        Public Sub GetPlayerVolume(ByRef leftVolume As Integer, ByRef rightVolume As Integer)
            leftVolume = volumeLeft
            rightVolume = volumeRight
        End Sub

        ''' <summary>
        ''' The equalizer shapes only the levels and the graph; the recorded file gets the sound
        ''' unequalized, whereas libZPlay equalizes what is played.
        ''' </summary>
        Public Function EnableEqualizer(ByVal enable As Boolean) As Boolean
            equalizerOn = enable
            Return True
        End Function

        Public Function SetEqualizerBandGain(ByVal bandIndex As Integer, ByVal gain As Integer) As Boolean
            If bandIndex < 0 OrElse bandIndex > 8 Then Return Fail("Invalid equalizer band.")
            If gain < -20000 OrElse gain > 20000 Then Return Fail("Equalizer gain must be -20000 to 20000 millidecibels.")
            bandGains(bandIndex) = gain
            Return True
        End Function

        Public Function GetEqualizerBandGain(ByVal bandIndex As Integer) As Integer
            If bandIndex < 0 OrElse bandIndex > 8 Then Return 0
            Return bandGains(bandIndex)
        End Function

        ''' <summary>
        ''' Stores any value unchecked; drawing reads only the graph type, horizontal scale, decibel
        ''' scale and decibel grid, so FFT points, window, subgrid, transparency, frequency scale
        ''' and grid and the background bitmap do nothing here, though libZPlay applies them.
        ''' </summary>
        Public Function SetFFTGraphParam(ByVal paramID As TFFTGraphParamID, ByVal paramValue As Integer) As Boolean
            graphParams(paramID) = paramValue
            Return True
        End Function

        ' Levels 0 to 100 (peak of the last block against full scale); the same on both sides (mono).
        Public Sub GetVUData(ByRef leftChannel As Integer, ByRef rightChannel As Integer)
            Dim peak As Double = 0
            For Each v In LastBlock()
                peak = Math.Max(peak, Math.Abs(v))
            Next
            leftChannel = CInt(Math.Min(100, 100 * peak))
            rightChannel = leftChannel
        End Sub

        Public Function DrawFFTGraphOnHDC(ByVal hdc As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Boolean
            Dim re = LastBlock()
            Dim im(BlockSize - 1) As Double
            For i = 0 To BlockSize - 1
                re(i) *= 0.5 - 0.5 * Math.Cos(2 * Math.PI * i / BlockSize)
            Next
            Fft(re, im, False)
            Dim showScale = GraphParam(TFFTGraphParamID.gpDecibelScaleVisible) <> 0
            Dim left = x + If(showScale, 45, 0)
            Dim graphWidth = x + width - left
            If graphWidth < 1 OrElse height < 2 Then Return Fail("The graph rectangle is too small.")
            Dim linear = GraphParam(TFFTGraphParamID.gpHorizontalScale) = 1
            Dim lines = GraphParam(TFFTGraphParamID.gpGraphType) < 2
            Dim nyquist As Double = SampleRate / 2
            Using g = Graphics.FromHdc(hdc)
                g.FillRectangle(Brushes.Black, x, y, width, height)
                Dim labelEvery = If(height * 10 \ -FloorDecibels < 14, 2, 1)
                For decibels = 0 To FloorDecibels Step -10
                    Dim lineY = DecibelY(decibels, y, height)
                    If GraphParam(TFFTGraphParamID.gpDecibelGridVisible) <> 0 Then g.DrawLine(Pens.DimGray, left, lineY, x + width - 1, lineY)
                    If showScale AndAlso (decibels \ 10) Mod labelEvery = 0 Then
                        g.DrawString(decibels & " dB", SystemFonts.DefaultFont, Brushes.White, x, Math.Max(y, Math.Min(lineY - 6, y + height - 13)))
                    End If
                Next
                Dim bars = Math.Max(1, graphWidth \ 5)
                Dim points As New List(Of Point)
                For b = 0 To bars - 1
                    ' Frequencies from 20 Hz (logarithmic) or 0 Hz (linear) up to half the sample rate.
                    Dim f0 = If(linear, nyquist * b / bars, 20 * (nyquist / 20) ^ (b / bars))
                    Dim f1 = If(linear, nyquist * (b + 1) / bars, 20 * (nyquist / 20) ^ ((b + 1) / bars))
                    Dim magnitude As Double = 0
                    For k = CInt(f0 * BlockSize / SampleRate) To Math.Min(BlockSize \ 2, Math.Max(CInt(f0 * BlockSize / SampleRate), CInt(f1 * BlockSize / SampleRate)))
                        magnitude = Math.Max(magnitude, Math.Sqrt(re(k) * re(k) + im(k) * im(k)))
                    Next
                    ' A full-scale sine gives a Hann-windowed bin of BlockSize / 4, shown as 0 dB.
                    Dim top = DecibelY(20 * Math.Log10(magnitude * 4 / BlockSize + 0.000000001), y, height)
                    Dim barX = left + b * graphWidth \ bars
                    If lines Then
                        points.Add(New Point(barX, top))
                    Else
                        g.FillRectangle(Brushes.Lime, barX, top, Math.Max(1, graphWidth \ bars - 1), y + height - top)
                    End If
                Next
                If points.Count > 1 Then g.DrawLines(Pens.Lime, points.ToArray())
            End Using
            Return True
        End Function

        Private Function GraphParam(ByVal id As TFFTGraphParamID) As Integer
            Dim value As Integer
            graphParams.TryGetValue(id, value)
            Return value
        End Function

        Private Shared Function DecibelY(ByVal decibels As Double, ByVal y As Integer, ByVal height As Integer) As Integer
            Return y + CInt((height - 1) * Math.Min(1, Math.Max(0, decibels / FloorDecibels)))
        End Function

        ' Sound of the routed sensor, read once per file; Nothing (silence) when none is routed.
        Private Function Source() As Short()
            Dim fileName = Global.StandIn.AudioRoute.WaveInFile
            If fileName Is Nothing Then Return Nothing
            SyncLock Sounds
                If Not Sounds.ContainsKey(fileName) Then
                    Try
                        Sounds(fileName) = ReadWav(fileName)
                    Catch ex As Exception
                        lastError = ex.Message
                        Sounds(fileName) = Nothing
                    End Try
                End If
                Return Sounds(fileName)
            End SyncLock
        End Function

        ' 16-bit PCM WAV, first channel, resampled (nearest sample) to SampleRate.
        Private Shared Function ReadWav(ByVal fileName As String) As Short()
            Dim data = File.ReadAllBytes(fileName)
            Dim channels = 1, fileRate = SampleRate, pos = 12
            While pos + 8 <= data.Length
                Dim id = System.Text.Encoding.ASCII.GetString(data, pos, 4)
                Dim size = BitConverter.ToInt32(data, pos + 4)
                If id = "fmt " Then
                    channels = BitConverter.ToInt16(data, pos + 10)
                    fileRate = BitConverter.ToInt32(data, pos + 12)
                    If BitConverter.ToInt16(data, pos + 8) <> 1 OrElse BitConverter.ToInt16(data, pos + 22) <> 16 Then Throw New InvalidDataException(fileName & " is not 16-bit PCM.")
                ElseIf id = "data" Then
                    Dim frames = Math.Min(size, data.Length - pos - 8) \ (2 * channels)
                    Dim samples(CInt(CLng(frames) * SampleRate \ fileRate) - 1) As Short
                    For i = 0 To samples.Length - 1
                        samples(i) = BitConverter.ToInt16(data, pos + 8 + CInt(CLng(i) * fileRate \ SampleRate) * 2 * channels)
                    Next
                    Return samples
                End If
                pos += 8 + size + (size And 1)
            End While
            Throw New InvalidDataException(fileName & " has no sound data.")
        End Function

        ' Samples played so far: elapsed playing time (pauses left out) at SampleRate.
        Private Function Position() As Long
            Return CLng(clock.Elapsed.TotalSeconds * SampleRate)
        End Function

        Private Shared Function SampleAt(ByVal sound() As Short, ByVal index As Long) As Double
            If sound Is Nothing OrElse sound.Length = 0 OrElse index < 0 Then Return 0
            Return sound(CInt(index Mod sound.Length)) / 32768.0
        End Function

        ' The last BlockSize samples played (-1 to 1), after the equalizer; silence when not playing.
        Private Function LastBlock() As Double()
            Dim block(BlockSize - 1) As Double
            If Not playing OrElse paused Then Return block
            Dim sound = Source()
            Dim endPos = Position()
            For i = 0 To BlockSize - 1
                block(i) = SampleAt(sound, endPos - BlockSize + i)
            Next
            If equalizerOn Then Equalize(block)
            Return block
        End Function

        ' Scales each frequency bin by the band gain, interpolated in log-frequency between band centres.
        Private Sub Equalize(ByVal block() As Double)
            Dim im(BlockSize - 1) As Double
            Fft(block, im, False)
            For k = 0 To BlockSize \ 2
                Dim frequency = Math.Max(BandCentres(0), Math.Min(BandCentres(8), k * SampleRate / BlockSize))
                Dim band = 0
                While band < 7 AndAlso frequency > BandCentres(band + 1)
                    band += 1
                End While
                Dim t = Math.Log(frequency / BandCentres(band)) / Math.Log(BandCentres(band + 1) / BandCentres(band))
                Dim factor = 10 ^ ((bandGains(band) * (1 - t) + bandGains(band + 1) * t) / 20000)
                block(k) *= factor
                im(k) *= factor
                If k > 0 AndAlso k < BlockSize \ 2 Then
                    block(BlockSize - k) *= factor
                    im(BlockSize - k) *= factor
                End If
            Next
            Fft(block, im, True)
        End Sub

        ' In-place radix-2 FFT; the inverse divides by the length.
        Private Shared Sub Fft(ByVal re() As Double, ByVal im() As Double, ByVal inverse As Boolean)
            Dim n = re.Length, j = 0
            For i = 1 To n - 1
                Dim bit = n >> 1
                While (j And bit) <> 0
                    j = j Xor bit
                    bit >>= 1
                End While
                j = j Xor bit
                If i < j Then
                    Dim swap = re(i) : re(i) = re(j) : re(j) = swap
                    swap = im(i) : im(i) = im(j) : im(j) = swap
                End If
            Next
            Dim size = 2
            While size <= n
                Dim angle = If(inverse, 2, -2) * Math.PI / size
                For start = 0 To n - 1 Step size
                    For k = 0 To size \ 2 - 1
                        Dim wr = Math.Cos(angle * k), wi = Math.Sin(angle * k)
                        Dim a = start + k, b = a + size \ 2
                        Dim xr = re(b) * wr - im(b) * wi, xi = re(b) * wi + im(b) * wr
                        re(b) = re(a) - xr : im(b) = im(a) - xi
                        re(a) += xr : im(a) += xi
                    Next
                Next
                size <<= 1
            End While
            If inverse Then
                For i = 0 To n - 1
                    re(i) /= n : im(i) /= n
                Next
            End If
        End Sub

        ' Creates the output WAV with an empty data chunk and records from the current position on; called under sync.
        Private Sub StartWaveOut()
            waveOut = New BinaryWriter(File.Create(waveOutPath))
            recordFrom = Position()
            samplesWritten = recordFrom
            WriteWaveHeader()
            recordTimer = New System.Threading.Timer(Sub(state) WritePlayed(), Nothing, 50, 50)
        End Sub

        Private Sub WriteWaveHeader()
            Dim dataBytes = CInt((samplesWritten - recordFrom) * 2)
            waveOut.Seek(0, SeekOrigin.Begin)
            waveOut.Write("RIFF".ToCharArray())
            waveOut.Write(36 + dataBytes)
            waveOut.Write("WAVEfmt ".ToCharArray())
            waveOut.Write(16)
            waveOut.Write(CShort(1))
            waveOut.Write(CShort(1))
            waveOut.Write(SampleRate)
            waveOut.Write(SampleRate * 2)
            waveOut.Write(CShort(2))
            waveOut.Write(CShort(16))
            waveOut.Write("data".ToCharArray())
            waveOut.Write(dataBytes)
            waveOut.Seek(0, SeekOrigin.End)
        End Sub

        ' Appends what was played since the last call, scaled by the player volume.
        Private Sub WritePlayed()
            SyncLock sync
                If waveOut Is Nothing Then Return
                Dim sound = Source()
                Dim upTo = Position()
                While samplesWritten < upTo
                    waveOut.Write(CShort(Math.Max(-32768, Math.Min(32767, SampleAt(sound, samplesWritten) * volumeLeft / 100 * 32768))))
                    samplesWritten += 1
                End While
            End SyncLock
        End Sub

        ' Writes the rest, fixes the header sizes and closes the output WAV; called under sync.
        Private Sub FinishWaveOut()
            If recordTimer IsNot Nothing Then recordTimer.Dispose()
            recordTimer = Nothing
            If waveOut Is Nothing Then Return
            WritePlayed()
            WriteWaveHeader()
            waveOut.Close()
            waveOut = Nothing
        End Sub
    End Class

End Namespace
