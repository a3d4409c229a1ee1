' Draws note diagrams for the QuickChords form. Choosing an entry in ChordstoScalesCombo splits it
' into a root and a chord suffix. The current scale's notes are then marked as dots on fifteen
' thumbnail pictures, and the chord's degrees are laid over them as labelled note images. The
' shared scaleblock and chordblock grids are copied into SCscaleblock and CHchordblock so the
' drawing loops read one marker per cell, while scaletone and chordtone are filled alongside.
' Clicking a thumbnail shows it in MainPicture and records its number in viewchord; opening draws
' a fixed chord without the scale layer.
Imports System.Drawing.Bitmap
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds all fifteen thumbnails for the selected chord in two passes, scale dots first and
    ''' chord degrees second, each pass redrawing onto the picture the previous pass left.
    ''' </summary>
    Private Sub ChordstoScalesCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChordstoScalesCombo.SelectedIndexChanged

        ' col, tor and notecolor index the three dimensions of the 15 by 6 by 6 grids; chcol and
        ' chtor are the pixel offsets where one dot is drawn.
        Dim x, col, tor, chcol, chtor, notecolor As Integer

        Dim noteimage As Bitmap
        ' sc holds one scale row: slot 0 the name, slot 1 the note count, then the degrees. With
        ' 17 slots a scale can list at most 14 notes before index count + 2 runs past the end.
        Dim sc(16) As String
        'A Scale to Chords Lookup
        '========================

        'Scales / Modes to Chords

        'And from the combobox
        x = -1
