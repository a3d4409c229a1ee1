Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws only the chosen chord in the chosen key, wiping any scale or degree text left on the
    ''' fretboard.
    ''' </summary>
    Private Sub Chordslistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chordslistbox.SelectedIndexChanged

        Dim A As String
        Dim B As String
        Dim chordnote As String
        Dim rootbitmap As Bitmap 'Declares it's the bitmap type variable

        Dim index, fret, Chordnotes, chordindex As Integer

        rootbitmap = rootnote
        ' The list starts at chords row 1, so list position 0 maps to row 1.
        chordindex = Chordslistbox.SelectedIndex + 1

        Me.Text = Keylist.Text + " " + chords(chordindex, 0)

        scalelist.Text = ""
        ChordstoScalesCombo.Visible = False
        ScalestoChordsCombo.Visible = False

        For index = 0 To 137

            A = fretarray(index).Name

            ' Each label is cleared before matching so old markers never survive a key or chord
            ' change.
            fretarray(index).Text = ""
            fretarray(index).Image = Nothing

            ' Columns 2 through count+1 hold the chord's degrees, where column 1 holds the count;
            ' a chord of 4 notes is read from columns 2 to 5.
            For Chordnotes = 2 To chords(chordindex, 1) + 1
                chordnote = chords(chordindex, Chordnotes)
                B = Chord_degree(Keylist.Text, chords(chordindex, Chordnotes), "Y")
                ' If two degrees land on the same note, the later column's image wins because each
                ' match overwrites the label.
                If SameNote(A, B) = "Y" Then ' Selects the note on the fretboard that matches the note of the chord
                    If chordnote = "1" Then fretarray(index).Image = rootnote
                    If chordnote = "2" Then fretarray(index).Image = two
                    If chordnote = "3" Then fretarray(index).Image = three
                    If chordnote = "4" Then fretarray(index).Image = four
                    If chordnote = "5" Then fretarray(index).Image = five
                    If chordnote = "6" Then fretarray(index).Image = six
                    If chordnote = "7" Then fretarray(index).Image = seven
                    If chordnote = "9" Then fretarray(index).Image = nine
                    If chordnote = "11" Then fretarray(index).Image = eleven
                    If chordnote = "13" Then fretarray(index).Image = thirteen

                    If chordnote = "b3" Then fretarray(index).Image = flat3
                    If chordnote = "b5" Then fretarray(index).Image = flat5
                    If chordnote = "b6" Then fretarray(index).Image = flat6
                    If chordnote = "b7" Then fretarray(index).Image = flat7
                    If chordnote = "b9" Then fretarray(index).Image = flat9

                    If chordnote = "#4" Then fretarray(index).Image = sharp4
                    If chordnote = "#5" Then fretarray(index).Image = sharp5
                    If chordnote = "#9" Then fretarray(index).Image = sharp9
                    If chordnote = "#11" Then fretarray(index).Image = sharp11

                End If
            Next Chordnotes
        Next index

    End Sub

    Private Sub scalelist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scalelist.SelectedIndexChanged

        Dim A As String
        Dim B As String
        Dim scalenote As String
        Dim index, fret, scalenotes As Integer

        Dim scaleindex As Integer

        ' The list starts at scales row 1, so list position 0 maps to row 1.
        scaleindex = scalelist.SelectedIndex + 1

        Me.Text = Keylist.Text + " " + scales(scaleindex, 0) ' alternative would be to add the scale name (combo + labelname)

        ChordstoScalesCombo.Visible = False
        ScalestoChordsCombo.Visible = False

        For index = 0 To 137

            A = fretarray(index).Name

            fretarray(index).Text = ""
            fretarray(index).Image = Nothing

            For scalenotes = 2 To scales(scaleindex, 1) + 2
                scalenote = scales(scaleindex, scalenotes)
                B = Chord_degree(Keylist.Text, scales(scaleindex, scalenotes), "Y")

                If SameNote(A, B) = "Y" Then

                    ' The root is found by comparing the label with the key itself, not by the
                    ' degree string, so it gets the root dot in whatever degree column it sits.
                    If scaleoptions.Text = "Show only Scale Graphic" And SameNote(A, Keylist.Text) <> "Y" Then fretarray(index).Image = Me.scalenote

                    If scaleoptions.Text = "Show only Scale Graphic" And SameNote(A, Keylist.Text) = "Y" Then fretarray(index).Image = scaleroot

                    If scaleoptions.Text = "Show Scale degrees and Graphic" And SameNote(A, Keylist.Text) <> "Y" Then
                        fretarray(index).Image = Me.scalenote
                        fretarray(index).Text = scalenote

                    End If

                    If scaleoptions.Text = "Show Scale degrees and Graphic" And SameNote(A, Keylist.Text) = "Y" Then
                        fretarray(index).Image = scaleroot
                        fretarray(index).Text = scalenote

                    End If

                    ' This option sets text only, so the label keeps the image cleared above and
                    ' shows just the degree.
                    If scaleoptions.Text = "Show only Scale degrees" Then fretarray(index).Text = scalenote

                End If

            Next scalenotes
        Next index

    End Sub

    ''' <summary>
    ''' Draws the scale first and then the chosen chord over it; the order matters because the chord
    ''' pass replaces the scale image only where a chord note falls.
    ''' </summary>
    Private Sub ScalestoChordsCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScalestoChordsCombo.SelectedIndexChanged
        Dim A As String
        Dim B As String
        Dim scalenote As String
        Dim scale As String
        Dim index, fret, scalenotes As Integer
        Dim chordindex As Integer

        ' Finds name of scale

        chordindex = 1

        ' The search starts at row 1 and stops at the first row whose name equals the combo text
        ' exactly.
        While scales(chordindex, 0) <> ScalestoChordsCombo.Text
            chordindex = chordindex + 1
        End While

        scale = scales(chordindex, 0)

        ChordstoScalesCombo.Visible = False 'removes chordstoscale combo from the window


        For index = 0 To 137

            A = fretarray(index).Name

            fretarray(index).Text = ""
            fretarray(index).Image = Nothing

            For scalenotes = 2 To Val(scales(chordindex, 1)) + 2
                scalenote = scales(chordindex, scalenotes)
                B = Chord_degree(Keylist.Text, scales(chordindex, scalenotes), "Y")

                If SameNote(A, B) = "Y" Then
                    If scaleoptions.Text = "Show only Scale Graphic" Then fretarray(index).Image = Me.scalenote
                    If scaleoptions.Text = "Show Scale degrees and Graphic" Then
                        fretarray(index).Image = Me.scalenote
                        fretarray(index).Text = scalenote
                    End If
                    If scaleoptions.Text = "Show only Scale degrees" Then
                        fretarray(index).Text = scalenote
                    End If

                End If

            Next scalenotes
        Next index

        'Building the selected chord on the fretboard
        chordindex = Chordslistbox.SelectedIndex + 1

        Me.Text = Keylist.Text + " " + chords(chordindex, 0) + " with the " + scale + " scale"

        scalelist.Text = ""
        ChordstoScalesCombo.Visible = False

        For index = 0 To 137

            ' No clearing here: labels that match no chord note keep the scale dot from the first
            ' pass.
            A = fretarray(index).Name
            Dim chordnote As String ' Letter name for the chord forms

            For scalenotes = 2 To chords(chordindex, 1) + 1
                scalenote = chords(chordindex, scalenotes)
                B = Chord_degree(Keylist.Text, chords(chordindex, scalenotes), "Y")
                If SameNote(A, B) = "Y" Then
                    ' Degree text is removed under chord markers so the chord image is not
                    ' overlaid with the scale degree.
                    fretarray(index).Text = ""
                    If scalenote = "1" Then fretarray(index).Image = rootnote
                    If scalenote = "2" Then fretarray(index).Image = two
                    If scalenote = "3" Then fretarray(index).Image = three
                    If scalenote = "4" Then fretarray(index).Image = four
                    If scalenote = "5" Then fretarray(index).Image = five
                    If scalenote = "6" Then fretarray(index).Image = six
                    If scalenote = "7" Then fretarray(index).Image = seven
                    If scalenote = "9" Then fretarray(index).Image = nine
                    If scalenote = "11" Then fretarray(index).Image = eleven
                    If scalenote = "13" Then fretarray(index).Image = thirteen

                    If scalenote = "b3" Then fretarray(index).Image = flat3
                    If scalenote = "b5" Then fretarray(index).Image = flat5
                    If scalenote = "b6" Then fretarray(index).Image = flat6
                    If scalenote = "b7" Then fretarray(index).Image = flat7
                    If scalenote = "b9" Then fretarray(index).Image = flat9

                    If scalenote = "#4" Then fretarray(index).Image = sharp4
                    If scalenote = "#5" Then fretarray(index).Image = sharp5
                    If scalenote = "#9" Then fretarray(index).Image = sharp9
                    If scalenote = "#11" Then fretarray(index).Image = sharp11

                End If
            Next scalenotes
        Next index

    End Sub

    ''' <summary>
    ''' Lists every chord from the chords table that fits wholly inside the selected scale, built on
    ''' each degree of that scale.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim chordswithscalestring(12) As Label
        Dim goodchord As Integer
        Dim degree As Integer
        Dim goodchordindex As Integer
        Dim find_chords(15) As Label
        Dim validated_chords(15, 80) As String

        Dim scale As Integer 'looking at what scale indexthis is
        Dim chordindex As Integer 'looking at which sub chord (array columns)

        'Find what chords share with scale selected
        Dim degrees As Integer
        Dim degreeshere As Integer ' point at which degrees are here
        Dim scaledegreeshere As Integer
        Dim scaledegreehere As Integer

        Dim scalenotecall(12) As String ' this is the mask that will store the notes in the scale
        Dim chordofnoteschordletters(12) As String

        Dim degreecount As Integer ' amount of degress shared between chord and scale


        Dim index, fret, chordnotes, scalenotes As Integer
        Dim chordindex2 As Integer

        Me.Text = Keylist.Text + " " + scalelist.Text

        ' Defines the scale that must be found
        scale = 0
        ' With no scale chosen there is nothing to compare against.
        If scalelist.Text = "" Then
            Exit Sub
        End If

        ChordstoScalesCombo.Visible = True

        While scales(scale, 0) <> scalelist.Text
            scale = scale + 1
        End While

        degrees = Val(scales(scale, 1))

        AutoScroll = True    'Turn on AutoScroll so our scrollbars look good

        'Uses this loop to define the note names of each of the degrees of the scale
        For scalenotes = 1 To Val(scales(scale, 1)) ' only gathers the number of notes needed filling all notes would be 137. seems to run ok though
            ' Entries 1 to n hold the note name of each scale degree in the current key; entry 0
            ' is never filled.
            scalenotecall(scalenotes) = Chord_degree(Keylist.Text, scales(scale, scalenotes + 1), "Y")
        Next


        ' Counts the chord rows: stops at the first row after the current one whose name is empty,
        ' so chordindex2 ends as the last filled row.
        While chords(chordindex2 + 1, 0) <> "" ' condition ends the loop therefore the max amount of for loops it runs is against this condition
            chordindex2 = chordindex2 + 1
        End While

        ChordstoScalesCombo.Items.Clear()


        ''''Begin Find the chords for each scale

        For scalenotes = 1 To Val(scales(scale, 1))
            'Note numbers of degrees has to be runatarounded so use a counter
            goodchordindex = 0

            For chordindex = 1 To chordindex2 ' Cycles through the chords by the number of chord notes
                For degreeshere = 2 To chords(chordindex, 1) + 1 ' Cycles through the chord notes which have degrees
                    ' Spells this chord with the current scale note as its root, storing its notes
                    ' in entries 1 to n.
                    chordofnoteschordletters(degreeshere - 1) = Chord_degree(scalenotecall(scalenotes), chords(chordindex, degreeshere), "Y")
                Next degreeshere

                ' First check that this chord is the correct one for scale degree

                ' if so run the loop below too look at whether the degrees are the same

                'find the amount of degrees in the chord

                degreecount = 0

                ' A chord fits when each of its notes matches a scale note; a chord with 3 notes
                ' that each match one scale note gives degreecount 3, equal to its column 1 value.
                For scaledegreeshere = 1 To chords(chordindex, 1) ' Cycles through number of degrees the chord has
                    For scaledegreehere = 1 To scales(scale, 1)   ' Cycles through the number of degrees the scale has
                        If SameNote(chordofnoteschordletters(scaledegreeshere), scalenotecall(scaledegreehere)) = "Y" Then degreecount = degreecount + 1
                    Next scaledegreehere
                Next scaledegreeshere

                ' Compares if the chord table value is the same as the degrees found in this loop if not skip
                If degreecount = chords(chordindex, 1) Then
                    ' The item is the root note name joined directly to the chord's row name;
                    ' ChordstoScalesCombo splits it back apart on that basis.
                    ChordstoScalesCombo.Items.Add(scalenotecall(scalenotes) & chords(chordindex, 0))

                    ''Puts the chords that have been found into a matrix
                    validated_chords(scalenotes, goodchordindex) = chords(chordindex, 0)
                    goodchordindex = goodchordindex + 1
                End If


            Next chordindex ' Advances the chord counter
        Next scalenotes


        ' Setting Text to the first item selects it, which runs
        ' ChordstoScalesCombo_SelectedIndexChanged and draws that chord over the scale.
        ChordstoScalesCombo.Text = ChordstoScalesCombo.Items(0) ' Creates the default chord from the combo box 

    End Sub

    ''' <summary>
    ''' Draws the scale in the key, then the picked chord on its own root over it, so the chord can
    ''' sit on any degree of the scale.
    ''' </summary>
    Private Sub ChordstoScalesCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChordstoScalesCombo.SelectedIndexChanged
        Dim chordname = ChordstoScalesCombo.Text ' selects the chord name
        Dim removechordclass = chordname
        Dim Chordnote As String
        Dim chordnoteALL As String

        ' A root is one letter, or two when the second character is #, b, ^ or x; "F#m7" splits
        ' into "F#" and "m7", "Cmaj7" into "C" and "maj7".
        If Mid(chordname, 2, 1) = "#" Or Mid(chordname, 2, 1) = "b" Or Mid(chordname, 2, 1) = "^" Or Mid(chordname, 2, 1) = "x" Then chordname = Mid(chordname, 1, 2) Else chordname = Mid(chordname, 1, 1) ' removes the number from the end of the chord


        'if second character is a letter then keep both if not just the frist character

        chordnoteALL = chordname ' puts it into a character string so the full name can be searched

        ' What remains after removing the root must equal a chords row name exactly for the search
        ' below to stop on it.
        Dim chordclass = removechordclass.Replace(chordname, "")

        Dim chordloc, chordfret, chordnumberofnotes, chordnotes, chordindex As Integer
        Dim A, B, scaleall, scalename As String
        Dim scaleindex As Integer

        Dim Keyindex As Integer

        If SameNote(chordname, "C") = "Y" Then Keyindex = 9
        If SameNote(chordname, "Db") = "Y" Then Keyindex = 10
        If SameNote(chordname, "D") = "Y" Then Keyindex = 11
        If SameNote(chordname, "Eb") = "Y" Then Keyindex = 12
        If SameNote(chordname, "E") = "Y" Then Keyindex = 1
        If SameNote(chordname, "F") = "Y" Then Keyindex = 2
        If SameNote(chordname, "F#") = "Y" Then Keyindex = 3
        If SameNote(chordname, "G") = "Y" Then Keyindex = 4
        If SameNote(chordname, "G#") = "Y" Then Keyindex = 5
        If SameNote(chordname, "A") = "Y" Then Keyindex = 6
        If SameNote(chordname, "Bb") = "Y" Then Keyindex = 7
        If SameNote(chordname, "B") = "Y" Then Keyindex = 8

        'Finds uniquesness
        scaleindex = 1


        ' The scale is looked up by the text of scalelist, so it must still hold the scale used to
        ' build this combo's items.
        While scales(scaleindex, 0) <> scalelist.Text
            scaleindex = scaleindex + 1
        End While

        scaleall = scales(scaleindex, 0)

        ScalestoChordsCombo.Visible = False

        For chordloc = 0 To 137

            A = fretarray(chordloc).Name

            fretarray(chordloc).Text = ""
            fretarray(chordloc).Image = Nothing

            For chordnumberofnotes = 2 To Val(scales(scaleindex, 1)) + 2

                'check if the chord is in the scale number of notes
                Chordnote = scales(scaleindex, chordnumberofnotes)
                B = Chord_degree(Keylist.Text, scales(scaleindex, chordnumberofnotes), "Y") ' B compares A to B of the scale if same keeps going

                If SameNote(A, B) = "Y" Then
                    ' Scale root marking here uses the degree string "1" rather than comparing
                    ' with the key.
                    If scales(scaleindex, chordnumberofnotes) <> "1" Then fretarray(chordloc).Image = scalenote
                    If scales(scaleindex, chordnumberofnotes) = "1" Then fretarray(chordloc).Image = scaleroot

                End If
            Next chordnumberofnotes

        Next chordloc

        ''comes here to build the keyboard fingering over the top

        'Finds uniquesness

        chordindex = Chordslistbox.SelectedIndex + 1

        chordindex = 0


        ' This search starts at row 0, unlike the list-based lookups that start at row 1.
        While chords(chordindex, 0) <> chordclass
            chordindex = chordindex + 1
        End While

        For chordloc = 0 To 137

            A = fretarray(chordloc).Name

            For chordnotes = 2 To chords(chordindex, 1) + 1
                Chordnote = chords(chordindex, chordnotes)
                ' The chord is spelled from its own root, not from the key, which is what places
                ' it on the chosen scale degree.
                B = Chord_degree(chordnoteALL, chords(chordindex, chordnotes), "Y")
                If SameNote(A, B) = "Y" Then
                    fretarray(chordloc).Text = ""
                    If Chordnote = "1" Then fretarray(chordloc).Image = rootnote
                    If Chordnote = "2" Then fretarray(chordloc).Image = two
                    If Chordnote = "3" Then fretarray(chordloc).Image = three
                    If Chordnote = "4" Then fretarray(chordloc).Image = four
                    If Chordnote = "5" Then fretarray(chordloc).Image = five
                    If Chordnote = "6" Then fretarray(chordloc).Image = six
                    If Chordnote = "7" Then fretarray(chordloc).Image = seven
                    If Chordnote = "9" Then fretarray(chordloc).Image = nine
                    If Chordnote = "11" Then fretarray(chordloc).Image = eleven
                    If Chordnote = "13" Then fretarray(chordloc).Image = thirteen

                    If Chordnote = "b3" Then fretarray(chordloc).Image = flat3
                    If Chordnote = "b5" Then fretarray(chordloc).Image = flat5
                    If Chordnote = "b6" Then fretarray(chordloc).Image = flat6
                    If Chordnote = "b7" Then fretarray(chordloc).Image = flat7
                    If Chordnote = "b9" Then fretarray(chordloc).Image = flat9

                    If Chordnote = "#4" Then fretarray(chordloc).Image = sharp4
                    If Chordnote = "#5" Then fretarray(chordloc).Image = sharp5
                    If Chordnote = "#9" Then fretarray(chordloc).Image = sharp9
                    If Chordnote = "#11" Then fretarray(chordloc).Image = sharp11

                End If
            Next chordnotes
        Next chordloc


        Me.Text = Keylist.Text + " " + scalelist.Text + " with " + ChordstoScalesCombo.Text

    End Sub

    Private Sub transTrackBar_Scroll(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.ScrollEventArgs) Handles transTrackBar.Scroll
        ' The bar value is read in tenths: a value of 7 gives 70 percent opacity.
        Me.Opacity = transTrackBar.Value / 10
    End Sub

    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click
        ' Incremented before storing, so the first snapshot goes in slot 1.
        worksheetnu = worksheetnu + 1
        WS(worksheetnu) = New Bitmap(Fretboard.Width, Fretboard.Height)

        ' The panel is rendered at its current size, so a snapshot matches what is shown,
        ' including scrolled-out parts of the panel area.
        Fretboard.DrawToBitmap(WS(worksheetnu), New Rectangle(0, 0, Fretboard.Width, _
            Fretboard.Height))

        ' Width and height are stored beside each bitmap under the same slot number.
        WSdim(worksheetnu, 0) = Fretboard.Width
        WSdim(worksheetnu, 1) = Fretboard.Height
    End Sub

End Class
