Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form

    ''' <summary>Lists the chords, so list position n is chords row n + 1.</summary>
    Private Sub populate_chordlist()
        listnames(Chordslistbox.Items, chords)
    End Sub

    ''' <summary>Lists the scales, so list position n is scales row n + 1.</summary>
    Private Sub populate_scalelist()
        listnames(scalelist.Items, scales)
    End Sub
End Class
