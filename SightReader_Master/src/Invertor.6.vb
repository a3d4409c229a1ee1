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
        Number_note = -1
        For i = 0 To 137
            note_sounds(i) = Choose(i \ 23 + 1, 40, 45, 50, 55, 59, 64) + i Mod 23
            note_player(i) = 0
        Next
        For i = 0 To 137
            If FA(i, 1) = "1" Then
                Number_note += 1
                note_player(Number_note) = note_sounds(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Play, its timer and Stop are the Bass Invertor's, on channel 0 (the channel the Sounds menu
    ''' sets) at the guitar's own pitch: no instrum, no transpose.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        playpattern(Timer1, PL1, PL2, PL3, PL4, PL5, note_player, Number_note, playing, upperscale, notespeed, tempo, 0, 0, 0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        nextnote(Timer1, PL1, PL2, PL3, PL4, PL5, note_player, Number_note, playing, upperscale, notespeed, tempo, 0, 0)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        stopnotes(Timer1, 0)
    End Sub

    Private Sub TempoTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempoTrackBar.Scroll
        tempo = TempoTrackBar.Value
        Tempo_label.Text = tempo
    End Sub

    Private Sub Notespeed_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notespeed_list.SelectedIndexChanged
        setnotespeed(Notespeed_list, notespeed)
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        Clean_Board()
    End Sub

    Private Sub SavedControl_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedControl_button.Click
        showsaved(SavedControl_button, Saved_listbox, Save_button, Delete_button, Saved_textbox)
    End Sub

    Private Sub populate_savedlist()
        Invertor_Module.populate_savedlist(saved_scale, Saved_listbox, savedfile)
    End Sub

    Private Sub Save_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_button.Click
        savepattern(saved_scale, Saved_textbox, Keylist, vfretboard1xy, Saved_listbox, savedfile)
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        deletepattern(Saved_listbox, saved_scale, savedfile)
    End Sub

    Private Sub Saved_listbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Saved_listbox.SelectedIndexChanged
        loadpattern(Saved_listbox, saved_scale, Keylist, fretArray, FA, vfretboard1xy, notecircle, circleroot, CircleCheckBox1, AddressOf rootnote_change, AddressOf getsounds)
    End Sub
End Class
