Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form

    Private Sub neckwindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.GFW
        TopMost = True
        Dim framecycle As Integer
        ' Each label's design-time Text becomes its Name before Text is cleared, so the note label
        ' survives on the control while the fretboard shows blank; copying after clearing would
        ' leave every Name empty.
        For framecycle = 0 To Fretboard.Controls.Count - 1
            fretarray(framecycle) = Fretboard.Controls(framecycle)
            fretarray(framecycle).Name = Fretboard.Controls(framecycle).Text
            fretarray(framecycle).Text = ""
            fretarray(framecycle).Image = Nothing
        Next

        'populate keylist
        For n As Integer = 1 To 20
            ' keynames is read from index 1 to 20; entry 0 is never added.
            Keylist.Items.Add(keynames(n))
        Next
        Keylist.Text = "C"

        'populate chordlist & scalelist
        Call populate_chordlist()
        Call populate_scalelist()

        ' Runs after the populate calls, because Items(0) needs both lists to already hold at
        ' least one entry.
        scaleoptions.Text = scaleoptions.Items(0)
        Chordslistbox.Text = Chordslistbox.Items(0)


    End Sub

    'scale to chord screen________________________________________________________________________________________________________________
    Private Sub ScalestoChordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScalestoChordButton.Click
        Dim scalecycle As Integer = 0
        Dim cyl As Integer
        Dim cycle As Integer
        Dim note As String
        Dim note2 As String
        Dim count As Integer
        Dim beginscale As Boolean = True
        Dim matched As Boolean

        Dim targetroot As String = Chordslistbox.Text
        If targetroot = "" Then
            Exit Sub
        End If

        ScalestoChordsCombo.Visible = True
        'get targetrootDegree info
        While scales(scalecycle + 1, 0) <> ""
            scalecycle += 1
        End While


        ScaletoChord.Label2.Text = Keylist.Text & targetroot
        'make a chord and check if it matches the targetroot
        While chords(cyl, 0) <> targetroot

            cyl += 1

        End While
        ' Cleared first so results from an earlier click do not pile up.
        ScalestoChordsCombo.Items.Clear()

        'make a scale starting with second scale degree
        For scaleCycle2 As Integer = 1 To scalecycle

            'count to come back equal to scalecycle targetroot to see if it matches parameters


            'find out what degree the first note of the chord is and match it to a scaledegree
            'this loop will automatically find what the first note of chordtype is, no matter how many degrees it is


            count = 0
            ' chords(cyl, 1) holds the note count, stored in columns 2 onward; with a count of 3,
            ' columns 2 to 4 are read.
            For cyc2 As Integer = 2 To Val(chords(cyl, 1)) + 1

                note = Chord_degree(Keylist.Text, chords(cyl, cyc2), "Y")

                beginscale = False
                matched = False

                ' Reads one column past the scale's count; with scales(r, 1) = 7, columns 2 to 9
                ' are compared.
                For cyc3 As Integer = 2 To Val(scales(scaleCycle2, 1)) + 2


                    note2 = Chord_degree(Keylist.Text, scales(scaleCycle2, cyc3), "Y")

                    ' Adds one for every chord note and scale note pair that SameNote reports as
                    ' "Y", so a chord note matching two scale columns adds two.
                    If SameNote(note, note2) = "Y" Then count += 1


                Next


            Next


            ' A scale is listed only when the pair total equals the chord's note count exactly.
            If count = Val(chords(cyl, 1)) Then ScalestoChordsCombo.Items.Add(scales(scaleCycle2, 0))

        Next
        If ScalestoChordsCombo.Items.Count > 0 Then ScalestoChordsCombo.Text = ScalestoChordsCombo.Items(0)
    End Sub


End Class
