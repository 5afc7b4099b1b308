''' <summary>
''' Lets the user adjust the nine equalizer bands of MainForm.player with sliders, converting
''' between slider position and player gain by gain = 20000 - position * 1000. On load it reads each
''' band's current gain, turns it back into a position, and shows that position on the slider and
''' its label. Each slider's ValueChanged handler then sends its new position to the player at once,
''' so the sound follows the slider as it moves. The reset button only moves the sliders, and the
''' handlers apply the resulting gains. On closing, the slider positions, not the gains, are stored
''' into the MainForm.myDevicesInfo entry of the first channel whose LED is on.
''' </summary>
Public Class EqualizerForm

    ''' <summary>
    ''' Channels are tested in order 1 to 6, and only the first lit LED receives the values, so the
    ''' lower-numbered channel wins if more than one is on. If no LED is on, nothing is stored.
    ''' </summary>
    Private Sub EqualizerForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MainForm.LedCh1.Value Then
            ' These are slider positions, so turning them back into gains needs the same 20000 -
            ' position * 1000 conversion the handlers use.
            MainForm.myDevicesInfo(1).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(1).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(1).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(1).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(1).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(1).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(1).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(1).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(1).Equalizer_band8 = Me.SlideBand8.Value
        ElseIf MainForm.LedCh2.Value Then
            MainForm.myDevicesInfo(2).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(2).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(2).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(2).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(2).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(2).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(2).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(2).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(2).Equalizer_band8 = Me.SlideBand8.Value
        ElseIf MainForm.LedCh3.Value Then
            MainForm.myDevicesInfo(3).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(3).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(3).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(3).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(3).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(3).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(3).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(3).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(3).Equalizer_band8 = Me.SlideBand8.Value
        ElseIf MainForm.LedCh4.Value Then
            MainForm.myDevicesInfo(4).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(4).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(4).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(4).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(4).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(4).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(4).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(4).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(4).Equalizer_band8 = Me.SlideBand8.Value
        ElseIf MainForm.LedCh5.Value Then
            MainForm.myDevicesInfo(5).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(5).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(5).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(5).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(5).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(5).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(5).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(5).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(5).Equalizer_band8 = Me.SlideBand8.Value
        ElseIf MainForm.LedCh6.Value Then
            MainForm.myDevicesInfo(6).Equalizer_band0 = Me.SlideBand0.Value
            MainForm.myDevicesInfo(6).Equalizer_band1 = Me.SlideBand1.Value
            MainForm.myDevicesInfo(6).Equalizer_band2 = Me.SlideBand2.Value
            MainForm.myDevicesInfo(6).Equalizer_band3 = Me.SlideBand3.Value
            MainForm.myDevicesInfo(6).Equalizer_band4 = Me.SlideBand4.Value
            MainForm.myDevicesInfo(6).Equalizer_band5 = Me.SlideBand5.Value
            MainForm.myDevicesInfo(6).Equalizer_band6 = Me.SlideBand6.Value
            MainForm.myDevicesInfo(6).Equalizer_band7 = Me.SlideBand7.Value
            MainForm.myDevicesInfo(6).Equalizer_band8 = Me.SlideBand8.Value
        End If
    End Sub

    Private Sub EqualizerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This is the inverse of the handlers' mapping: a gain of 15000 gives (20000 - 15000) /
        ' 1000 = 5, and a gain of 0 gives 20. The / operator yields a Double and CInt rounds
        ' halves to even, so a gain of 14500 (5.5) becomes 6 and 13500 (6.5) also becomes 6.
        Dim b0 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(0)) / 1000)
        Dim b1 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(1)) / 1000)
        Dim b2 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(2)) / 1000)
        Dim b3 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(3)) / 1000)
        Dim b4 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(4)) / 1000)
        Dim b5 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(5)) / 1000)
        Dim b6 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(6)) / 1000)
        Dim b7 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(7)) / 1000)
        Dim b8 As Integer = CInt((20000 - MainForm.player.GetEqualizerBandGain(8)) / 1000)


        ' If the control raises ValueChanged for changes made in code, this assignment runs
        ' SlideBand0_ValueChanged. That handler writes the rounded position back to the player, so
        ' a gain that is not a multiple of 1000 is replaced by the nearest step.
        Me.SlideBand0.Value = b0
        ' The label is set here directly so it is correct even when the value does not change and
        ' no ValueChanged handler runs.
        Me.LabelBand0.Text = b0

        Me.SlideBand1.Value = b1
        Me.LabelBand1.Text = b1

        Me.SlideBand2.Value = b2
        Me.LabelBand2.Text = b2

        Me.SlideBand3.Value = b3
        Me.LabelBand3.Text = b3

        Me.SlideBand4.Value = b4
        Me.LabelBand4.Text = b4

        Me.SlideBand5.Value = b5
        Me.LabelBand5.Text = b5

        Me.SlideBand6.Value = b6
        Me.LabelBand6.Text = b6

        Me.SlideBand7.Value = b7
        Me.LabelBand7.Text = b7

        Me.SlideBand8.Value = b8
        Me.LabelBand8.Text = b8

        ' The window title comes from the localized text table for the configured language.
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 47)

    End Sub

    ''' <summary>
    ''' Keeps the label and the player's gain in step with the slider. Position 20 maps to gain 0
    ''' and position 5 to 20000 - 5000 = 15000, so higher positions give lower gain values. Bands 1
    ''' to 8 repeat this pattern with their own index.
    ''' </summary>
    Private Sub SlideBand0_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand0.ValueChanged
        Me.LabelBand0.Text = Me.SlideBand0.Value
        ' Band index 0 here matches GetEqualizerBandGain(0) in Load, so a value read on opening
        ' comes back to the same band.
        MainForm.player.SetEqualizerBandGain(0, CInt(20000 - Me.SlideBand0.Value * 1000))
    End Sub

    Private Sub SlideBand1_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand1.ValueChanged
        Me.LabelBand1.Text = Me.SlideBand1.Value
        MainForm.player.SetEqualizerBandGain(1, CInt(20000 - Me.SlideBand1.Value * 1000))
    End Sub

    Private Sub SlideBand2_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand2.ValueChanged
        Me.LabelBand2.Text = Me.SlideBand2.Value
        MainForm.player.SetEqualizerBandGain(2, CInt(20000 - Me.SlideBand2.Value * 1000))
    End Sub

    Private Sub SlideBand3_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand3.ValueChanged
        Me.LabelBand3.Text = Me.SlideBand3.Value
        MainForm.player.SetEqualizerBandGain(3, CInt(20000 - Me.SlideBand3.Value * 1000))
    End Sub

    Private Sub SlideBand4_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand4.ValueChanged
        Me.LabelBand4.Text = Me.SlideBand4.Value
        MainForm.player.SetEqualizerBandGain(4, CInt(20000 - Me.SlideBand4.Value * 1000))
    End Sub

    Private Sub SlideBand5_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand5.ValueChanged
        Me.LabelBand5.Text = Me.SlideBand5.Value
        MainForm.player.SetEqualizerBandGain(5, CInt(20000 - Me.SlideBand5.Value * 1000))
    End Sub

    Private Sub SlideBand6_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand6.ValueChanged
        Me.LabelBand6.Text = Me.SlideBand6.Value
        MainForm.player.SetEqualizerBandGain(6, CInt(20000 - Me.SlideBand6.Value * 1000))
    End Sub

    Private Sub SlideBand7_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand7.ValueChanged
        Me.LabelBand7.Text = Me.SlideBand7.Value
        MainForm.player.SetEqualizerBandGain(7, CInt(20000 - Me.SlideBand7.Value * 1000))
    End Sub

    Private Sub SlideBand8_ValueChanged(sender As Object, e As EventArgs) Handles SlideBand8.ValueChanged
        Me.LabelBand8.Text = Me.SlideBand8.Value
        MainForm.player.SetEqualizerBandGain(8, CInt(20000 - Me.SlideBand8.Value * 1000))
    End Sub

    ''' <summary>
    ''' Sets each slider to 20 rather than calling the player directly. The matching ValueChanged
    ''' handlers then set each band's gain to 20000 - 20 * 1000 = 0 and refresh the labels.
    ''' </summary>
    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        Me.SlideBand0.Value = 20
        Me.SlideBand1.Value = 20
        Me.SlideBand2.Value = 20
        Me.SlideBand3.Value = 20
        Me.SlideBand4.Value = 20
        Me.SlideBand5.Value = 20
        Me.SlideBand6.Value = 20
        Me.SlideBand7.Value = 20
        Me.SlideBand8.Value = 20
    End Sub

    Private Sub ButtonReset_MouseHover(sender As Object, e As EventArgs) Handles ButtonReset.MouseHover
        ' The tooltip text is looked up in the same localized table, so it follows the configured
        ' language on every hover.
        Me.ToolTipSettings.Show(MainForm.textLanguage(MainForm.configuration.lang, 124), Me.ButtonReset)
    End Sub
End Class
