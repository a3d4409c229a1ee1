' Shows a bass fretboard as a six-row, 23-column grid of labels in fretArray, where row r, fret f
' sits at index (r-1)*23+f, from 0 to 137. Each cell is mirrored in Vfretboard111xy(row, fret, 1 =
' note text, 2 = state), and FA2(cell, 1) flags the cells to be played. A loaded or edited pattern
' is written to the labels and Vfretboard111xy first, then FA2 is rebuilt from the states. Only
' after that does getsounds gather the flagged cells' pitches into note_player, which the play
' button hands to playpattern. Saving and deleting go through Invertor_Module using a file whose
' name includes instrum.
Imports SightReader_Master.Module1
Imports SightReader_Master.SightReader_Module
Imports System.Threading
Imports AxWMPLib

Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each non-empty label's text into Vfretboard111xy and maps state 1 to FA2 flag 0 and
    ''' state 2 to flag 1; any other state, or an empty label, leaves that cell's old values
    ''' untouched. For example, row 3 fret 5 is fretArray(5 + 46) = fretArray(51).
    ''' </summary>
    Private Sub repopulate_vfretboard()
        Dim fret As Integer
        fret = 0
        Do
            If fretArray(fret).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(1, fret, 1) = fretArray(fret).Text
                If Vfretboard111xy(1, fret, 2) = 1 Then
                    FA2(fret, 1) = 0
                End If
                If Vfretboard111xy(1, fret, 2) = 2 Then
                    FA2(fret, 1) = 1
                End If
            End If
            ' Each following row is 23 cells further on, so the offsets are 23, 46, 69, 92 and
            ' 115.
            If fretArray(fret + 23).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(2, fret, 1) = fretArray(fret + 23).Text
                If Vfretboard111xy(2, fret, 2) = 1 Then
                    FA2(fret + 23, 1) = 0
                End If
                If Vfretboard111xy(2, fret, 2) = 2 Then
                    FA2(fret + 23, 1) = 1
                End If
            End If
            If fretArray(fret + 46).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(3, fret, 1) = fretArray(fret + 46).Text
                If Vfretboard111xy(3, fret, 2) = 1 Then
                    FA2(fret + 46, 1) = 0
                End If
                If Vfretboard111xy(3, fret, 2) = 2 Then
                    FA2(fret + 46, 1) = 1
                End If
            End If
            If fretArray(fret + 69).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(4, fret, 1) = fretArray(fret + 69).Text
                If Vfretboard111xy(4, fret, 2) = 1 Then
                    FA2(fret + 69, 1) = 0
                End If
                If Vfretboard111xy(4, fret, 2) = 2 Then
                    FA2(fret + 69, 1) = 1
                End If
            End If
            If fretArray(fret + 92).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(5, fret, 1) = fretArray(fret + 92).Text
                If Vfretboard111xy(5, fret, 2) = 1 Then
                    FA2(fret + 92, 1) = 0
                End If
                If Vfretboard111xy(5, fret, 2) = 2 Then
                    FA2(fret + 92, 1) = 1
                End If
            End If
            If fretArray(fret + 115).Text <> "" Then ' must test to not set to value of ""
                Vfretboard111xy(6, fret, 1) = fretArray(fret + 115).Text
                If Vfretboard111xy(6, fret, 2) = 1 Then
                    FA2(fret + 115, 1) = 0
                End If
                If Vfretboard111xy(6, fret, 2) = 2 Then
                    FA2(fret + 115, 1) = 1
                End If
            End If

            fret += 1
        Loop While fret <= 22


        ' FA2 has just changed, so the play list must be rebuilt or Play would still use the old
        ' notes.
        getsounds()
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs)

        Clean_Board()

    End Sub

    Private Sub SavedControl_button_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs)
        ' The button caption itself holds the open/closed state, so renaming either caption would
        ' break the toggle.
        If SavedControl_button.Text = "View Saved Patterns" Then
            Saved_listbox.Visible = True
            Save_button.Visible = True
            Delete_button.Visible = True
            Saved_textbox.Visible = True
            SavedControl_button.Text = "Close Saved Patterns"
        Else
            SavedControl_button.Text = "View Saved Patterns"
            Saved_listbox.Visible = False
            Save_button.Visible = False
            Delete_button.Visible = False
            Saved_textbox.Visible = False
        End If

    End Sub

    Private Sub Saved_listbox_SelectedIndexChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
        Dim i As Integer
        Dim row As Integer
        Dim cell As Integer
        Dim fret As Integer
        Dim column As Integer
        Dim Select_text As String

        ' Scans rows 0 to 200 of saved_scale for a name match in column 0; the last match wins,
        ' and if nothing matches, row stays 0 and row 0 is loaded.
        Select_text = Saved_listbox.Text
        i = 0
        Do
            If saved_scale(i, 0) = Select_text Then
                row = i
            End If

            i = i + 1
        Loop While i <= 200

        ' Column 1 of a saved row holds the key; it is set before rootnote_change so that call
        ' sees the loaded key.
        Keylist.Text = saved_scale(row, 1)
        rootnote_change()

        ' must empty all rows first
        i = 0
        ' Labels already showing the key note are kept, but both FA2 columns are zeroed for all
        ' 138 cells so no earlier flags survive.
        Do
            If fretArray(i).Text <> Keylist.Text Then
                fretArray(i).Text = ""
            End If
            FA2(i, 0) = 0
            FA2(i, 1) = 0
            i += 1
        Loop While i <= 137

        ' Each cell takes a pair of columns, note text at column and state at column+1, so cell n
        ' reads columns 2+2n and 3+2n, and the last cell, 137, reads 276 and 277.
        cell = 0
        column = 2
        i = 1
        Do
            fret = 0
            Do
                If fretArray(cell).Text <> Keylist.Text Then
                    ' Note text is written only for states "1" and "2", and never over a label
                    ' showing the key.
                    If saved_scale(row, column + 1) = "2" Or saved_scale(row, column + 1) = "1" Then
                        fretArray(cell).Text = saved_scale(row, column)
                    End If
                End If
                Vfretboard111xy(i, fret, 1) = fretArray(cell).Text
                Vfretboard111xy(i, fret, 2) = saved_scale(row, column + 1)
                ' An empty saved state becomes "0", and a "0" cell that still shows text (such as
                ' a kept key label) is raised to "1" so it counts as shown but not played.
                If Vfretboard111xy(i, fret, 2) = "" Then
                    Vfretboard111xy(i, fret, 2) = "0"
                End If
                If Vfretboard111xy(i, fret, 2) = "0" And fretArray(cell).Text <> "" Then
                    Vfretboard111xy(i, fret, 2) = "1"
                End If
                ' State "2" marks a played note and gets the circle image; a played key note then
                ' gets the root circle and black text if the checkbox is ticked, or red text over
                ' the normal circle if not.
                If saved_scale(row, column + 1) = "2" Then

                    fretArray(cell).Image = notecircle
                End If
                If fretArray(cell).Text = Keylist.Text Then
                    If saved_scale(row, column + 1) = "2" Then
                        If CircleCheckBox1.Checked Then
                            fretArray(cell).Image = (circleroot)
                            fretArray(cell).ForeColor = (Color.Black)
                        End If
                        If CircleCheckBox1.Checked = False Then
                            fretArray(cell).ForeColor = (Color.Red)
                        End If

                    End If
                End If
                column += 2
                cell += 1

                fret += 1
            Loop While fret <= 22
            i += 1
        Loop While i <= 6

        ' Same state-to-flag mapping as repopulate_vfretboard, run again because FA2 was cleared
        ' above.
        i = 0
        Do
            If fretArray(i).Text <> "" Then
                If Vfretboard111xy(1, i, 2) = 1 Then
                    FA2(i, 1) = 0
                End If
                If Vfretboard111xy(1, i, 2) = 2 Then
                    FA2(i, 1) = 1
                End If
            End If
            If fretArray(i + 23).Text <> "" Then
                If Vfretboard111xy(2, i, 2) = 1 Then
                    FA2(i + 23, 1) = 0
                End If
                If Vfretboard111xy(2, i, 2) = 2 Then
                    FA2(i + 23, 1) = 1
                End If
            End If
            If fretArray(i + 46).Text <> "" Then
                If Vfretboard111xy(3, i, 2) = 1 Then
                    FA2(i + 46, 1) = 0
                End If
                If Vfretboard111xy(3, i, 2) = 2 Then
                    FA2(i + 46, 1) = 1
                End If
            End If

            If fretArray(i + 69).Text <> "" Then
                If Vfretboard111xy(4, i, 2) = 1 Then
                    FA2(i + 69, 1) = 0
                End If
                If Vfretboard111xy(4, i, 2) = 2 Then
                    FA2(i + 69, 1) = 1
                End If
            End If
            If fretArray(i + 92).Text <> "" Then
                If Vfretboard111xy(5, i, 2) = 1 Then
                    FA2(i + 92, 1) = 0
                End If
                If Vfretboard111xy(5, i, 2) = 2 Then
                    FA2(i + 92, 1) = 1
                End If
            End If
            If fretArray(i + 115).Text <> "" Then
                If Vfretboard111xy(6, i, 2) = 1 Then
                    FA2(i + 115, 1) = 0
                End If
                If Vfretboard111xy(6, i, 2) = 2 Then
                    FA2(i + 115, 1) = 1
                End If
            End If
            i += 1
        Loop While i <= 22


        getsounds()
    End Sub

    Private Sub Save_button_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs)

        ' An empty name is refused so that no pattern is saved without a name to list it under.
        If (Saved_textbox.Text = "") Then
            MsgBox("Please Choose a name for your scale")
            Exit Sub
        End If

        makescale() ' call the subroutine to save the values from the Fretboard() array
    End Sub

    Private Sub makescale()
        ' The file name includes instrum, so each instrum value keeps its own set of saved
        ' patterns.
        Invertor_Module.makescale(saved_scale, Saved_textbox, Keylist, Vfretboard111xy, Saved_listbox, "saved_" & instrum & "bassinvertor.swc")
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs)
        ' SelectedIndex is -1 when nothing in the list is selected.
        If Saved_listbox.SelectedIndex = -1 Then
            MsgBox("You have to select a pattern from the list on the left to delete it")
        Else
            ' No and Cancel both leave without deleting.
            If MsgBox("Are you really sure you want to delete this " & Saved_listbox.SelectedItem & " Pattern?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
            deletescale(Saved_listbox.SelectedItem)
        End If ' if box def has no index
    End Sub

    Private Sub deletescale(ByVal b As String)
        Invertor_Module.deletescale(b, saved_scale, Saved_listbox, "saved_" & instrum & "bassinvertor.swc")
    End Sub

    Private Sub BassInvertor_Resize(ByVal sender As Object, _
                             ByVal e As EventArgs) Handles Me.Resize
        ' Both picture boxes follow the form width at 4.86%, truncated by Int; a 1000-pixel form
        ' gives 48.6, which becomes 48.
        PictureBox4.Width = Int(0.0486 * Me.Width)
        PictureBox8.Width = PictureBox4.Width
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown


    End Sub

    Private Sub printit(ByVal sender As Object,
        ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Fretboard

        Dim buffer As New Bitmap(Fretboard.Width, Fretboard.Height)
        ' Renders the fretboard control to a bitmap, which is then drawn 100 pixels narrower than
        ' the control, squeezing it horizontally onto the page.
        Fretboard.DrawToBitmap(buffer, New Rectangle(0, 0, Fretboard.Width, Fretboard.Height))
        e.Graphics.DrawImage(buffer, 0, 0, Fretboard.Width - 100, Fretboard.Height)
    End Sub

    Private Sub Print_Previewer_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs)

        Dim _PrintPreviewDialog As New PrintPreviewDialog
    End Sub

    ''' <summary>
    ''' Zeroes all 138 note_player slots, then packs note_sounds of flagged cells in index order, so
    ''' row 1 comes first and each row runs from fret 0 upward. Number_note ends as the index of the
    ''' last note, or -1 when none are flagged. For example, flags at cells 0 and 25 give
    ''' note_player(0) = 40, note_player(1) = 47 and Number_note = 1.
    ''' </summary>
    Private Sub getsounds()
        Dim counter As Integer
        Number_note = 0
        counter = 0
        Do
            note_player(counter) = 0
            counter += 1
        Loop While counter <= 137

        counter = 0
        Do
            If (FA2(counter, 1) = 1) Then
                note_player(Number_note) = note_sounds(counter)
                Number_note += 1
            End If
            counter += 1
        Loop While counter <= 137
        Number_note = Number_note - 1
    End Sub

    ''' <summary>
    ''' Each row's base number is 5 above the row before it, and each fret adds 1, so row 6 fret 22
    ''' is 65 + 22 = 87. Values repeat across rows: row 1 fret 5 and row 2 fret 0 both give 45.
    ''' </summary>
    Private Sub Assignsounds()
        Dim counter As Integer
        counter = 0
        Do
            note_sounds(counter) = 40 + counter
            note_sounds(counter + 23) = 45 + counter
            note_sounds(counter + 46) = 50 + counter
            note_sounds(counter + 69) = 55 + counter
            note_sounds(counter + 92) = 60 + counter
            note_sounds(counter + 115) = 65 + counter
            counter += 1
        Loop While counter <= 22
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempoTrackBar.Scroll
        ' The trackbar value is used directly as the tempo and shown in the label.
        tempo = TempoTrackBar.Value
        Tempo_label.Text = tempo
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Plays whatever note_player and Number_note currently hold, so getsounds must already
        ' have run for the displayed pattern.
        playpattern(Timer1, PL1, PL2, PL3, PL4, PL5, note_player, Number_note, playing, upperscale, notespeed, tempo, instrum, transpose, 1)
    End Sub

    ''' <summary>
    ''' Lowers the opacity in a straight line over 250 ms from its starting value; starting at 1.0,
    ''' it is about 0.5 at 125 ms. DoEvents lets the form repaint during the busy loop, which ends
    ''' at 250 ms or once opacity reaches 0.
    ''' </summary>
    Public Shared Sub FadeOut(ByRef TheForm As Form)
        Dim sw As New System.Diagnostics.Stopwatch
        Dim StartOpacity As Double = TheForm.Opacity

        sw.Start()
        Do Until sw.ElapsedMilliseconds >= 250 OrElse TheForm.Opacity <= 0
            TheForm.Opacity = StartOpacity - sw.ElapsedMilliseconds / 250
            Application.DoEvents()
        Loop
        sw.Stop()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Stops playback through the same Timer1 that playpattern was given.
        stopnotes(Timer1, 1)
    End Sub

    Private Sub Notespeed_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notespeed_list.SelectedIndexChanged
        ' Updates notespeed from the selected list entry so the next playpattern call uses it.
        setnotespeed(Notespeed_list, notespeed)
    End Sub

    Private Sub Inv_down_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inv_down.Click
        ' Moves the pattern one step down through Shift_Down.
        Shift_Down()

    End Sub

    Private Sub Inv_up_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inv_up.Click
        ' Moves the pattern one step up through Shift_Up.
        Shift_Up()
    End Sub
End Class
