''' <summary>
''' Lets the user give each of six channels a location label. The label is picked from a list kept
''' in the file at MainForm.listboxDataFile and can carry one of six position texts as a suffix.
''' Load fills the list from that file and fills the six boxes from values stored on MainForm.
''' Clicking a box records its number in BoxClicked and unlocks the list; picking an entry writes it
''' into that box and locks the other five; a side button then appends its position text. Ok copies
''' all six boxes back to MainForm, while Cancel resets only the active box, and both return the
''' form to idle with BoxClicked at 0. Picking index 16 appends a new entry to the list and the
''' file, Delete rewrites the file from the remaining entries, and closing the form empties the list
''' and calls MainForm.LED_ConnectAudio.
''' </summary>
Public Class ChannelsForm
    ''' <summary>
    ''' Which channel box is being edited: 0 when none, 1 to 6 for TextBoxCH1 to TextBoxCH6, and 7
    ''' as set by TextBoxMIC_Click. Every Select Case below keys on it, and a value with no matching
    ''' case, 0 or 7, makes those blocks change no text.
    ''' </summary>
    Private BoxClicked As Integer = 0

    ''' <summary>
    ''' Starts editing channel 1. The location group and list open, but the six side buttons and
    ''' Cancel/Ok stay off until a list entry is picked, so no suffix can be added before an entry
    ''' is chosen.
    ''' </summary>
    Private Sub TextBoxCH1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH1.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        ' ListBoxLoc_SelectedIndexChanged, the six side buttons and ButtonCancel_Click read this
        ' to know which box to write.
        BoxClicked = 1

    End Sub

    ''' <summary>
    ''' Same as TextBoxCH1_Click for channel 2; these handlers differ only in the number stored in
    ''' BoxClicked.
    ''' </summary>
    Private Sub TextBoxCH2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH2.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 2

    End Sub

    ''' <summary>
    ''' Same as TextBoxCH1_Click, storing 3.
    ''' </summary>
    Private Sub TextBoxCH3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH3.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 3

    End Sub

    ''' <summary>
    ''' Same as TextBoxCH1_Click, storing 4.
    ''' </summary>
    Private Sub TextBoxCH4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH4.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 4

    End Sub

    ''' <summary>
    ''' Same as TextBoxCH1_Click, storing 5.
    ''' </summary>
    Private Sub TextBoxCH5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH5.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 5

    End Sub

    ''' <summary>
    ''' Same as TextBoxCH1_Click, storing 6.
    ''' </summary>
    Private Sub TextBoxCH6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH6.Click
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 6

    End Sub


    ''' <summary>
    ''' Like the channel click handlers, but it also turns the six side buttons orange and stores 7,
    ''' a value that no Select Case block in this class handles.
    ''' </summary>
    Private Sub TextBoxMIC_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ButtonF.ForeColor = Color.Orange
        ButtonLF.ForeColor = Color.Orange
        ButtonLR.ForeColor = Color.Orange
        ButtonR.ForeColor = Color.Orange
        ButtonRR.ForeColor = Color.Orange
        ButtonRF.ForeColor = Color.Orange
        GroupBoxLocation.Enabled = True

        ListBoxLoc.Enabled = True
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 7

    End Sub

    ''' <summary>
    ''' Abandons the current edit. Only the active box is reset, and it gets text 44 from
    ''' MainForm.textLanguage rather than what it held before the edit. The other five boxes keep
    ''' their text, and MainForm's stored values stay untouched until Ok.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            Case 2
                TextBoxCH2.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            Case 3
                TextBoxCH3.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            Case 4
                TextBoxCH4.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            Case 5
                TextBoxCH5.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
            Case 6
                TextBoxCH6.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        End Select

        ' Undoes the per-channel colors set in ListBoxLoc_SelectedIndexChanged; channel 3 is the
        ' only one that changes the back color.
        ButtonF.BackColor = Color.Transparent
        ButtonLF.BackColor = Color.Transparent
        ButtonLR.BackColor = Color.Transparent
        ButtonR.BackColor = Color.Transparent
        ButtonRR.BackColor = Color.Transparent
        ButtonRF.BackColor = Color.Transparent


        ButtonF.ForeColor = Color.Black
        ButtonLF.ForeColor = Color.Black
        ButtonLR.ForeColor = Color.Black
        ButtonR.ForeColor = Color.Black
        ButtonRR.ForeColor = Color.Black
        ButtonRF.ForeColor = Color.Black

        ' Returns to the idle state the form starts in: list and side buttons off and BoxClicked
        ' at 0. All six boxes are enabled again, because picking an entry disabled the five
        ' inactive ones.
        GroupBoxLocation.Enabled = False

        ListBoxLoc.Enabled = False
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 0

        TextBoxCH1.Enabled = True
        TextBoxCH2.Enabled = True
        TextBoxCH3.Enabled = True
        TextBoxCH4.Enabled = True
        TextBoxCH5.Enabled = True
        TextBoxCH6.Enabled = True

        ' Select(0, 0) puts the caret at the start of each box with nothing highlighted.
        TextBoxCH1.Select(0, 0)
        TextBoxCH2.Select(0, 0)
        TextBoxCH3.Select(0, 0)
        TextBoxCH4.Select(0, 0)
        TextBoxCH5.Select(0, 0)
        TextBoxCH6.Select(0, 0)


        ' If clearing the selection raises SelectedIndexChanged, SelectedItem is Nothing in that
        ' handler and its ToString call throws inside the Try block, so no box is written.
        ListBoxLoc.SelectedItems.Clear()


    End Sub

    ''' <summary>
    ''' Commits the edit. All six texts are copied to MainForm, not just the active box, and
    ''' ChannelsForm_Load reads them back the next time the form loads. The reset that follows is
    ''' the same as in ButtonCancel_Click.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        MainForm.LocationTextBoxCH1 = TextBoxCH1.Text
        MainForm.LocationTextBoxCH2 = TextBoxCH2.Text
        MainForm.LocationTextBoxCH3 = TextBoxCH3.Text
        MainForm.LocationTextBoxCH4 = TextBoxCH4.Text
        MainForm.LocationTextBoxCH5 = TextBoxCH5.Text
        MainForm.LocationTextBoxCH6 = TextBoxCH6.Text


        ButtonF.BackColor = Color.Transparent
        ButtonLF.BackColor = Color.Transparent
        ButtonLR.BackColor = Color.Transparent
        ButtonR.BackColor = Color.Transparent
        ButtonRR.BackColor = Color.Transparent
        ButtonRF.BackColor = Color.Transparent


        ButtonF.ForeColor = Color.Black
        ButtonLF.ForeColor = Color.Black
        ButtonLR.ForeColor = Color.Black
        ButtonR.ForeColor = Color.Black
        ButtonRR.ForeColor = Color.Black
        ButtonRF.ForeColor = Color.Black

        GroupBoxLocation.Enabled = False


        ListBoxLoc.Enabled = False
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 0

        TextBoxCH1.Enabled = True
        TextBoxCH2.Enabled = True
        TextBoxCH3.Enabled = True
        TextBoxCH4.Enabled = True
        TextBoxCH5.Enabled = True
        TextBoxCH6.Enabled = True

        TextBoxCH1.Select(0, 0)
        TextBoxCH2.Select(0, 0)
        TextBoxCH3.Select(0, 0)
        TextBoxCH4.Select(0, 0)
        TextBoxCH5.Select(0, 0)
        TextBoxCH6.Select(0, 0)


        ListBoxLoc.SelectedItems.Clear()

    End Sub

    ''' <summary>
    ''' Reacts to a pick in the list. The Try block catches any exception and does nothing. That is
    ''' the path taken when there is no selected item: SelectedItem is Nothing, and calling ToString
    ''' on it throws before any control changes.
    ''' </summary>
    Private Sub ListBoxLoc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxLoc.SelectedIndexChanged
        Dim loc As String
        Dim indexSelected As Integer


        Try
            loc = ListBoxLoc.SelectedItem.ToString
            indexSelected = ListBoxLoc.SelectedIndex

            ' Index 16 is handled as a command rather than a location: the user is prompted with
            ' texts 45 and 46 for a new entry. Nothing else changes in this branch, so the active
            ' box keeps its text and the side buttons stay as they were.
            If indexSelected = 16 Then
                ButtonDelete.Visible = False
                Dim newLoc As String = InputBox(MainForm.textLanguage(MainForm.configuration.lang, 45), MainForm.textLanguage(MainForm.configuration.lang, 46))
                ' An empty reply adds nothing; InputBox also returns an empty string when its
                ' dialog is cancelled.
                If newLoc <> "" Then

                    ' Append mode adds the line at the end of the file, matching where Items.Add
                    ' puts it in the list. This keeps list order and file order the same, which
                    ' ButtonDelete_Click relies on when it rewrites the file from the list.
                    Dim foCreateLoc As New IO.FileStream(MainForm.listboxDataFile, IO.FileMode.Append, IO.FileAccess.Write)
                    Dim swCreateLoc As New IO.StreamWriter(foCreateLoc)

                    ListBoxLoc.Items.Add(newLoc)

                    swCreateLoc.WriteLine(newLoc)

                    ' Closing the writer flushes the line and also closes the FileStream under it.
                    swCreateLoc.Close()
                End If

            Else
                ' Only entries after index 16 can be deleted. Indexes 0 to 15 hide ButtonDelete,
                ' as does the index-16 branch above, so the first seventeen list entries stay in
                ' place.
                If ListBoxLoc.SelectedIndex > 15 Then
                    ButtonDelete.Visible = True
                Else
                    ButtonDelete.Visible = False
                End If

                ' Writes the bare entry into the active box and disables the other five, so the
                ' user cannot switch channels before Cancel or Ok. Each channel gives the side
                ' buttons its own color: 1 red, 2 green, 3 white on black, 4 fuchsia, 5 blue, 6
                ' yellow. Example: BoxClicked 3 with entry "Hall" selected sets TextBoxCH3 to
                ' "Hall" and gives black side buttons with white text.
                Select Case BoxClicked
                    Case 1
                        ButtonF.BackColor = Color.Transparent
                        ButtonLF.BackColor = Color.Transparent
                        ButtonLR.BackColor = Color.Transparent
                        ButtonR.BackColor = Color.Transparent
                        ButtonRR.BackColor = Color.Transparent
                        ButtonRF.BackColor = Color.Transparent


                        ButtonF.ForeColor = Color.Red
                        ButtonLF.ForeColor = Color.Red
                        ButtonLR.ForeColor = Color.Red
                        ButtonR.ForeColor = Color.Red
                        ButtonRR.ForeColor = Color.Red
                        ButtonRF.ForeColor = Color.Red

                        TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString

                        TextBoxCH2.Enabled = False
                        TextBoxCH3.Enabled = False
                        TextBoxCH4.Enabled = False
                        TextBoxCH5.Enabled = False
                        TextBoxCH6.Enabled = False

                    Case 2
                        ButtonF.BackColor = Color.Transparent
                        ButtonLF.BackColor = Color.Transparent
                        ButtonLR.BackColor = Color.Transparent
                        ButtonR.BackColor = Color.Transparent
                        ButtonRR.BackColor = Color.Transparent
                        ButtonRF.BackColor = Color.Transparent


                        ButtonF.ForeColor = Color.Green
                        ButtonLF.ForeColor = Color.Green
                        ButtonLR.ForeColor = Color.Green
                        ButtonR.ForeColor = Color.Green
                        ButtonRR.ForeColor = Color.Green
                        ButtonRF.ForeColor = Color.Green

                        TextBoxCH1.Enabled = False
                        TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString
                        TextBoxCH3.Enabled = False
                        TextBoxCH4.Enabled = False
                        TextBoxCH5.Enabled = False
                        TextBoxCH6.Enabled = False

                    Case 3
                        ButtonF.BackColor = Color.Black
                        ButtonLF.BackColor = Color.Black
                        ButtonLR.BackColor = Color.Black
                        ButtonR.BackColor = Color.Black
                        ButtonRR.BackColor = Color.Black
                        ButtonRF.BackColor = Color.Black


                        ButtonF.ForeColor = Color.White
                        ButtonLF.ForeColor = Color.White
                        ButtonLR.ForeColor = Color.White
                        ButtonR.ForeColor = Color.White
                        ButtonRR.ForeColor = Color.White
                        ButtonRF.ForeColor = Color.White


                        TextBoxCH1.Enabled = False
                        TextBoxCH2.Enabled = False
                        TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString
                        TextBoxCH4.Enabled = False
                        TextBoxCH5.Enabled = False
                        TextBoxCH6.Enabled = False

                    Case 4
                        ButtonF.BackColor = Color.Transparent
                        ButtonLF.BackColor = Color.Transparent
                        ButtonLR.BackColor = Color.Transparent
                        ButtonR.BackColor = Color.Transparent
                        ButtonRR.BackColor = Color.Transparent
                        ButtonRF.BackColor = Color.Transparent


                        ButtonF.ForeColor = Color.Fuchsia
                        ButtonLF.ForeColor = Color.Fuchsia
                        ButtonLR.ForeColor = Color.Fuchsia
                        ButtonR.ForeColor = Color.Fuchsia
                        ButtonRR.ForeColor = Color.Fuchsia
                        ButtonRF.ForeColor = Color.Fuchsia

                        TextBoxCH1.Enabled = False
                        TextBoxCH2.Enabled = False
                        TextBoxCH3.Enabled = False
                        TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString
                        TextBoxCH5.Enabled = False
                        TextBoxCH6.Enabled = False

                    Case 5
                        ButtonF.BackColor = Color.Transparent
                        ButtonLF.BackColor = Color.Transparent
                        ButtonLR.BackColor = Color.Transparent
                        ButtonR.BackColor = Color.Transparent
                        ButtonRR.BackColor = Color.Transparent
                        ButtonRF.BackColor = Color.Transparent


                        ButtonF.ForeColor = Color.Blue
                        ButtonLF.ForeColor = Color.Blue
                        ButtonLR.ForeColor = Color.Blue
                        ButtonR.ForeColor = Color.Blue
                        ButtonRR.ForeColor = Color.Blue
                        ButtonRF.ForeColor = Color.Blue

                        TextBoxCH1.Enabled = False
                        TextBoxCH2.Enabled = False
                        TextBoxCH3.Enabled = False
                        TextBoxCH4.Enabled = False
                        TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString
                        TextBoxCH6.Enabled = False

                    Case 6
                        ButtonF.BackColor = Color.Transparent
                        ButtonLF.BackColor = Color.Transparent
                        ButtonLR.BackColor = Color.Transparent
                        ButtonR.BackColor = Color.Transparent
                        ButtonRR.BackColor = Color.Transparent
                        ButtonRF.BackColor = Color.Transparent


                        ButtonF.ForeColor = Color.Yellow
                        ButtonLF.ForeColor = Color.Yellow
                        ButtonLR.ForeColor = Color.Yellow
                        ButtonR.ForeColor = Color.Yellow
                        ButtonRR.ForeColor = Color.Yellow
                        ButtonRF.ForeColor = Color.Yellow

                        TextBoxCH1.Enabled = False
                        TextBoxCH2.Enabled = False
                        TextBoxCH3.Enabled = False
                        TextBoxCH4.Enabled = False
                        TextBoxCH5.Enabled = False
                        TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString

                End Select



                ' Only now, with an entry chosen, can a side button add its suffix; Cancel and Ok
                ' also become available here.
                ButtonF.Enabled = True
                ButtonLF.Enabled = True
                ButtonLR.Enabled = True
                ButtonR.Enabled = True
                ButtonRR.Enabled = True
                ButtonRF.Enabled = True
                ButtonCancel.Enabled = True
                ButtonOk.Enabled = True

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends position text 21 to the selected entry and puts the result in the active box. It
    ''' always builds from the list entry, not from the box's current text, so clicking a second
    ''' side button replaces the suffix instead of stacking it. Example: entry "Hall" with
    ''' BoxClicked 2 sets TextBoxCH2 to "Hall - " followed by text 21.
    ''' </summary>
    Private Sub ButtonF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonF.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 21)
        End Select

        ' A suffix counts as a change, so Cancel and Ok stay available for it.
        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as ButtonF_Click using text 26, which is also this button's caption set in
    ''' ChannelsForm_Load.
    ''' </summary>
    Private Sub ButtonLF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLF.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 26)
        End Select

        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as ButtonF_Click using text 25, this button's caption.
    ''' </summary>
    Private Sub ButtonLR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLR.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 25)
        End Select

        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as ButtonF_Click using text 24, this button's caption.
    ''' </summary>
    Private Sub ButtonR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonR.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 24)
        End Select

        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as ButtonF_Click using text 23, this button's caption.
    ''' </summary>
    Private Sub ButtonRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRR.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 23)

        End Select

        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as ButtonF_Click using text 22, this button's caption.
    ''' </summary>
    Private Sub ButtonRF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRF.Click

        Select Case BoxClicked
            Case 1
                TextBoxCH1.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
            Case 2
                TextBoxCH2.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
            Case 3
                TextBoxCH3.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
            Case 4
                TextBoxCH4.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
            Case 5
                TextBoxCH5.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
            Case 6
                TextBoxCH6.Text = ListBoxLoc.SelectedItem.ToString & " - " & MainForm.textLanguage(MainForm.configuration.lang, 22)
        End Select

        ButtonCancel.Enabled = True
        ButtonOk.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the form back to idle so the next showing starts clean: colors black, list and buttons
    ''' off, BoxClicked 0, delete hidden. The channel boxes are not re-enabled here;
    ''' ChannelsForm_Load does that.
    ''' </summary>
    Private Sub ChannelsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ButtonF.ForeColor = Color.Black
        ButtonLF.ForeColor = Color.Black
        ButtonLR.ForeColor = Color.Black
        ButtonR.ForeColor = Color.Black
        ButtonRR.ForeColor = Color.Black
        ButtonRF.ForeColor = Color.Black
        GroupBoxLocation.Enabled = False


        ListBoxLoc.Enabled = False
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False
        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        BoxClicked = 0

        ' ChannelsForm_Load adds every file line without clearing first, so emptying the list here
        ' keeps entries from appearing twice on the next load.
        ListBoxLoc.Items.Clear()
        ListBoxLoc.SelectedItems.Clear()

        ButtonCancel.Enabled = False
        ButtonOk.Enabled = False

        ButtonDelete.Visible = False

        ' Last step after the reset: passes the channel of MainForm.myDevicesInfo at index
        ' MainForm.DeviceInUse to MainForm.LED_ConnectAudio.
        MainForm.LED_ConnectAudio(MainForm.myDevicesInfo(MainForm.DeviceInUse).channel)

    End Sub

    ''' <summary>
    ''' Builds the form each time it loads. It fills ListBoxLoc from the location file, sets every
    ''' caption from MainForm.textLanguage for the configured language, and shows the six values
    ''' stored by the last Ok.
    ''' </summary>
    Private Sub ChannelsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim loc As String

        ' The file must exist, since the StreamReader constructor throws for a missing file and
        ' this handler has no Try block.
        Dim FileReader As New IO.StreamReader(MainForm.listboxDataFile)


        ' Reads until ReadLine returns Nothing at end of file. Empty lines are skipped because the
        ' compare with "" is zero only for them, so list indexes such as 16 count non-empty lines
        ' only; lines holding just spaces are still added.
        Do
            loc = FileReader.ReadLine
            If loc Is Nothing Then Exit Do

            If 0 <> String.Compare(loc, "", True) Then
                ListBoxLoc.Items.Add(loc)
            End If
        Loop

        FileReader.Close()


        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 14)
        ButtonClear.Text = MainForm.textLanguage(MainForm.configuration.lang, 129)
        ButtonCancel.Text = MainForm.textLanguage(MainForm.configuration.lang, 130)
        ButtonOk.Text = MainForm.textLanguage(MainForm.configuration.lang, 132)
        ButtonF.Text = MainForm.textLanguage(MainForm.configuration.lang, 21)
        ButtonRF.Text = MainForm.textLanguage(MainForm.configuration.lang, 22)
        ButtonRR.Text = MainForm.textLanguage(MainForm.configuration.lang, 23)
        ButtonR.Text = MainForm.textLanguage(MainForm.configuration.lang, 24)
        ButtonLR.Text = MainForm.textLanguage(MainForm.configuration.lang, 25)
        ButtonLF.Text = MainForm.textLanguage(MainForm.configuration.lang, 26)
        Label1.Text = MainForm.textLanguage(MainForm.configuration.lang, 15)
        Label2.Text = MainForm.textLanguage(MainForm.configuration.lang, 16)
        Label3.Text = MainForm.textLanguage(MainForm.configuration.lang, 17)
        Label4.Text = MainForm.textLanguage(MainForm.configuration.lang, 18)
        Label5.Text = MainForm.textLanguage(MainForm.configuration.lang, 19)
        Label6.Text = MainForm.textLanguage(MainForm.configuration.lang, 20)
        GroupBoxLocation.Text = MainForm.textLanguage(MainForm.configuration.lang, 123)
        ButtonDelete.Text = MainForm.textLanguage(MainForm.configuration.lang, 53)

        ' Placeholders that the next six assignments replace.
        TextBoxCH1.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH2.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH3.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH4.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH5.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH6.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)


        ' These overwrite the placeholders above, so each box shows the value last stored by
        ' ButtonOk_Click.
        TextBoxCH1.Text = MainForm.LocationTextBoxCH1
        TextBoxCH2.Text = MainForm.LocationTextBoxCH2
        TextBoxCH3.Text = MainForm.LocationTextBoxCH3
        TextBoxCH4.Text = MainForm.LocationTextBoxCH4
        TextBoxCH5.Text = MainForm.LocationTextBoxCH5
        TextBoxCH6.Text = MainForm.LocationTextBoxCH6

        ' Re-enabled here because the form may have closed mid-edit with five boxes disabled, and
        ' ChannelsForm_FormClosed does not enable them.
        TextBoxCH1.Enabled = True
        TextBoxCH2.Enabled = True
        TextBoxCH3.Enabled = True
        TextBoxCH4.Enabled = True
        TextBoxCH5.Enabled = True
        TextBoxCH6.Enabled = True


        TextBoxCH1.Select(0, 0)
        TextBoxCH2.Select(0, 0)
        TextBoxCH3.Select(0, 0)
        TextBoxCH4.Select(0, 0)
        TextBoxCH5.Select(0, 0)
        TextBoxCH6.Select(0, 0)
        ButtonDelete.Visible = False

    End Sub

    ''' <summary>
    ''' Removes the selected entry and rewrites the whole file from what remains in the list.
    ''' FileMode.Truncate empties the existing file when it is opened, so every line is written back
    ''' from ListBoxLoc.Items. Empty lines skipped on load are therefore gone from the file
    ''' afterwards.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        ' With nothing selected, this returns before the file is opened and truncated, leaving it
        ' intact.
        If ListBoxLoc.SelectedIndex < 0 Then Exit Sub

        Dim foCreateLoc As New IO.FileStream(MainForm.listboxDataFile, IO.FileMode.Truncate, IO.FileAccess.Write)
        Dim swCreateLoc As New IO.StreamWriter(foCreateLoc)
        Dim loc As String


        ' Removing the item moves every later entry up by one, both in the list and in the
        ' rewritten file. It leaves no place selected, so the side buttons wait for a new pick.
        ListBoxLoc.Items.RemoveAt(ListBoxLoc.SelectedIndex)
        ButtonF.Enabled = False
        ButtonLF.Enabled = False
        ButtonLR.Enabled = False
        ButtonR.Enabled = False
        ButtonRR.Enabled = False
        ButtonRF.Enabled = False

        ' Each remaining item becomes one line in list order, so the next ChannelsForm_Load
        ' rebuilds the same list.
        For Each loc In ListBoxLoc.Items
            swCreateLoc.WriteLine(loc)
        Next

        ' Close flushes the writer and releases the file for later appends from
        ' ListBoxLoc_SelectedIndexChanged.
        swCreateLoc.Close()

    End Sub

    ''' <summary>
    ''' Resets all six boxes to text 44 without touching MainForm, which keeps its stored values
    ''' until ButtonOk_Click copies the boxes.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        TextBoxCH1.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH2.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH3.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH4.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH5.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
        TextBoxCH6.Text = MainForm.textLanguage(MainForm.configuration.lang, 44)
    End Sub

    Private Sub TextBoxCH2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCH2.TextChanged

    End Sub

End Class