Loop0:
        x = x + 1
        If chords(x + 1, 0) <> "" Then GoTo Loop0

        Dim tmp, chordz, letter As String
        Dim qks, s, qnotes As Integer

        tmp = ChordstoScalesCombo.Text

        chordz = tmp

        ' The root is one character, or two when the second is #, b, ^ or x. For example "Ebm7"
        ' gives "Eb", and "Am" gives "A".
        If Mid(tmp, 2, 1) = "#" Or Mid(tmp, 2, 1) = "b" Or Mid(tmp, 2, 1) = "^" Or Mid(tmp, 2, 1) = "x" Then tmp = Mid(tmp, 1, 2) Else tmp = Mid(tmp, 1, 1)

        ' qkey is shared form state and keeps the root for other handlers.
        qkey = tmp

        ' For example "C7" leaves chordz as "7", the form in which chord names are looked up in
        ' chords column 0. Replace is case-sensitive and drops every occurrence of the root text,
        ' not only the leading one.
        chordz = chordz.Replace(tmp, "") 'remove the letter

        ' Numbers the root in semitone order counting up from E = 1, so C gets 9 and Eb gets 12.
        ' When more than one test returns "Y", the last one wins.
        If SameNote(tmp, "C") = "Y" Then qnotes = 9
        If SameNote(tmp, "Db") = "Y" Then qnotes = 10
        If SameNote(tmp, "D") = "Y" Then qnotes = 11
        If SameNote(tmp, "Eb") = "Y" Then qnotes = 12
        If SameNote(tmp, "E") = "Y" Then qnotes = 1
        If SameNote(tmp, "F") = "Y" Then qnotes = 2
        If SameNote(tmp, "F#") = "Y" Then qnotes = 3
        If SameNote(tmp, "G") = "Y" Then qnotes = 4
        If SameNote(tmp, "G#") = "Y" Then qnotes = 5
        If SameNote(tmp, "A") = "Y" Then qnotes = 6
        If SameNote(tmp, "Bb") = "Y" Then qnotes = 7
        If SameNote(tmp, "B") = "Y" Then qnotes = 8


        ' Runs with the extracted root before scaleblock and chordblock are read below.
        populate_necks(tmp)

        Dim thisscale As Integer
        ' scnumber is shared state naming the scale row; the scale comes from there, not from the
        ' combo.
        thisscale = scnumber
        ScaleNametextbox.Text = scales(thisscale, 0)

        ' Copies the whole row including name and count. For a 7-note scale, slots 0 through 9 are
        ' copied.
        For x = 0 To Val(scales(thisscale, 1)) + 2
            sc(x) = scales(thisscale, x)
        Next

        For x = 2 To Val(scales(thisscale, 1)) + 1
            ' Each degree is first resolved against the Keylist key, then Deduce_degree relates it
            ' to the chord root, so sc ends up holding values comparable with scaleblock cells.
            ' For 7 notes, slots 2 to 8 are converted and slot 9 keeps its copied value.
            sc(x) = Chord_degree(Keylist.Text, scales(thisscale, x), "Y")
            sc(x) = Deduce_degree(tmp, sc(x))

        Next

        ' Works on a copy so scaleblock itself is never overwritten with markers, and clears both
        ' tone grids before they are refilled for this selection.
        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    SCscaleblock(col, tor, notecolor) = scaleblock(col, tor, notecolor)

                    chordtone(col, tor, notecolor) = ""
                    scaletone(col, tor, notecolor) = ""

                Next notecolor
            Next tor
        Next col


        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    ' Tests slots 2 through count + 2, one more than were converted above.
                    For s = 2 To Val(scales(thisscale, 1)) + 2


                        ' Once a cell matches it becomes "x" or "r", so later degrees compare
                        ' against the marker and cannot match that cell again.
                        If SCscaleblock(col, tor, notecolor) = sc(s) Then

                            SCscaleblock(col, tor, notecolor) = "x"
                            scaletone(col, tor, notecolor) = "x"

                            ' A degree entry of "1" marks the scale root, which gets the separate
                            ' "r" marker and is drawn with scaleroot instead of scalenote.
                            If scales(thisscale, s) = "1" Then
                                SCscaleblock(col, tor, notecolor) = "r"
                            End If

                            If scales(thisscale, s) = "1" Then
                                scaletone(col, tor, notecolor) = "r"
                            End If

                        End If
                    Next s


                Next notecolor
            Next tor
        Next col


        'ok lets write the scales

        Dim CurrentPic As PictureBox = PictureBox1

        ' The first grid index is the thumbnail number, so grid slice ar is drawn onto
        ' PictureBoxar.
        For ar = 1 To 15

            If ar = 1 Then CurrentPic = PictureBox1
            If ar = 2 Then CurrentPic = PictureBox2
            If ar = 3 Then CurrentPic = PictureBox3
            If ar = 4 Then CurrentPic = PictureBox4
            If ar = 5 Then CurrentPic = PictureBox5
            If ar = 6 Then CurrentPic = PictureBox6
            If ar = 7 Then CurrentPic = PictureBox7
            If ar = 8 Then CurrentPic = PictureBox8
            If ar = 9 Then CurrentPic = PictureBox9
            If ar = 10 Then CurrentPic = PictureBox10
            If ar = 11 Then CurrentPic = PictureBox11
            If ar = 12 Then CurrentPic = PictureBox12
            If ar = 13 Then CurrentPic = PictureBox13
            If ar = 14 Then CurrentPic = PictureBox14
            If ar = 15 Then CurrentPic = PictureBox15


            ' The second index picks a horizontal offset and the third a vertical one. For example
            ' SCscaleblock(4, 3, 5) = "x" puts scalenote on PictureBox4 at (27, 79).
            For col = 1 To 6
                For tor = 1 To 6

                    If col = 1 Then chcol = 2
                    If col = 2 Then chcol = 14
                    If col = 3 Then chcol = 27
                    If col = 4 Then chcol = 42
                    If col = 5 Then chcol = 56
                    If col = 6 Then chcol = 70

                    If tor = 1 Then chtor = 2
                    If tor = 2 Then chtor = 20
                    If tor = 3 Then chtor = 40
                    If tor = 4 Then chtor = 58
                    If tor = 5 Then chtor = 79
                    If tor = 6 Then chtor = 99


                    If SCscaleblock(ar, col, tor) = "x" Or SCscaleblock(ar, col, tor) = "r" Then

                        ' Each dot gets a fresh bitmap that starts as a copy of the current image,
                        ' so dots accumulate across cells and passes. CurrentPic.Image must
                        ' already be set, and it is drawn at its own size into a bitmap sized to
                        ' the control.
                        Dim bmp As New Bitmap(CurrentPic.Width, CurrentPic.Height)

                        Dim G As Graphics = Graphics.FromImage(bmp)
                        G.DrawImage(CurrentPic.Image, 0, 0, CurrentPic.Image.Width, CurrentPic.Image.Height)

                        If SCscaleblock(ar, col, tor) = "x" Then
                            G.DrawImage(scalenote, chcol, chtor) 'place the scale dot
                        End If

                        If SCscaleblock(ar, col, tor) = "r" Then
                            G.DrawImage(scaleroot, chcol, chtor) 'place the root scale dot
                        End If
                        ' The new bitmap is assigned before the old image is disposed, so the
                        ' PictureBox is never left pointing at a disposed image.
                        G.Dispose()
                        Dim oldimage As Image = CurrentPic.Image
                        CurrentPic.Image = bmp
                        oldimage.Dispose()

                    End If
                Next tor
            Next col
        Next ar

