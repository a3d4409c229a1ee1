' Draws fretboard diagrams for a selected scale or chord on fifteen picture boxes, and finds the
' scales that contain a chosen chord. Both selection handlers first call populate_necks, which
' reloads each box's base neck image for the key in Keylist and sets the fret labels through
' fretlabel, so populate_controlarrays must have filled fretlabel beforehand. Each handler then
' marks the cells of a 15 × 6 × 6 grid (diagram, column, row) whose degrees match the selection
' and paints a marker bitmap onto each matching cell. The handlers set playmode to 1 for chords, 2
' for scales and 3 for the scale search. The search walks the scales table, counts how many chord
' tones each scale holds, and fills ScalestoChordsCombo and the ScaletoChord list before showing
' that form.
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    'rules for display bitmap images

    Private Sub scaleslistbox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chordplaybttn.SelectedIndexChanged
        ' Runs when a scale is picked in chordplaybttn. Reloading the neck images first discards
        ' any markers drawn for an earlier selection, because each marker is painted onto the
        ' box's current image.
        Dim a, b As String
        Dim Bmp As Bitmap
        Dim i As Integer
        Dim nk As Integer
        Dim g As Graphics
        Dim x, y, z, l, m As Integer
        Dim X2, Y2 As Integer
        Dim q, t, r, p As Integer
        Dim pictureControl As PictureBox
        Dim preflag As Boolean = False
        playmode = 2
        populate_necks(Keylist.Text)
        qkey = ""
        Chordslistbox.Text = ""
        ChordNametextbox.Text = ""

        ' List positions start at 0 while rows of scales start at 1, hence the + 1. A row holds
        ' the name at 0, the tone count at 1 and the degrees from 2.
        nk = chordplaybttn.SelectedIndex + 1
        scnumber = nk
        ScaleNametextbox.Text = scales(nk, 0)
        chordmusicbttn.Visible = False
        Scaleplaybttn.Visible = True
        ChordstoScalesCombo.Visible = False
        ScalestoChordsCombo.Visible = False

        ' SCscaleblock starts each time as a fresh copy of the cell degree labels in scaleblock
        ' for all 15 diagrams, so marks from the last scale do not carry over. scaletone is
        ' cleared alongside it.
        For q = 1 To 15
            For t = 1 To 6
                For r = 1 To 6
                    SCscaleblock(q, t, r) = scaleblock(q, t, r)
                    scaletone(q, t, r) = ""
                Next
            Next

        Next

        ' The description sits just past the last degree read by the loop below: with a count of
        ' 7, that loop reads indices 2 to 9, and the text comes from index 10.
        Description.Text = scales(nk, Val(scales(nk, 1)) + 3)


        For q = 1 To 15
            For t = 1 To 6

                For r = 1 To 6
                    ' Each cell is tested against every degree of the scale. Both labels go
                    ' through Chord_degree in the selected key and are compared with enharmonic,
                    ' so differently spelled labels for the same pitch still match.
                    For p = 2 To scales(nk, 1) + 2

                        a = Chord_degree(Keylist.Text, SCscaleblock(q, t, r), "N")
                        b = Chord_degree(Keylist.Text, scales(nk, p), "N")
                        If (enharmonic(a, b) = "True") Then
                            ' Cells labelled "-" are never marked. A match with degree "1" turns
                            ' the mark into "r", so the root is drawn with its own bitmap.
                            If SCscaleblock(q, t, r) <> "-" Then
                                SCscaleblock(q, t, r) = "x"
                                scaletone(q, t, r) = "x"

                                If scales(nk, p) = "1" Then SCscaleblock(q, t, r) = "r"
                                If scales(nk, p) = "1" Then scaletone(q, t, r) = "r"
                            End If
                        End If

                    Next

                Next
            Next

        Next

        pictureControl = PictureBox1

        For q = 1 To 15


            If q = 1 Then pictureControl = PictureBox1
            If q = 2 Then pictureControl = PictureBox2
            If q = 3 Then pictureControl = PictureBox3
            If q = 4 Then pictureControl = PictureBox4
            If q = 5 Then pictureControl = PictureBox5
            If q = 6 Then pictureControl = PictureBox6
            If q = 7 Then pictureControl = PictureBox7
            If q = 8 Then pictureControl = PictureBox8
            If q = 9 Then pictureControl = PictureBox9
            If q = 10 Then pictureControl = PictureBox10
            If q = 11 Then pictureControl = PictureBox11
            If q = 12 Then pictureControl = PictureBox12
            If q = 13 Then pictureControl = PictureBox13
            If q = 14 Then pictureControl = PictureBox14
            If q = 15 Then pictureControl = PictureBox15

            For t = 1 To 6
                For r = 1 To 6


                    ' These are the fixed pixel offsets of the six columns (t) and six rows (r)
                    ' inside a diagram image. For example, cell (3, 4) is drawn at (27, 58).
                    If t = 1 Then x = 2
                    If t = 2 Then x = 14
                    If t = 3 Then x = 27
                    If t = 4 Then x = 42
                    If t = 5 Then x = 56
                    If t = 6 Then x = 70

                    If r = 1 Then y = 2
                    If r = 2 Then y = 20
                    If r = 3 Then y = 40
                    If r = 4 Then y = 58
                    If r = 5 Then y = 79
                    If r = 6 Then y = 99

                    If SCscaleblock(q, t, r) = "x" Or SCscaleblock(q, t, r) = "r" Then

                        ' Each marker is drawn onto a new bitmap that holds a copy of the current
                        ' image, and that bitmap becomes the box's image. Markers therefore
                        ' accumulate across the cells of the same diagram.
                        Bmp = New Bitmap(pictureControl.Width, pictureControl.Height)
                        g = Graphics.FromImage(Bmp)
                        g.DrawImage(pictureControl.Image, 0, 0, pictureControl.Image.Width, pictureControl.Image.Height)

                        ' Ordinary scale tones get scalenote and the root gets scaleroot. Both are
                        ' drawn at their natural size at the cell's offset.
                        If SCscaleblock(q, t, r) = "x" Then g.DrawImage(scalenote, x, y)
                        If SCscaleblock(q, t, r) = "r" Then g.DrawImage(scaleroot, x, y)
                        pictureControl.Image = Bmp

                    End If


                Next

            Next
        Next



        Exit Sub
    End Sub
    ''' <summary>
    ''' Runs when a chord is picked. Unlike the scale view, both sides of the comparison are spelled
    ''' in "C", so which cells match depends only on the chord's degrees and chordblock. The key
    ''' only changes the neck images and fret labels loaded by populate_necks.
    ''' </summary>
    Private Sub Chordslistbox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chordslistbox.SelectedIndexChanged
        Dim Bmp As Bitmap
        Dim nk As Integer
        Dim g As Graphics
        Dim x, y, z, l, m As Integer
        Dim X2, Y2 As Integer
        Dim q, t, r, p As Integer
        Dim first As Boolean = False
        Dim marker As Boolean = False
        Dim npic As Bitmap
        npic = rootnote
        Dim tempthing As Boolean
        Dim pictureControl As PictureBox
        Dim tmpxy As Integer

        populate_necks(Keylist.Text)
        playmode = 1
        nk = Chordslistbox.SelectedIndex + 1  'now mapped to the rules array and works for all
        ChordNametextbox.Text = chords(nk, 0)
        chordplaybttn.Text = ""
        ScaleNametextbox.Text = ""

        chordmusicbttn.Visible = True
        Scaleplaybttn.Visible = False
        ChordstoScalesCombo.Visible = False
        ScalestoChordsCombo.Visible = False
        qkey = ""

        ' Every cell starts as "-", meaning no chord tone, before matching begins.
        For q = 1 To 15
            For t = 1 To 6
                For r = 1 To 6
                    CHchordblock(q, t, r) = "-"
                    chordtone(q, t, r) = ""
                Next
            Next

        Next

        'SET UP THE ARRAY FOR THE CHORDS NUMBER 1
        chrulescount = -1 'set array value

        ' Chord rows keep their degrees at 2 to count + 1. They are copied to chrulesarray from
        ' index 0, which leaves chrulescount at count - 1; a 4-tone chord fills indices 0 to 3 and
        ' leaves chrulescount at 3.
        For q = 2 To CInt(chords(nk, 1) + 1)
            chrulescount = chrulescount + 1
            chrulesarray(chrulescount) = chords(nk, q)

        Next
        marker = False
        For q = 1 To 15
            For t = 1 To 6
                For r = 1 To 6
                    ' Every chord degree is tried on each cell. A later degree with the same pitch
                    ' overwrites an earlier one's label, so the last match in the row decides the
                    ' marker.
                    For p = 2 To CInt(chords(nk, 1) + 1)
                        ' Pitches are compared enharmonically, as in the scale view, so a chord's
                        ' "11", "#9" or "bb7" finds the cells labelled "4", "b3" or "6".
                        If enharmonic(Chord_degree("C", chordblock(q, t, r), "N"), Chord_degree("C", chords(nk, p), "N")) = "True" Then
                            ' The chord's own degree label is kept so that the marker bitmap can be
                            ' chosen per degree below.
                            CHchordblock(q, t, r) = chords(nk, p)
                            chordtone(q, t, r) = "x"
                        End If

                    Next
                Next
            Next

        Next

        pictureControl = PictureBox1

        For q = 1 To 15
            ' chord_rules is invoked once per diagram, before that diagram's cells are drawn.
            chord_rules()

            Select Case q
                Case 1
                    pictureControl = PictureBox1
                Case 2
                    pictureControl = PictureBox2
                Case 3
                    pictureControl = PictureBox3
                Case 4
                    pictureControl = PictureBox4
                Case 5
                    pictureControl = PictureBox5
                Case 6
                    pictureControl = PictureBox6
                Case 7
                    pictureControl = PictureBox7
                Case 8
                    pictureControl = PictureBox8
                Case 9
                    pictureControl = PictureBox9
                Case 10
                    pictureControl = PictureBox10
                Case 11
                    pictureControl = PictureBox11
                Case 12
                    pictureControl = PictureBox12
                Case 13
                    pictureControl = PictureBox13
                Case 14
                    pictureControl = PictureBox14
                Case 15
                    pictureControl = PictureBox15
            End Select

            For t = 1 To 6
                For r = 1 To 6


                    ' These are the same column and row offsets as in the scale view, so both
                    ' views place their markers on identical spots.
                    If t = 1 Then
                        X2 = 2
                    End If
                    If t = 2 Then
                        X2 = 14
                    End If
                    If t = 3 Then
                        X2 = 27
                    End If
                    If t = 4 Then
                        X2 = 42
                    End If
                    If t = 5 Then
                        X2 = 56
                    End If
                    If t = 6 Then
                        X2 = 70
                    End If


                    If r = 1 Then
                        Y2 = 2
                    End If
                    If r = 2 Then
                        Y2 = 20
                    End If
                    If r = 3 Then
                        Y2 = 40
                    End If
                    If r = 4 Then
                        Y2 = 58
                    End If
                    If r = 5 Then
                        Y2 = 79
                    End If
                    If r = 6 Then
                        Y2 = 99
                    End If

                    ' npic and first are not reset for each cell. A label not listed below
                    ' reuses the marker and flag of the previously drawn cell.
                    If CHchordblock(q, t, r) <> "-" Then


                        If CHchordblock(q, t, r) = "1" Then
                            npic = rootnote
                            first = False

                        End If
                        If CHchordblock(q, t, r) = "2" Then
                            npic = two
                            first = False
                        End If


                        ' Only 3, 7, b3, b7 and bb7 set first = True, so with RadioButton1 checked
                        ' only thirds and sevenths are drawn.
                        If CHchordblock(q, t, r) = "3" Then
                            npic = three
                            first = True
                        End If


                        If CHchordblock(q, t, r) = "4" Then
                            npic = four
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "5" Then
                            npic = five
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "6" Then
                            npic = six
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "7" Then
                            npic = seven
                            first = True
                        End If


                        If CHchordblock(q, t, r) = "9" Then
                            npic = nine
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "11" Then
                            npic = eleven
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "13" Then
                            npic = thirteen
                            first = False
                        End If
                        If CHchordblock(q, t, r) = "b3" Then
                            npic = flat3
                            first = True
                        End If


                        If CHchordblock(q, t, r) = "b5" Then
                            npic = flat5
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "b6" Then
                            npic = flat6
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "b7" Then
                            npic = flat7
                            first = True
                        End If
                        ' There is no "bb7" marker, so the diminished seventh shows its pitch's "6".
                        If CHchordblock(q, t, r) = "bb7" Then
                            npic = six
                            first = True
                        End If


                        If CHchordblock(q, t, r) = "b9" Then
                            npic = flat9
                            first = False
                        End If

                        If CHchordblock(q, t, r) = "#4" Then
                            npic = sharp4
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "#5" Then
                            npic = sharp5
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "#9" Then
                            npic = sharp9
                            first = False
                        End If


                        If CHchordblock(q, t, r) = "#11" Then
                            npic = sharp11
                            first = False
                        End If

                        ' With RadioButton1 unchecked, every chord tone is drawn, whatever flag
                        ' the label set above.
                        If RadioButton1.Checked = False Then first = True

                        ' A bitmap copy is made and assigned even when first is False; in that
                        ' case the image is replaced by an unchanged copy.
                        Bmp = New Bitmap(pictureControl.Width, pictureControl.Height)
                        g = Graphics.FromImage(Bmp)
                        g.DrawImage(pictureControl.Image, 0, 0, pictureControl.Image.Width, pictureControl.Image.Height)

                        If first = True Then g.DrawImage(npic, X2, Y2)
                        pictureControl.Image = Bmp
                    End If

                Next

            Next
        Next



        Exit Sub
    End Sub

    ''' <summary>
    ''' Maps the key to a row c of neckplan and neckfrets; for example, "E" gives row 1 and "C"
    ''' gives row 9. Every If is evaluated, so a later match would override an earlier one. A key
    ''' that matches none leaves c at 0, and row 0 is loaded.
    ''' </summary>
    Private Sub populate_necks(ByVal a As String)
        Dim b As Integer
        Dim c As Integer

        If (SameNote(a, "C") = "Y") Then c = 9
        If (SameNote(a, "Db") = "Y") Then c = 10
        If (SameNote(a, "D") = "Y") Then c = 11
        If (SameNote(a, "Eb") = "Y") Then c = 12
        If (SameNote(a, "E") = "Y") Then c = 1
        If (SameNote(a, "F") = "Y") Then c = 2
        If (SameNote(a, "F#") = "Y") Then c = 3
        If (SameNote(a, "G") = "Y") Then c = 4
        If (SameNote(a, "G#") = "Y") Then c = 5
        If (SameNote(a, "A") = "Y") Then c = 6
        If (SameNote(a, "Bb") = "Y") Then c = 7
        If (SameNote(a, "B") = "Y") Then c = 8

        ' Each diagram loads the neckboard image named by neckplan(c, n) from data\necks under
        ' Fappdata. Image.FromStream keeps the file open while the image is in use.
        PictureBox1.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 1)) & ".jpg"))
        PictureBox2.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 2)) & ".jpg"))
        PictureBox3.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 3)) & ".jpg"))
        PictureBox4.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 4)) & ".jpg"))
        PictureBox5.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 5)) & ".jpg"))
        PictureBox6.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 6)) & ".jpg"))
        PictureBox7.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 7)) & ".jpg"))
        PictureBox8.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 8)) & ".jpg"))
        PictureBox9.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 9)) & ".jpg"))

        PictureBox10.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 10)) & ".jpg"))
        PictureBox11.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 11)) & ".jpg"))
        PictureBox12.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 12)) & ".jpg"))
        PictureBox13.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 13)) & ".jpg"))
        PictureBox14.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 14)) & ".jpg"))
        PictureBox15.Image = System.Drawing.Image.FromStream(IO.File.OpenRead(Fappdata & "\data\necks\" & neckboard(neckplan(c, 15)) & ".jpg"))

        ' fretlabel must already hold the labels set by populate_controlarrays. Label n receives
        ' neckfrets(c, n), the same row index n used for PictureBox n's image.
        For b = 1 To 15
            fretlabel(b).Text = neckfrets(c, b)
        Next

    End Sub
    ''' <summary>
    ''' Fills the fretlabel array that populate_necks writes to. The order does not follow the label
    ''' numbers: entry 1 is Label15, and entries 2 to 15 are Label1 to Label14.
    ''' </summary>
    Private Sub populate_controlarrays()

        fretlabel(1) = Label15
        fretlabel(2) = Label1
        fretlabel(3) = Label2
        fretlabel(4) = Label3
        fretlabel(5) = Label4
        fretlabel(6) = Label5
        fretlabel(7) = Label6
        fretlabel(8) = Label7
        fretlabel(9) = Label8
        fretlabel(10) = Label9
        fretlabel(11) = Label10
        fretlabel(12) = Label11
        fretlabel(13) = Label12
        fretlabel(14) = Label13
        fretlabel(15) = Label14
    End Sub
    ''' <summary>
    ''' Lists the scales that contain the selected chord's tones in the selected key.
    ''' </summary>
    Private Sub ScalestoChordButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ScalestoChordButton.Click
        Dim a, b As String
        Dim r As Integer
        Dim p As Integer
        Dim q As Integer
        Dim x As Integer
        Dim i As Integer
        Dim noteflag As Boolean = True
        Dim tflag As Boolean
        Dim currentchord As String
        Dim brtotal As Integer = 0
        currentchord = Chordslistbox.Text

        ' The play buttons are made visible before the empty-selection check, so they show even
        ' when the handler exits early.
        chordmusicbttn.Visible = True
        Scaleplaybttn.Visible = True
        If Chordslistbox.Text = "" Then Exit Sub

        playmode = 3
        ScalestoChordsCombo.Visible = True
        ' brtotal counts scale rows from 1 up to the first row with an empty name; that many
        ' scales are tested.
        Do While scales(brtotal + 1, 0) <> ""
            brtotal = brtotal + 1
        Loop
        ScaletoChord.Label2.Text = Keylist.Text & currentchord
        ' i is found by matching the chord name against column 0, starting from row 0.
        Do While chords(i, 0) <> currentchord
            i = i + 1
        Loop

        ScalestoChordsCombo.Items.Clear()
        ScaletoChord.ListBox1.Items.Clear()


        For p = 1 To brtotal 'first p loop checks each scale

            'index 0 is the scale name always, position number 1 holds the number of tones in the given scale, the tones start at 2

            'NOTE Scales hold the key of C here so you are comparing the pitches of degree to degarr to see the transposed chord tone to match..

            'uses chord position arr 1 to hold count of how many tones in the chord 

            x = 0
            ' x counts how many scale degrees sound the same pitch as the chord's degrees. Both
            ' sides go through Chord_degree in the selected key and are compared with SameNote.
            ' Every matching pair adds 1, so one chord tone matched by two scale degrees counts
            ' twice.
            For r = 2 To Val(chords(i, 1)) + 1  'for all arr values less than sets of chord tones

                If RadioButton1.Checked = False Then
                    a = Chord_degree(Keylist.Text, chords(i, r), "Y")
                    noteflag = False
                    tflag = False

                    For q = 2 To Val(scales(p, 1)) + 2   'degarr function so scale to houses the chord
                        b = Chord_degree(Keylist.Text, scales(p, q), "Y")
                        If SameNote(a, b) = "Y" Then x = x + 1
                    Next
                End If

                ' With RadioButton1 checked, only third and seventh degrees are counted.
                If RadioButton1.Checked = True Then
                    If chords(i, r) = "3" Or chords(i, r) = "7" Or chords(i, r) = "b3" Or chords(i, r) = "b7" Or chords(i, r) = "bb7" Or chords(i, r) = "#3" Then
                        a = Chord_degree(Keylist.Text, chords(i, r), "Y")

                        noteflag = False
                        tflag = False

                        For q = 2 To Val(scales(p, 1)) + 2   'degarr function so scale to houses the chord
                            b = Chord_degree(Keylist.Text, scales(p, q), "Y")
                            If SameNote(a, b) = "Y" Then x = x + 1
                        Next
                    End If

                End If

            Next

            ' A scale is listed when x equals the chord's tone count. Example: for a chord with
            ' degrees 1, 3, 5 and b7, a scale containing each of those pitches once gives x = 4
            ' and is added. With RadioButton1 checked, only 3 and b7 are counted, giving x = 2,
            ' which the second test accepts.
            If x = Val(chords(i, 1)) Then
                ScaletoChord.ListBox1.Items.Add(scales(p, 0))
                ScalestoChordsCombo.Items.Add(scales(p, 0))
            End If
            If x = 2 And RadioButton1.Checked = True Then
                ScaletoChord.ListBox1.Items.Add(scales(p, 0))
                ScalestoChordsCombo.Items.Add(scales(p, 0))
            End If
        Next
        ScaletoChord.Show()
        ' The combo's text is set only when at least one scale was listed.
        If ScalestoChordsCombo.Items.Count > 0 Then ScalestoChordsCombo.Text = ScalestoChordsCombo.Items(0)
    End Sub
End Class
