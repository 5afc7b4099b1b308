Imports System.IO
Imports ObbeLia

Public Class ChannelsTests
    <Fact>
    Public Sub Place_and_side_of_a_channel_reach_the_main_window()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1, 2)
                   UI.When(Of ChannelsForm)(Sub(c)
                                                ' Clicking a channel's text box selects it for
                                                ' editing. Location 0 is "Engine", the LF button
                                                ' adds " - Left Front", and OK commits it to the
                                                ' main window.
                                                UI.Click(c.TextBoxCH2)
                                                c.ListBoxLoc.SelectedIndex = 0
                                                c.ButtonLF.PerformClick()
                                                c.ButtonOk.PerformClick()
                                                c.Close()
                                            End Sub)
                   main.ButtonChannel.PerformClick()
                   Assert.Equal("Engine - Left Front", main.LocationTextBoxCH2)
                   ' The channel label shows the lit channel with its location.
                   Assert.Equal("CH2: Engine - Left Front", main.LabelChannel.Text)
                   ' Opening Settings, with no other language chosen, keeps the names.
                   UI.When(Of SettingsForm)(Sub(s) s.Close())
                   main.ButtonSettings.PerformClick()
                   ' Switching away and back rebuilds the label from the stored location.
                   main.RadioButtonCH1.PerformClick()
                   main.RadioButtonCH2.PerformClick()
                   Assert.Equal("CH2: Engine - Left Front", main.LabelChannel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_new_place_is_added_to_data_and_deleted_from_it()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   UI.When(Of ChannelsForm)(Sub(c)
                                                UI.Click(c.TextBoxCH1)
                                                ' Selecting entry 16, the last of data's 17 lines,
                                                ' asks for a new name, and the queued "Oil Pan"
                                                ' answers it. The window then opens again with the
                                                ' new place as entry 17 and as the last line of
                                                ' data.
                                                UI.Answer("Oil Pan")
                                                UI.When(Of ChannelsForm)(AddressOf DeleteOilPan)
                                                c.ListBoxLoc.SelectedIndex = 16
                                            End Sub)
                   main.ButtonChannel.PerformClick()
                   Assert.Equal(17, File.ReadAllLines("data").Length)
                   Assert.DoesNotContain("Oil Pan", File.ReadAllLines("data"))
               End Sub)
    End Sub

    Private Sub DeleteOilPan(c As ChannelsForm)
        Assert.Equal("Oil Pan", c.ListBoxLoc.Items(17))
        Assert.Equal("Oil Pan", File.ReadAllLines("data").Last())
        c.ListBoxLoc.SelectedIndex = 17
        ' Delete is offered for the added place. After deleting, the side buttons are disabled and
        ' data is back to its 17 lines.
        Assert.True(c.ButtonDelete.Visible)
        c.ButtonDelete.PerformClick()
        Assert.False(c.ButtonF.Enabled Or c.ButtonRR.Enabled)
        c.Close()
    End Sub

    <Fact>
    Public Sub Cancel_resets_the_edited_channel_and_Clear_resets_all()
        UI.Run(Sub()
                   Dim main = Program.StartPaired(1)
                   UI.When(Of ChannelsForm)(Sub(c)
                                                UI.Click(c.TextBoxCH1)
                                                ' CH1 gets entry 2 with the rear side, and OK
                                                ' commits it.
                                                c.ListBoxLoc.SelectedIndex = 2
                                                c.ButtonR.PerformClick()
                                                c.ButtonOk.PerformClick()
                                                UI.Click(c.TextBoxCH3)
                                                ' Selecting entry 3 for CH3 shows "Rear Axle" at
                                                ' once, but it is not committed, so Cancel resets
                                                ' only CH3 while CH1 keeps its committed value.
                                                c.ListBoxLoc.SelectedIndex = 3
                                                Assert.Equal("Rear Axle", c.TextBoxCH3.Text)
                                                c.ButtonCancel.PerformClick()
                                                Assert.Equal("Not assigned", c.TextBoxCH3.Text)
                                                Assert.Equal("Front Axle - Rear", c.TextBoxCH1.Text)
                                                ' Clear resets every box in the dialog, but the main
                                                ' window keeps CH1's committed location.
                                                c.ButtonClear.PerformClick()
                                                Assert.Equal("Not assigned", c.TextBoxCH1.Text)
                                                c.Close()
                                            End Sub)
                   main.ButtonChannel.PerformClick()
                   Assert.Equal("Front Axle - Rear", main.LocationTextBoxCH1)
               End Sub)
    End Sub
End Class
