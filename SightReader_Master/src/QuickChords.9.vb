Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Semitones from the key's root up to the lowest fret row of each diagram on the low E string.
    ''' The fixed root cells of chord_rules fall on the root with these.
    ''' </summary>
    Private neckoffset() As Integer = {0, 10, 9, 10, 10, 10, 2, 11, 2, 4, 2, 4, 7, 6, 7, 5}

    ''' <summary>
    ''' The fret row of each diagram that its label and, on a click, Fretter stand beside
    ''' (PictureBoxN_Click), and whose fret playchord and scaleplay read from that label.
    ''' </summary>
    Private neckrow() As Integer = {0, 3, 1, 3, 5, 3, 1, 4, 1, 2, 4, 2, 3, 2, 3, 3}

    ''' <summary>
    ''' For each key row (E = 1 to Eb = 12, as in populate_necks) and diagram: the neck picture in
    ''' data\necks ("nut" when the diagram starts at the open strings, else "neck") and the fret
    ''' number of its labelled row.
    ''' </summary>
    Private Sub populate_neck_arrays()
        neckboard(1) = "nut"
        neckboard(2) = "neck"
        For c = 1 To 12
            For q = 1 To 15
                neckfrets(c, q) = CStr((c - 1 + neckoffset(q)) Mod 12 + neckrow(q) - 1)
                neckplan(c, q) = IIf((c - 1 + neckoffset(q)) Mod 12 = 0, 1, 2)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Labels each cell (diagram, string 1 = low E to 6, fret row 1 to 6) with its degree above the
    ''' root: chordblock as the chords spell it, scaleblock as Deduce_degree does.
    ''' </summary>
    Private Sub populate_chordblock()
        Dim s As Integer
        For q = 1 To 15
            For t = 1 To 6
                For r = 1 To 6
                    s = (Choose(t, 0, 5, 10, 15, 19, 24) + r - 1 + neckoffset(q)) Mod 12
                    chordblock(q, t, r) = Split("1 b9 9 b3 3 4 b5 5 #5 6 b7 7")(s)
                    scaleblock(q, t, r) = Split("1 b2 2 b3 3 4 b5 5 #5 6 b7 7")(s)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows one step of QuickChordsProg: the chord is drawn for the key even when neither name
    ''' changes (setting an unchanged name raises nothing), and Fretter takes the fret of the
    ''' enlarged diagram in this key.
    ''' </summary>
    Friend Sub progchord(ByVal key As String, ByVal chord As String)
        Keylist.Text = key
        If Chordslistbox.Text = chord Then Chordslistbox_SelectedIndexChanged(Chordslistbox, EventArgs.Empty)
        Chordslistbox.Text = chord
        If viewchord > 0 Then Fretter.Text = fretlabel(viewchord).Text
    End Sub

    ''' <summary>Lists the chords, so list position n is chords row n + 1.</summary>
    Private Sub populate_chordlist()
        listnames(Chordslistbox.Items, chords)
    End Sub

    ''' <summary>Lists the scales, so list position n is scales row n + 1.</summary>
    Private Sub populate_scalelist()
        listnames(chordplaybttn.Items, scales)
    End Sub
End Class
