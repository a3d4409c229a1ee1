Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The guitar's saved patterns, kept apart from the basses' in the data folder.
    ''' </summary>
    Private Const savedfile As String = "saved_invertor.swc"

    Private Sub populate_scalelist()
        SightReader_Module.populate_scalelist(ScaleListBox, Chordslistbox)
    End Sub

    ''' <summary>
    ''' Rebuilds the play list from the marked frets (FA(i, 1) = "1") in board order. Each string
    ''' holds 23 frets, low E first, so note_sounds(i) is the open string's MIDI note plus the fret.
    ''' Number_note ends as the last filled index, -1 when nothing is marked.
    ''' </summary>
    Private Sub getsounds()
        For i = 0 To 137
            note_sounds(i) = Choose(i \ 23 + 1, 40, 45, 50, 55, 59, 64) + i Mod 23
        Next
        Number_note = marknotes(FA, note_sounds, note_player)
    End Sub

    ''' <summary>
    ''' Play, its timer and Stop work as the Bass Invertor's, on channel 0, the channel the Sounds
    ''' menu sets, at the guitar's own pitch (no transpose).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        playnotes(playmode(PL1, PL2, PL3, PL4, PL5), 0, note_player, Number_note, 0, playing, upperscale, Timer1, notespeed / tempo)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        stepnotes(playmode(PL1, PL2, PL3, PL4, PL5), 0, note_player, Number_note, 0, playing, upperscale, Timer1, notespeed / tempo)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        stopnotes(0, Timer1)
    End Sub

    Private Sub TempoTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempoTrackBar.Scroll
        tempo = TempoTrackBar.Value
        Tempo_label.Text = tempo
    End Sub

    Private Sub Notespeed_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notespeed_list.SelectedIndexChanged
        notespeed = notelength(Notespeed_list.Text, notespeed)
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        Clean_Board()
    End Sub

    Private Sub SavedControl_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedControl_button.Click
        showsaved(SavedControl_button, Saved_listbox, Save_button, Delete_button, Saved_textbox)
    End Sub

    Private Sub populate_savedlist()
        readpatterns(saved_scale, Saved_listbox, savedfile)
    End Sub

    Private Sub Save_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_button.Click
        savepattern(saved_scale, Saved_textbox, Keylist.Text, vfretboard1xy, savedfile)
        populate_savedlist()
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        If deletechosen(Saved_listbox) Then
            writepatterns(saved_scale, Saved_listbox.SelectedItem, savedfile)
            populate_savedlist()
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen pattern: its key is drawn first, since loadpattern keeps the frets showing
    ''' the root, then its frets, marks and play list.
    ''' </summary>
    Private Sub Saved_listbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Saved_listbox.SelectedIndexChanged
        Dim d As Integer = findpattern(saved_scale, Saved_listbox.Text)
        Keylist.Text = saved_scale(d, 1)
        rootnote_change()
        loadpattern(saved_scale, d, Keylist.Text, fretArray, vfretboard1xy, FA, CircleCheckBox1.Checked, notecircle, circleroot)
        getsounds()
    End Sub
End Class
