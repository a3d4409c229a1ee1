Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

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
End Class
