Imports System.IO
Imports ObbeLia

Public Class SavedFilesTests
    Private Shared Function Names(f As FileListForm) As String()
        ' Sorted, so the checks do not depend on the order of the list view.
        Return f.ListViewFile.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub Saved_files_are_listed_renamed_and_deleted()
        UI.Run(Sub()
                   ' Written before start-up, so the file list finds them.
                   File.WriteAllText("Videos/Video-A1.avi", "a")
                   File.WriteAllText("Videos/Video-B2.avi", "b")
                   Dim main = Program.StartPaired(1)
                   ' Runs once the dialog opened by the click below is visible, so the whole
                   ' dialog session happens inside that click.
                   UI.When(Of FileListForm)(Sub(f)
                                                Assert.Equal({"Video-A1.avi", "Video-B2.avi"}, Names(f))
                                                UI.Answer("OK", "OK", "OK")
                                                f.ButtonFile.PerformClick()
                                                f.ButtonDelete.PerformClick()
                                                f.ButtonEmail.PerformClick()
                                                ' Cutting at the first "|" drops each box's title
                                                ' and compares only the messages. Rename and Delete
                                                ' report one message, Email another.
                                                Assert.Equal({"|No file was selected", "|No file was selected", "|Select a file first"}, UI.Shown.Select(Function(t) t.Substring(t.IndexOf("|"c))))
                                                f.ListViewFile.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Video-A1.avi").Selected = True
                                                ' Renaming onto an existing name shows an error,
                                                ' answered with OK, and leaves both files as they
                                                ' were.
                                                UI.Answer("Video-B2.avi", "OK")
                                                f.ButtonFile.PerformClick()
                                                Assert.Contains("already exists", UI.Shown.Last())
                                                Assert.Equal({"Video-A1.avi", "Video-B2.avi"}, Names(f))
                                                f.ListViewFile.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Video-A1.avi").Selected = True
                                                ' Only one answer is queued, so a successful rename
                                                ' must open the input box and no message after it.
                                                UI.Answer("Renamed.avi")
                                                f.ButtonFile.PerformClick()
                                                Assert.Equal({"Renamed.avi", "Video-B2.avi"}, Names(f))
                                                f.ListViewFile.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Video-B2.avi").Selected = True
                                                ' Answers the delete confirmation.
                                                UI.Answer("Yes")
                                                f.ButtonDelete.PerformClick()
                                                Assert.Equal({"Renamed.avi"}, Names(f))
                                                ' Closing the dialog lets the click below return.
                                                f.ButtonExit.PerformClick()
                                            End Sub)
                   main.ButtonSavedFiles.PerformClick()
                   ' Only the renamed file remains on disk, and it still holds "a", so the rename
                   ' moved the first file.
                   Assert.Equal({"Renamed.avi"}, Directory.GetFiles("Videos").Select(AddressOf Path.GetFileName))
                   Assert.Equal("a", File.ReadAllText("Videos/Renamed.avi"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Play_lets_go_of_the_sensors_and_Exit_reconnects_them()
        UI.Run(Sub()
                   File.WriteAllText("Videos/Video-A1.avi", "a")
                   ' Pairs sensors 1 and 2, and their clients are checked at positions 1 and 2.
                   Dim main = Program.StartPaired(1, 2)
                   Dim clients = main.HFP.ToArray()
                   UI.When(Of FileListForm)(Sub(f)
                                                f.ListViewFile.Items(0).Selected = True
                                                ' Mono cannot hand a file to the desktop's player; it refuses only a file that is there.
                                                UI.Answer("OK")
                                                f.ButtonPlay.PerformClick()
                                                ' The refused file is reported in a box with an
                                                ' empty title.
                                                Assert.Equal("|Access denied", UI.Shown.Single())
                                                ' While the player is being offered, both clients
                                                ' are in state 0 and the master timer is stopped.
                                                Assert.Equal({0, 0}, {clients(1).State, clients(2).State})
                                                Assert.False(main.Timer_Master.Enabled)
                                                ' Queued before Exit because reconnecting shows the
                                                ' output choice again. If it never opened, Run would
                                                ' fail on the unused step.
                                                Program.ChooseOutput(0)
                                                f.ButtonExit.PerformClick()
                                            End Sub)
                   main.ButtonSavedFiles.PerformClick()
                   ' After Exit both clients reach state 3 and the timer runs again.
                   Assert.Equal({3, 3}, {clients(1).State, clients(2).State})
                   Assert.True(main.Timer_Master.Enabled)
               End Sub)
    End Sub
End Class
