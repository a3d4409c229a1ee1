' Decides at random whether a chord should accompany the current exercise and which entry of the
' loaded chord list to use, and switches the staff display between guitar and bass layouts. The
' chord picker reads its settings from the SROptions form and the shared vclist count, and hands
' back either an index as text or an empty string when no chord applies. The view handlers behave
' like a radio group over the instrument menu items. Each one clears the others, sets the toolbar
' icon and both clef images, then looks up keybox.Text to choose the sharp or flat key-signature
' image for both staves.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

#Region "Chord Library"
    ''' <summary>
    ''' The declaration has no As clause, so the result is typed Object, although every path gives a
    ''' string. Callers can test for the empty string to skip showing a chord.
    ''' </summary>
    Public Function chordstring()
        Dim b, f As Integer
        ' Each guard below returns early with the same empty result, so their order does not
        ' change the outcome.
        If Not SROptions.ChordCB.Checked Then
            Return ""
        End If
        ' A vclist of -1 and a vclist of 0 are both treated as an empty chord list. The two label
        ' checks cover an options form that shows no library loaded or no chord set selected.
        If vclist = -1 Then
            Return ""
        End If
        If SROptions.ChordLibLabel.Text = "None Loaded" Then
            Return ""
        End If
        If SROptions.ChordLabel.Text = "None" Then
            Return ""
        End If
        If vclist = 0 Then
            Return ""
        End If
        ' The track bar sets how often a chord appears, with b as the size of the die. Position 1
        ' gives a 1 in 15 chance, 2 gives 1 in 6, and 3 gives 1 in 3. For any position outside 1
        ' to 3, b keeps its default of 0.
        If SROptions.ChordTBar.Value = 1 Then
            b = 15
        End If
        If SROptions.ChordTBar.Value = 2 Then
            b = 6
        End If
        If SROptions.ChordTBar.Value = 3 Then
            b = 3
        End If

        ' Rnd returns a value in [0,1), so f runs from 1 to b. For example, with b = 6 and Rnd =
        ' 0.1, 0.6 truncates to 0 and f = 1, which is a hit. With b = 0 the product is always 0,
        ' so f is always 1.
        f = Int(Rnd() * b) + 1
        ' Position 4 overrides the roll, so a chord is drawn every time.
        If SROptions.ChordTBar.Value = 4 Then
            f = 1
        End If
        ' Only a roll of exactly 1 goes on to pick a chord, which gives the 1 in b odds.
        If Not f = 1 Then
            Return ""
        End If
        ' Picks a zero-based index from 0 to vclist - 1. With vclist = 5 and Rnd = 0.99, 4.95
        ' truncates to 4, the last entry.
        f = Int(Rnd() * vclist)

        For b = 1 To 6
        Next
        ' Converts the index to text so it matches the string type of the empty results above.
        Return f.ToString
    End Function
#End Region
#Region "View Changes"

    ''' <summary>
    ''' Selects the standard guitar view, with a treble clef on both staves and the guitar icon.
    ''' Apart from which item ends up checked, its effect matches GatConcert_Click.
    ''' </summary>
    Private Sub GatNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gatnormal.Click
        ' Clears every other view item so that only this one shows as checked. A new view item
        ' would have to be added to this list in every handler.
        GatConcert.Checked = False
        Bass4String.Checked = False
        Bass5String.Checked = False
        Bass6String.Checked = False
        Gatnormal.Checked = True
        ToolStripDropDownButton1.Image = My.Resources.guitarsmall
        cleftop.Image = My.Resources.trebleclef
        Clefbottom.Image = My.Resources.trebleclef

        ' Keys are grouped by their written accidentals. C and the sharp keys use the sharp
        ' key-signature image, and the flat keys use the flat image. Text not in the list, such as
        ' an empty box, skips both assignments and leaves the key images unchanged.
        Select Case keybox.Text
            ' The top and bottom staves always get the same image, so both lines of each case must
            ' be edited together.
            Case Is = "C" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "C#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "D" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "D#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "E" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "F#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "G" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "G#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "A" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "B" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            ' F is grouped with the flat keys because its signature carries one flat.
            Case Is = "F" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Gb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Ab" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Bb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Cb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Db" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Eb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
        End Select
    End Sub

    ''' <summary>
    ''' Concert guitar view, with the same clef, icon and key-image choices as the standard guitar
    ''' view. Only its own check mark differs.
    ''' </summary>
    Private Sub GatConcert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GatConcert.Click
        GatConcert.Checked = True
        Bass4String.Checked = False
        Bass5String.Checked = False
        Bass6String.Checked = False
        Gatnormal.Checked = False
        ToolStripDropDownButton1.Image = My.Resources.guitarsmall
        cleftop.Image = My.Resources.trebleclef
        Clefbottom.Image = My.Resources.trebleclef
        ' Uses the same key-to-image table as GatNormal_Click. A change to one grouping must be
        ' repeated in each view handler, or switching views would show different signatures for
        ' the same key.
        Select Case keybox.Text
            Case Is = "C" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "C#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "D" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "D#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "E" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "F#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "G" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "G#" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "A" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "B" : topkey.Image = My.Resources.trebsharps
                Bottomkey.Image = My.Resources.trebsharps
            Case Is = "F" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Gb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Ab" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Bb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Cb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Db" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
            Case Is = "Eb" : topkey.Image = My.Resources.trebleflats
                Bottomkey.Image = My.Resources.trebleflats
        End Select
    End Sub
    ''' <summary>
    ''' Bass views switch the icon and both clefs to bass. The key-signature lookup uses the same
    ''' table as the guitar views, with the bass-clef images.
    ''' </summary>
    Private Sub Bass4String_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bass4String.Click
        ' Marks the four-string bass item and clears the rest, as the guitar handlers do.
        GatConcert.Checked = False
        Bass4String.Checked = True
        Bass5String.Checked = False
        Bass6String.Checked = False
        Gatnormal.Checked = False
        ToolStripDropDownButton1.Image = My.Resources.basssmall
        cleftop.Image = My.Resources.basscleff
        Clefbottom.Image = My.Resources.basscleff
        ' Mirrors the treble table line for line, using basssharps for C and the sharp keys and
        ' bassflats for the flat keys.
        Select Case keybox.Text
            Case Is = "C" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "C#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "D" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "D#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "E" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "F#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "G" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "G#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "A" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "B" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "F" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Gb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Ab" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Bb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Cb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Db" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Eb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
        End Select
    End Sub
    ''' <summary>
    ''' Five-string bass view, with the same icon, clefs and key images as the four-string view. The
    ''' only difference is which item stays checked.
    ''' </summary>
    Private Sub Bass5String_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bass5String.Click
        GatConcert.Checked = False
        Bass4String.Checked = False
        Bass5String.Checked = True
        Bass6String.Checked = False
        Gatnormal.Checked = False
        ToolStripDropDownButton1.Image = My.Resources.basssmall
        cleftop.Image = My.Resources.basscleff
        Clefbottom.Image = My.Resources.basscleff
        ' An unmatched keybox.Text skips both assignments, so the key images from the previous
        ' view remain, even if they were treble images.
        Select Case keybox.Text
            Case Is = "C" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "C#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "D" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "D#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "E" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "F#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "G" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "G#" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "A" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "B" : topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case Is = "F" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Gb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Ab" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Bb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Cb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Db" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case Is = "Eb" : topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
        End Select
    End Sub

#End Region
End Class