13:
        ' Searches chords from row 0 for a name equal to the suffix, e.g. "7" for "C7". There is
        ' no bound, so an unknown suffix walks x past the array and raises
        ' IndexOutOfRangeException.
        x = -1
Loop5:
        x = x + 1
        If chords(x, 0) <> chordz Then GoTo Loop5
12:
        ChordNametextbox.Text = chords(x, 0)

        ' "-" marks a cell with no chord tone; the drawing pass skips those cells.
        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    CHchordblock(col, tor, notecolor) = "-"

                Next notecolor
            Next tor
        Next col


        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    For s = 2 To Val(chords(x, 1)) + 1

                        ' Both sides are resolved against C with "N" before enharmonic compares
                        ' them, so a grid note and a chord degree spelled differently can still
                        ' match.
                        If enharmonic(Chord_degree("C", chordblock(col, tor, notecolor), "N"), Chord_degree("C", chords(x, s), "N")) = "True" Then

                            ' The cell stores the chord's own degree label, such as "b7", which
                            ' later picks the image. When several degrees match, the last one
                            ' wins.
                            CHchordblock(col, tor, notecolor) = chords(x, s)

                            chordtone(col, tor, notecolor) = "x"

                        End If

                    Next s
                Next notecolor
            Next tor
        Next col

        ' Runs after CHchordblock, chordtone and scaletone are filled and before the chord pass
        ' draws, so any change it makes to CHchordblock shows in the diagrams.
        chord_rules()

        'And write the chord tones 

        For ar = 1 To 15

            If ar = 1 Then CurrentPic = PictureBox1
            If ar = 2 Then CurrentPic = PictureBox2
            If ar = 3 Then CurrentPic = PictureBox3
            If ar = 4 Then CurrentPic = PictureBox4
            If ar = 5 Then CurrentPic = PictureBox5
            If ar = 6 Then CurrentPic = PictureBox6
            If ar = 7 Then CurrentPic = PictureBox7
            If ar = 8 Then CurrentPic = PictureBox8
            If ar = 9 Then CurrentPic = PictureBox9
            If ar = 10 Then CurrentPic = PictureBox10
            If ar = 11 Then CurrentPic = PictureBox11
            If ar = 12 Then CurrentPic = PictureBox12
            If ar = 13 Then CurrentPic = PictureBox13
            If ar = 14 Then CurrentPic = PictureBox14
            If ar = 15 Then CurrentPic = PictureBox15


            For col = 1 To 6
                For tor = 1 To 6

                    If col = 1 Then chcol = 2
                    If col = 2 Then chcol = 14
                    If col = 3 Then chcol = 27
                    If col = 4 Then chcol = 42
                    If col = 5 Then chcol = 56
                    If col = 6 Then chcol = 70

                    If tor = 1 Then chtor = 2
                    If tor = 2 Then chtor = 20
                    If tor = 3 Then chtor = 40
                    If tor = 4 Then chtor = 58
                    If tor = 5 Then chtor = 79
                    If tor = 6 Then chtor = 99


                    ' Chord images use the same offsets as scale dots and are drawn after them, so
                    ' they sit on top of any scale dot in the same cell.
                    If CHchordblock(ar, col, tor) <> "-" Then

                        ' An unlisted label leaves noteimage holding the previous cell's image.
                        ' Before any assignment noteimage is Nothing, which DrawImage rejects.
                        ' "bb7" reuses the six image.
                        If CHchordblock(ar, col, tor) = "1" Then noteimage = rootnote
                        If CHchordblock(ar, col, tor) = "2" Then noteimage = two
                        If CHchordblock(ar, col, tor) = "3" Then noteimage = three
                        If CHchordblock(ar, col, tor) = "4" Then noteimage = four
                        If CHchordblock(ar, col, tor) = "5" Then noteimage = five
                        If CHchordblock(ar, col, tor) = "6" Then noteimage = six
                        If CHchordblock(ar, col, tor) = "7" Then noteimage = seven
                        If CHchordblock(ar, col, tor) = "9" Then noteimage = nine
                        If CHchordblock(ar, col, tor) = "11" Then noteimage = eleven
                        If CHchordblock(ar, col, tor) = "13" Then noteimage = thirteen

                        If CHchordblock(ar, col, tor) = "b3" Then noteimage = flat3
                        If CHchordblock(ar, col, tor) = "b5" Then noteimage = flat5
                        If CHchordblock(ar, col, tor) = "b6" Then noteimage = flat6
                        If CHchordblock(ar, col, tor) = "b7" Then noteimage = flat7
                        If CHchordblock(ar, col, tor) = "bb7" Then noteimage = six
                        If CHchordblock(ar, col, tor) = "b9" Then noteimage = flat9

                        If CHchordblock(ar, col, tor) = "#4" Then noteimage = sharp4
                        If CHchordblock(ar, col, tor) = "#5" Then noteimage = sharp5
                        If CHchordblock(ar, col, tor) = "#9" Then noteimage = sharp9
                        If CHchordblock(ar, col, tor) = "#11" Then noteimage = sharp11

                        ' Uses the same copy, draw, swap and dispose sequence as the scale pass.
                        Dim bmp As New Bitmap(CurrentPic.Width, CurrentPic.Height)

                        Dim G As Graphics = Graphics.FromImage(bmp)
                        G.DrawImage(CurrentPic.Image, 0, 0, CurrentPic.Image.Width, CurrentPic.Image.Height)
                        G.DrawImage(noteimage, chcol, chtor) 'place the chord dot
                        G.Dispose()
                        Dim oldimage As Image = CurrentPic.Image

                        CurrentPic.Image = bmp
                        oldimage.Dispose()

                    End If
                Next tor
            Next col
        Next ar

    End Sub

    ''' <summary>
    ''' MainPicture receives the same Image object as the thumbnail, not a copy. Fretter is placed
    ''' at a fixed offset below MainPicture.Top that varies by diagram, and viewchord records which
    ''' diagram is shown.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        MainPicture.Image = PictureBox1.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label15.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 1

    End Sub

    ''' <summary>
    ''' From PictureBox2 on, thumbnail N takes its caption from Label(N-1); PictureBox1 uses
    ''' Label15.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        MainPicture.Image = PictureBox2.Image
        Fretter.Top = MainPicture.Top
        Fretter.Text = Label1.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 2

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MainPicture.Image = PictureBox3.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label2.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 3
    End Sub

    ''' <summary>
    ''' 109 is the largest Fretter offset among the fifteen handlers; the others use 0, 25, 55 or
    ''' 80.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        MainPicture.Image = PictureBox4.Image
        Fretter.Top = MainPicture.Top + 109
        Fretter.Text = Label3.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 4
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MainPicture.Image = PictureBox5.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label4.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 5
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        MainPicture.Image = PictureBox6.Image
        Fretter.Top = MainPicture.Top
        Fretter.Text = Label5.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 6
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        MainPicture.Image = PictureBox7.Image
        Fretter.Top = MainPicture.Top + 80
        Fretter.Text = Label6.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 7
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        MainPicture.Image = PictureBox8.Image
        Fretter.Top = MainPicture.Top
        Fretter.Text = Label7.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 8
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        MainPicture.Image = PictureBox9.Image
        Fretter.Top = MainPicture.Top + 25
        Fretter.Text = Label8.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 9
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        MainPicture.Image = PictureBox10.Image
        Fretter.Top = MainPicture.Top + 80
        Fretter.Text = Label9.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 10
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        MainPicture.Image = PictureBox11.Image
        Fretter.Top = MainPicture.Top + 25
        Fretter.Text = Label10.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 11
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        MainPicture.Image = PictureBox12.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label11.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 12
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        MainPicture.Image = PictureBox13.Image
        Fretter.Top = MainPicture.Top + 25
        Fretter.Text = Label12.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 13
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        MainPicture.Image = PictureBox14.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label13.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 14
    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        MainPicture.Image = PictureBox15.Image
        Fretter.Top = MainPicture.Top + 55
        Fretter.Text = Label14.Text
        Fretter.Visible = True
        info1.Visible = False
        viewchord = 15

    End Sub


    ''' <summary>
    ''' Draws chord row 3 onto the thumbnails with no scale layer and no chord_rules pass, rooted at
    ''' Keylist.Text rather than at a combo selection.
    ''' </summary>
    Private Sub opening()


        Dim chcol, chtor, col, tor, notecolor, s As Integer
        Dim noteimage As Bitmap = rootnote


        populate_necks(Keylist.Text)

        Dim thischord As Integer

        ' The chord row is fixed, so this always shows the same chord type.
        thischord = 3
        ChordNametextbox.Text = chords(thischord, 0)

        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    CHchordblock(col, tor, notecolor) = "-"

                Next notecolor
            Next tor
        Next col


        For col = 1 To 15
            For tor = 1 To 6
                For notecolor = 1 To 6

                    ' chords(thischord, 1) is a string used directly as the loop bound, converted
                    ' implicitly rather than through Val.
                    For s = 2 To chords(thischord, 1) + 1

                        ' Plain string equality, unlike the enharmonic comparison in the combo
                        ' handler, so only identically spelled values match.
                        If chordblock(col, tor, notecolor) = chords(thischord, s) Then

                            CHchordblock(col, tor, notecolor) = chordblock(col, tor, notecolor)

                        End If

                    Next s
                Next notecolor
            Next tor
        Next col


        'ok lets write the chord

        Dim CurrentPic As PictureBox = PictureBox1

        For ar = 1 To 15

            If ar = 1 Then CurrentPic = PictureBox1
            If ar = 2 Then CurrentPic = PictureBox2
            If ar = 3 Then CurrentPic = PictureBox3
            If ar = 4 Then CurrentPic = PictureBox4
            If ar = 5 Then CurrentPic = PictureBox5
            If ar = 6 Then CurrentPic = PictureBox6
            If ar = 7 Then CurrentPic = PictureBox7
            If ar = 8 Then CurrentPic = PictureBox8
            If ar = 9 Then CurrentPic = PictureBox9
            If ar = 10 Then CurrentPic = PictureBox10
            If ar = 11 Then CurrentPic = PictureBox11
            If ar = 12 Then CurrentPic = PictureBox12
            If ar = 13 Then CurrentPic = PictureBox13
            If ar = 14 Then CurrentPic = PictureBox14
            If ar = 15 Then CurrentPic = PictureBox15


            For col = 1 To 6
                For tor = 1 To 6

                    If col = 1 Then chcol = 2
                    If col = 2 Then chcol = 14
                    If col = 3 Then chcol = 27
                    If col = 4 Then chcol = 42
                    If col = 5 Then chcol = 56
                    If col = 6 Then chcol = 70

                    If tor = 1 Then chtor = 2
                    If tor = 2 Then chtor = 20
                    If tor = 3 Then chtor = 40
                    If tor = 4 Then chtor = 58
                    If tor = 5 Then chtor = 79
                    If tor = 6 Then chtor = 99


                    If CHchordblock(ar, col, tor) <> "-" Then

                        ' noteimage starts as rootnote, and "bb7" is not listed here, so an
                        ' unlisted label reuses the previous cell's image.
                        If CHchordblock(ar, col, tor) = "1" Then noteimage = rootnote
                        If CHchordblock(ar, col, tor) = "2" Then noteimage = two
                        If CHchordblock(ar, col, tor) = "3" Then noteimage = three
                        If CHchordblock(ar, col, tor) = "4" Then noteimage = four
                        If CHchordblock(ar, col, tor) = "5" Then noteimage = five
                        If CHchordblock(ar, col, tor) = "6" Then noteimage = six
                        If CHchordblock(ar, col, tor) = "7" Then noteimage = seven
                        If CHchordblock(ar, col, tor) = "9" Then noteimage = nine
                        If CHchordblock(ar, col, tor) = "11" Then noteimage = eleven
                        If CHchordblock(ar, col, tor) = "13" Then noteimage = thirteen

                        If CHchordblock(ar, col, tor) = "b3" Then noteimage = flat3
                        If CHchordblock(ar, col, tor) = "b5" Then noteimage = flat5
                        If CHchordblock(ar, col, tor) = "b6" Then noteimage = flat6
                        If CHchordblock(ar, col, tor) = "b7" Then noteimage = flat7
                        If CHchordblock(ar, col, tor) = "b9" Then noteimage = flat9

                        If CHchordblock(ar, col, tor) = "#4" Then noteimage = sharp4
                        If CHchordblock(ar, col, tor) = "#5" Then noteimage = sharp5
                        If CHchordblock(ar, col, tor) = "#9" Then noteimage = sharp9
                        If CHchordblock(ar, col, tor) = "#11" Then noteimage = sharp11

                        Dim bmp As New Bitmap(CurrentPic.Width, CurrentPic.Height)

                        Dim G As Graphics = Graphics.FromImage(bmp)
                        G.DrawImage(CurrentPic.Image, 0, 0, CurrentPic.Image.Width, CurrentPic.Image.Height)
                        G.DrawImage(noteimage, chcol, chtor) 'place the chord dot
                        G.Dispose()
                        Dim oldimage As Image = CurrentPic.Image

                        CurrentPic.Image = bmp
                        oldimage.Dispose()

                    End If
                Next tor
            Next col
        Next ar

    End Sub

    ''' <summary>
    ''' Plays the current chord through playchord; nothing in this handler changes the diagrams.
    ''' </summary>
    Private Sub chordmusicbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chordmusicbttn.Click

        playchord()


    End Sub

End Class
