''' <summary>
''' Fretboard trainer: marks one fret of the guitar neck and asks for the name of its note; the
''' answer is checked with SameNote, so either spelling of a black key is right.
''' </summary>
Public Class FretboardLearner
    ' Labels of the neck, 16 frets a string: 0-15 the low E string, up to 80-95 the high E string
    Dim fretArray(95) As Label
    ' Places of the open strings on ChromaticLine, low E string first
    Dim openstrings() As Integer = {5, 10, 3, 8, 12, 5}
    Dim marked As Integer

    Private Sub FretboardLearner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        SightReader_Module.populate_scalelist()
        ' The high E string is drawn at the top, as on AddChord's fretboard.
        For i = 0 To 95
            fretArray(i) = New Label With {.Size = New Size(30, 16), .Location = New Point((i Mod 16) * 35 + 4, (5 - i \ 16) * 20 + 4), .BackColor = Color.Transparent, .TextAlign = ContentAlignment.MiddleCenter}
            Fretboard.Controls.Add(fretArray(i))
        Next
        Randomize()
        markfret(Int(Rnd() * 96))
    End Sub

    ''' <summary>The note name at fret place i.</summary>
    Private Function fretnote(ByVal i As Integer) As String
        Return ChromaticLine(openstrings(i \ 16) + i Mod 16)
    End Function

    Private Sub markfret(ByVal i As Integer)
        fretArray(marked).Text = ""
        fretArray(marked).Image = Nothing
        marked = i
        fretArray(i).Text = "?"
        fretArray(i).Image = My.Resources.note_circle
        Answerbox.Text = ""
        Resultlabel.Text = "Which note is marked?"
    End Sub

    Private Sub Checkbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbttn.Click
        If SameNote(Answerbox.Text, fretnote(marked)) = "Y" Then
            Resultlabel.Text = "Right, it is " & fretnote(marked)
        Else
            Resultlabel.Text = "No, it is " & fretnote(marked)
        End If
        fretArray(marked).Text = fretnote(marked)
    End Sub

    Private Sub Nextbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nextbttn.Click
        Randomize()
        markfret(Int(Rnd() * 96))
    End Sub
End Class
