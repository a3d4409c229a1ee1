Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form

    ''' <summary>Lists the chords, so list position n is chords row n + 1.</summary>
    Private Sub populate_chordlist()
        Chordslistbox.Items.Clear()
        For r = 1 To 200
            If chords(r, 0) = "" Then Exit For
            Chordslistbox.Items.Add(chords(r, 0))
        Next
    End Sub

    ''' <summary>Lists the scales, so list position n is scales row n + 1.</summary>
    Private Sub populate_scalelist()
        scalelist.Items.Clear()
        For r = 1 To 200
            If scales(r, 0) = "" Then Exit For
            scalelist.Items.Add(scales(r, 0))
        Next
    End Sub
End Class
