' Draws chord and scale shapes on fifteen small fretboard diagrams and plays them over MIDI.
' Choosing a scale marks each cell of each diagram whose note belongs to that scale, then upgrades
' cells that are also chord tones or the root. It draws marker images on those cells, then labels
' the selected chord's tones with interval images. Changing the key redraws the necks and re-fires
' the list selections so both passes run again. Play_button_Click reads the SCscaleblock and
' CHchordblock grids left by the last drawing pass for diagram viewchord and turns their marked
' cells into MIDI note numbers.
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs two passes over all fifteen diagrams: first scale notes against scaleblock, then chord
    ''' tones against chordblock. Each pass marks a grid and then composites images onto PictureBox1
    ''' to PictureBox15.
    ''' </summary>
    Private Sub ScalestoChordsCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScalestoChordsCombo.SelectedIndexChanged
        Dim chord As String
        Dim scalex As String
        Dim chdegree As String
        Dim scdegree As String
        Dim Chordpicture As Bitmap
        ' Runs before any marks are drawn, so the overlays below are composited onto whatever
        ' images the PictureBoxes hold after this call for the current key.
        populate_necks(Keylist.Text)

        Dim draw As Boolean
        Dim newchestlter As Bitmap

        Dim x As Integer
        Dim k As Integer
        Dim i As Integer
        ' Linear search for the scales row whose column 0 equals the combo text. In the row found,
        ' column 1 holds a count and the following columns hold degree names.
        Do Until scales(i, 0) = ScalestoChordsCombo.Text
            i = i + 1
        Loop
        ScaleNametextbox.Text = scales(i, 0)


        ' Starts from a fresh copy of scaleblock so marks from an earlier selection never carry
        ' over, and clears the per-cell tone grids that the next loops fill.
        For f As Integer = 1 To 15
            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6
                    SCscaleblock(f, xx, yy) = scaleblock(f, xx, yy)
                    chordtone(f, xx, yy) = ""
                    scaletone(f, xx, yy) = ""
                Next yy
            Next xx
        Next f


        For f As Integer = 1 To 15
            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6

                    ' Walks the scale's degree columns. Both the cell note and the degree are
                    ' passed through Chord_degree with the current key and "N" before enharmonic
                    ' compares them, so spelling differences of the same pitch still match.
                    For j As Integer = 2 To Val(scales(i, 1)) + 2
                        chord = SCscaleblock(f, xx, yy)
                        scalex = scales(i, j)
                        chord = Chord_degree(Keylist.Text, SCscaleblock(f, xx, yy), "N")
                        scalex = Chord_degree(Keylist.Text, scales(i, j), "N")
                        ' enharmonic returns the string "True" rather than a Boolean. A match
                        ' marks the cell as a plain scale note, "x".
                        If enharmonic(chord, scalex) = "True" Then
                            SCscaleblock(f, xx, yy) = "x"
                            scaletone(f, xx, yy) = "x"


                            ' Checks the same cell against every interval of the chord selected in
                            ' Chordslistbox (row SelectedIndex + 1). The test uses the cell's
                            ' converted note held in chord, and any hit upgrades "x" to "c".
                            For k = 2 To 2 + Val(chords(Chordslistbox.SelectedIndex + 1, 1))
                                chdegree = Chord_degree(Keylist.Text, SCscaleblock(f, xx, yy), "N")
                                scdegree = Chord_degree(Keylist.Text, chords(Chordslistbox.SelectedIndex + 1, k), "N")
                                If enharmonic(chord, scdegree) = "True" Then
                                    SCscaleblock(f, xx, yy) = "c"
                                    scaletone(f, xx, yy) = "c"
                                End If
                            Next k
                            ' Tested after the chord check, so a cell matching scale degree "1"
                            ' ends as "r" even when it is also a chord tone. The priority is r
                            ' over c over x.
                            If scales(i, j) = "1" Then
                                SCscaleblock(f, xx, yy) = "r"
                            End If
                            If scales(i, j) = "1" Then
                                scaletone(f, xx, yy) = "r"
                            End If
                        End If
                    Next j
                Next yy
            Next xx
        Next f

        Dim picbox As PictureBox = PictureBox1
        ' Records, per diagram, whether the current image was created in this handler. Only such
        ' images are disposed when replaced, so the image the PictureBox held beforehand is left
        ' alone. The flags are shared with the second drawing pass below.
        Dim ownedimage(15) As Boolean
        Dim l As Integer
        ' Each j selects the PictureBox with the same number, so diagram j of the grids is always
        ' drawn into PictureBoxj.
        For j As Integer = 1 To 15
            If j = 1 Then
                picbox = PictureBox1
            End If
            If j = 2 Then
                picbox = PictureBox2
            End If
            If j = 3 Then
                picbox = PictureBox3
            End If
            If j = 4 Then
                picbox = PictureBox4
            End If
            If j = 5 Then
                picbox = PictureBox5
            End If
            If j = 6 Then
                picbox = PictureBox6
            End If
            If j = 7 Then
                picbox = PictureBox7
            End If
            If j = 8 Then
                picbox = PictureBox8
            End If
            If j = 9 Then
                picbox = PictureBox9
            End If
            If j = 10 Then
                picbox = PictureBox10
            End If
            If j = 11 Then
                picbox = PictureBox11
            End If
            If j = 12 Then
                picbox = PictureBox12
            End If
            If j = 13 Then
                picbox = PictureBox13
            End If
            If j = 14 Then
                picbox = PictureBox14
            End If
            If j = 15 Then
                picbox = PictureBox15
            End If


            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6


                    ' l is the horizontal pixel offset for column xx and x the vertical offset for
                    ' row yy. For example, xx = 3 and yy = 2 draw the marker at (27, 20).
                    If xx = 1 Then l = 2
                    If xx = 2 Then l = 14
                    If xx = 3 Then l = 27
                    If xx = 4 Then l = 42
                    If xx = 5 Then l = 56
                    If xx = 6 Then l = 70

                    If yy = 1 Then x = 2
                    If yy = 2 Then x = 20
                    If yy = 3 Then x = 40
                    If yy = 4 Then x = 58
                    If yy = 5 Then x = 79
                    If yy = 6 Then x = 99


                    ' Cells left unmarked keep the neck image untouched and cost no new bitmap.
                    If SCscaleblock(j, xx, yy) = "x" Or SCscaleblock(j, xx, yy) = "r" Or SCscaleblock(j, xx, yy) = "c" Then

                        ' Every marked cell builds a new bitmap of the box's size, copies the
                        ' current image into it, and adds one marker. Markers therefore accumulate
                        ' on one image across the loop.
                        Chordpicture = New Bitmap(picbox.Width, picbox.Height)
                        Dim h As Graphics = Graphics.FromImage(Chordpicture)
                        h.DrawImage(picbox.Image, 0, 0, picbox.Image.Width, picbox.Image.Height)


                        If SCscaleblock(j, xx, yy) = "x" Then
                            h.DrawImage(scalenote, l, x)
                        End If
                        If SCscaleblock(j, xx, yy) = "r" Then
                            h.DrawImage(scaleroot, l, x)
                        End If
                        If SCscaleblock(j, xx, yy) = "c" Then
                            h.DrawImage(chordnote, l, x)
                        End If
                        h.Dispose()
                        Dim oldimage As Image = picbox.Image
                        picbox.Image = Chordpicture
                        ' After the first replacement in a diagram, each later replacement frees
                        ' the previous intermediate bitmap, so only the latest composite stays
                        ' alive.
                        If ownedimage(j) Then oldimage.Dispose()
                        ownedimage(j) = True
                    End If
                Next yy
            Next xx
        Next j
        ' i is reused here as the chord row, taken from the list position plus one to match the
        ' 1-based chords table.
        i = Chordslistbox.SelectedIndex + 1
        ChordNametextbox.Text = chords(i, 0)


        ' "-" means the cell is not a chord tone. The second drawing pass and Play_button_Click
        ' both skip cells holding it.
        For f As Integer = 1 To 15
            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6
                    CHchordblock(f, xx, yy) = "-"
                Next yy
            Next xx
        Next f

        For f As Integer = 1 To 15
            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6
                    ' Columns 2 up to chords(i, 1) + 1 are read as the chord's interval names.
                    ' This comparison uses key "C" and chordblock rather than the current key and
                    ' the scale grid.
                    For j As Integer = 2 To chords(i, 1) + 1
                        ' Chord tones are matched to chordblock by pitch, like the scale notes
                        ' above. The cell keeps the chord's interval name, and that name picks the
                        ' label image below.
                        If enharmonic(Chord_degree("C", chordblock(f, xx, yy), "N"), Chord_degree("C", chords(i, j), "N")) = "True" Then
                            CHchordblock(f, xx, yy) = chords(i, j)
                            ' chordtone records only that the cell matched. The interval name
                            ' itself stays in CHchordblock for the label lookup.
                            chordtone(f, xx, yy) = "x"

                        End If
                    Next j
                Next yy
            Next xx
        Next f


        ' This pass draws onto the images already carrying the scale markers, so labels sit on top
        ' of them.
        picbox = PictureBox1
        For j As Integer = 1 To 15
            If j = 1 Then
                picbox = PictureBox1
            End If
            If j = 2 Then
                picbox = PictureBox2
            End If
            If j = 3 Then
                picbox = PictureBox3
            End If
            If j = 4 Then
                picbox = PictureBox4
            End If
            If j = 5 Then
                picbox = PictureBox5
            End If
            If j = 6 Then
                picbox = PictureBox6
            End If
            If j = 7 Then
                picbox = PictureBox7
            End If
            If j = 8 Then
                picbox = PictureBox8
            End If
            If j = 9 Then
                picbox = PictureBox9
            End If
            If j = 10 Then
                picbox = PictureBox10
            End If
            If j = 11 Then
                picbox = PictureBox11
            End If
            If j = 12 Then
                picbox = PictureBox12
            End If
            If j = 13 Then
                picbox = PictureBox13
            End If
            If j = 14 Then
                picbox = PictureBox14
            End If
            If j = 15 Then
                picbox = PictureBox15
            End If


            For xx As Integer = 1 To 6
                For yy As Integer = 1 To 6

                    If xx = 1 Then l = 2
                    If xx = 2 Then l = 14
                    If xx = 3 Then l = 27
                    If xx = 4 Then l = 42
                    If xx = 5 Then l = 56
                    If xx = 6 Then l = 70

                    If yy = 1 Then x = 2
                    If yy = 2 Then x = 20
                    If yy = 3 Then x = 40
                    If yy = 4 Then x = 58
                    If yy = 5 Then x = 79
                    If yy = 6 Then x = 99

                    ' The If chain below maps each interval name to its label image. It also sets
                    ' draw, which is True only for 3, b3, 7, b7 and bb7. bb7 reuses the six image.
                    If CHchordblock(j, xx, yy) <> "-" Then

                        If CHchordblock(j, xx, yy) = "1" Then
                            newchestlter = rootnote
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "2" Then
                            newchestlter = two
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "3" Then
                            newchestlter = three
                            draw = True
                        End If
                        If CHchordblock(j, xx, yy) = "4" Then
                            newchestlter = four
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "5" Then
                            newchestlter = five
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "6" Then
                            newchestlter = six
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "7" Then
                            newchestlter = seven
                            draw = True
                        End If
                        If CHchordblock(j, xx, yy) = "9" Then
                            newchestlter = nine
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "11" Then
                            newchestlter = eleven
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "13" Then
                            newchestlter = thirteen
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "b3" Then
                            newchestlter = flat3
                            draw = True
                        End If
                        If CHchordblock(j, xx, yy) = "b5" Then
                            newchestlter = flat5
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "b6" Then
                            newchestlter = flat6
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "b7" Then
                            newchestlter = flat7
                            draw = True
                        End If
                        If CHchordblock(j, xx, yy) = "bb7" Then
                            newchestlter = six
                            draw = True
                        End If
                        If CHchordblock(j, xx, yy) = "b9" Then
                            newchestlter = flat9
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "#4" Then
                            newchestlter = sharp4
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "#5" Then
                            newchestlter = sharp5
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "#9" Then
                            newchestlter = sharp9
                            draw = False
                        End If
                        If CHchordblock(j, xx, yy) = "#11" Then
                            newchestlter = sharp11
                            draw = False
                        End If
                        ' With RadioButton1 checked, only 3, b3, 7, b7 and bb7 get labels.
                        ' Unchecked, every matched interval is labelled.
                        If RadioButton1.Checked = False Then draw = True

                        ' The composite is rebuilt even when draw is False. In that case the image
                        ' is copied with no label and the earlier bitmap is still released.
                        Chordpicture = New Bitmap(picbox.Width, picbox.Height)
                        Dim h As Graphics = Graphics.FromImage(Chordpicture)
                        h.DrawImage(picbox.Image, 0, 0, picbox.Image.Width, picbox.Image.Height)
                        If draw = True Then
                            h.DrawImage(newchestlter, l, x)
                        End If
                        h.Dispose()
                        Dim oldimage As Image = picbox.Image
                        picbox.Image = Chordpicture
                        If ownedimage(j) Then oldimage.Dispose()
                        ownedimage(j) = True
                    End If

                Next yy
            Next xx
        Next j

    End Sub

    ''' <summary>
    ''' Redraws the necks for a new key and forces the active list to fire its selection handler
    ''' again, so the diagrams are redrawn in that key.
    ''' </summary>
    Private Sub Keylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged
        Dim temp As String
        ' Load sets the key before the lists are filled and draws the diagrams itself.
        If Chordslistbox.Items.Count = 0 Then
        Else
            ' Called before the selection is re-fired, so the redraw starts from the neck images
            ' for the new key.
            populate_necks(Keylist.Text)
            If Chordslistbox.Text <> "" Then
                temp = Chordslistbox.Text
                ' Setting Text to another item and back changes the selection twice, which makes
                ' the list's change handler run for the restored item. This needs at least two
                ' items in the list.
                Chordslistbox.Text = Chordslistbox.Items(1)
                Chordslistbox.Text = temp
            Else
                ' With no chord selected, the same trick is applied to chordplaybttn instead.
                temp = chordplaybttn.Text
                chordplaybttn.Text = chordplaybttn.Items(1)
                chordplaybttn.Text = temp
            End If
        End If

    End Sub


    ''' <summary>
    ''' Opens the ChordstoScale form for the scale named in chordplaybttn and shows its title as the
    ''' key plus the scale name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ChordstoScale.Label2.Text = Keylist.Text & " " & chordplaybttn.Text
        ' scnumber is reset before the early exit, so an empty selection leaves it at 0.
        scnumber = 0
        If chordplaybttn.Text = "" Then Exit Sub
        ChordstoScalesCombo.Visible = True

        ' Searches the scales table for the row named by chordplaybttn. The index found in
        ' scnumber is what the other form works from.
        Do Until scales(scnumber, 0) = chordplaybttn.Text
            scnumber = scnumber + 1
        Loop
        chordmusicbttn.Visible = True
        Scaleplaybttn.Visible = True

        ' playmode 4 sends Play_button_Click past the playmode 1 and 2 branches into the fretboard
        ' playback path below.
        playmode = 4
        ChordstoScale.Show()
        ' Assigning the first item selects it, which triggers the combo's change handler and fills
        ' the view.
        ChordstoScalesCombo.Text = ChordstoScalesCombo.Items(0)


    End Sub

    ''' <summary>
    ''' In playmodes other than 1 and 2, builds MIDI note numbers from diagram viewchord. It sounds
    ''' one chord note per string at once and starts the scale notes through Timer2.
    ''' </summary>
    Private Sub Play_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play_button.Click
        Dim playerror As Integer = 28
        Dim notehold As Boolean = False
        Dim fretblock(6, 6) As Integer
        ' Set before any branch, so every playback path starts with this flag raised.
        playover = True
        If playmode = 1 Then
            playchord()
            Exit Sub
        End If
        If playmode = 2 Then
            scaleplay()
            Exit Sub
        End If

        For i As Integer = 0 To 50
            chplaynotes(i) = Nothing
        Next i
        chplaytime = Nothing
        chplaycount = Nothing
        ' The base note comes from the fret number shown in Fretter plus 40. It is lowered by one
        ' to four for each recognised vertical position of Fretter against MainPicture. For
        ' example, Fretter.Text "3" at MainPicture.Top + 55 gives 43 - 2 = 41.
        playerror = Val(Fretter.Text) + 40
        If Fretter.Visible = False Then Exit Sub

        If Fretter.Top = MainPicture.Top + 25 Then playerror = playerror - 1
        If Fretter.Top = MainPicture.Top + 55 Then playerror = playerror - 2
        If Fretter.Top = MainPicture.Top + 80 Then playerror = playerror - 3
        If Fretter.Top = MainPicture.Top + 109 Then playerror = playerror - 4


        ' Each string k adds a fixed semitone offset of 0, 5, 10, 15, 19 or 24, and each position
        ' j adds j - 1. With a base of 41, string 3 at position 4 gives 41 + 3 + 10 = 54.
        For k As Integer = 1 To 6

            notehold = False

            For j As Integer = 1 To 6

                If CHchordblock(viewchord, k, j) <> "-" Then
                    If k = 1 Then fretblock(k, j) = playerror + j - 1
                    If k = 2 Then fretblock(k, j) = playerror + j - 1 + 5
                    If k = 3 Then fretblock(k, j) = playerror + j - 1 + 10
                    If k = 4 Then fretblock(k, j) = playerror + j - 1 + 15
                    If k = 5 Then fretblock(k, j) = playerror + j - 1 + 19
                    If k = 6 Then fretblock(k, j) = playerror + j - 1 + 24
                End If
            Next j
        Next k


        For k As Integer = 1 To 6

            notehold = False

            ' Scanning positions from 6 down to 1 while notehold is False picks only the
            ' highest-numbered marked position on each string. The chord therefore gets at most
            ' one note per string, at most six notes.
            For j As Integer = 6 To 1 Step -1

                If CHchordblock(viewchord, k, j) <> "-" And notehold = False Then
                    If k = 1 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1
                        ' chplaycount starts from Nothing, which is 0, so notes fill chplaynotes
                        ' from index 0 in string order.
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                    If k = 2 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1 + 5
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                    If k = 3 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1 + 10
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                    If k = 4 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1 + 15
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                    If k = 5 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1 + 19
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                    If k = 6 And notehold = False Then
                        fretblock(k, j) = playerror + j - 1 + 24
                        chplaynotes(chplaycount) = fretblock(k, j)
                        chplaycount = chplaycount + 1
                        notehold = True
                    End If
                End If
            Next j
        Next k


        For i As Integer = 0 To 50
            scplaynotes(i) = Nothing
        Next i
        scplaytime = Nothing
        scplaycount = Nothing
        playerror = Val(Fretter.Text) + 40
        If Fretter.Visible = False Then Exit Sub

        If Fretter.Top = MainPicture.Top + 25 Then playerror = playerror - 1
        If Fretter.Top = MainPicture.Top + 55 Then playerror = playerror - 2
        If Fretter.Top = MainPicture.Top + 80 Then playerror = playerror - 3
        If Fretter.Top = MainPicture.Top + 109 Then playerror = playerror - 4

        ' Unlike the chord, every cell marked x, c or r is queued, string by string and position
        ' by position. A string can therefore contribute several scale notes.
        For k As Integer = 1 To 6

            For j As Integer = 1 To 6

                If SCscaleblock(viewchord, k, j) = "x" Or SCscaleblock(viewchord, k, j) = "c" Or SCscaleblock(viewchord, k, j) = "r" Then
                    If k = 1 Then
                        scplaynotes(scplaycount) = playerror + j - 1
                        scplaycount = scplaycount + 1
                    End If
                    If k = 2 Then
                        scplaynotes(scplaycount) = playerror + j - 1 + 5
                        scplaycount = scplaycount + 1
                    End If
                    If k = 3 Then
                        scplaynotes(scplaycount) = playerror + j - 1 + 10
                        scplaycount = scplaycount + 1
                    End If
                    If k = 4 Then
                        scplaynotes(scplaycount) = playerror + j - 1 + 15
                        scplaycount = scplaycount + 1
                    End If
                    If k = 5 Then
                        scplaynotes(scplaycount) = playerror + j - 1 + 19
                        scplaycount = scplaycount + 1
                    End If
                    If k = 6 Then
                        scplaynotes(scplaycount) = playerror + j - 1 + 24
                        scplaycount = scplaycount + 1
                    End If


                End If
            Next j
        Next k


        ' Counts become last indexes. With no marked cells a count becomes -1, and the loop that
        ' follows does not run.
        scplaycount = scplaycount - 1
        chplaycount = chplaycount - 1


        ' All chord notes start together on channel 1 at velocity 127, shifted down by gatpitch.
        For j As Integer = 0 To chplaycount
            Midi.Note_On(1, chplaynotes(j) - gatpitch, 127)

        Next j

        ' Resets the scale index to 0 so playback starts at the first queued scale note.
        scplaytime = Nothing


        ' Only the first scale note is sounded here. Timer2 is enabled with an interval of
        ' notespeed divided by tempo.
        Midi.Note_On(1, scplaynotes(scplaytime) - gatpitch, 127)
        Timer2.Interval = notespeed / tempo
        Timer2.Enabled = True

    End Sub


End Class
