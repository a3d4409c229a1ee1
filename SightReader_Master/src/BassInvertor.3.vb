' Lays out scale notes on a 138-cell fretboard grid and lets the user mark cells. The grid has six
' rows of 23 cells, and row b, fret x sits at index x + 23*(b-1). Choosing a key runs
' rootnote_change, which labels every cell that belongs to the key's seven notes and highlights
' the root. Choosing a scale then runs loadscale or loadscaleA, which blank the non-root cells and
' relabel each scale degree through locate_notes_for_scale. add_marker toggles marks kept in FA2,
' copies every labelled cell into Vfretboard111xy and then calls getsounds. CircleCheckBox1
' decides throughout whether cells show circle images or coloured text.
Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls Midi.Note_Off with 0 and each note number from 0 to 127, so no note started from this
    ''' form keeps sounding after it closes.
    ''' </summary>
    Private Sub BassInvertor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        For h = 0 To 127
            Midi.Note_Off(0, h)
        Next

    End Sub


    Private Sub BassInvertor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Comma and keypad minus both shift down, and period and keypad plus both shift up, the
        ' same actions as the Inv buttons.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Oemcomma : Shift_Down()
            Case System.Windows.Forms.Keys.OemPeriod : Shift_Up()
            Case System.Windows.Forms.Keys.Add : Shift_Up()
            Case System.Windows.Forms.Keys.Subtract : Shift_Down()
        End Select
    End Sub

    Private Sub ScaleListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myscale, defaultrootserch As Integer
        defaultrootserch = 1
        myscale = 2
        ' Clears the per-cell values and images for all 138 cells. loadscale then repeats
        ' Clean_Board and rootnote_change, so the whole board is rebuilt from the selected key and
        ' scale.
        For x = 0 To 137
            Vfretboard11(x) = 0 '************
            fretArray(x).Image = Nothing '************
        Next
        Clean_Board()
        Me.NameText.Font = New Font("Arial", 15.75, FontStyle.Bold)

        rootnote_change()

        loadscale()

    End Sub

    Private Sub rootnote_change()
        Dim noteIndex As Integer, a As String, n As String, offset As Integer, keyIndex As Integer
        For x = 0 To 137
            fretArray(x).Text = ""
            fretArray(x).Image = Nothing
        Next
        ' Finds the key row by name. The last of keynames(1..20) that equals Keylist.Text wins,
        ' and with no match keyIndex stays 0.
        For x = 1 To 20
            If keynames(x) = Keylist.Text Then keyIndex = x
        Next
        noteIndex = 0
        ' noteIndex always equals offset, so each cell is compared with its own fretboard note.
        ' The last of the key's seven notes that SameNote accepts sets the label, and cells
        ' matching none stay blank.
        For offset = 0 To 137
            a = addscalefretboardnotes(noteIndex)
            noteIndex = noteIndex + 1
            fretArray(offset).ForeColor = Color.Black
            For x = 1 To 7
                n = Module1.keys(keyIndex, x)
                If SameNote(n, a) = "Y" Then
                    fretArray(offset).Text = n
                End If
            Next
        Next
        NameText.Text = "Major Scale"
        DescriptionText.Text = "The Ionian Scale"
        ' Root cells are found by exact text equality with Keylist.Text. With circles on they get
        ' circleroot and black text, and with circles off they get red text.
        For x = 0 To 137
            If fretArray(x).Text = Keylist.Text Then
                If CircleCheckBox1.Checked = True Then
                    fretArray(x).Image = circleroot
                    fretArray(x).ForeColor = Color.Black
                End If
                If CircleCheckBox1.Checked = False Then
                    fretArray(x).ForeColor = Color.Red
                End If
            End If
        Next
    End Sub

    Private Sub Keylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Clean_Board()
        rootnote_change()
    End Sub

    Private Sub loadscale()
        Clean_Board()


        Dim x, myscale, defaultrootserch As Integer

        defaultrootserch = 1
        myscale = 2
        rootnote_change()
        ' Keeps only the root labels, because every other cell is relabelled below by scale
        ' degree.
        For x = 0 To 137

            Vfretboard11(x) = 0
            If fretArray(x).Text <> Keylist.Text Then fretArray(x).Text = ""

        Next
        scaleloaded(0, 0) = "1"
        ' List index 0 maps to scales row 1. In each row, column 0 is the name, column 1 is the
        ' degree count n, and columns 2 to n+1 hold the degrees.
        defaultrootserch = ScaleListBox.SelectedIndex
        defaultrootserch = defaultrootserch + 1
        NameText.Text = scales(defaultrootserch, 0)
        scaleloaded(2, 0) = scales(defaultrootserch, 0)
        myscale = Val(scales(defaultrootserch, 1))
        ' Degree "1" is skipped because the root label survives from rootnote_change. Unless the
        ' special-note box is checked, a degree equal to column n+2 is also left out.
        If SpecialNoteCheckBox.Checked = True Then
            For x = 1 To myscale
                If scales(defaultrootserch, x + 1) <> "1" Then
                    Dim ques As String = Chord_degree(Keylist.Text, scales(defaultrootserch, x + 1), "Y")
                    locate_notes_for_scale(ques)
                End If
            Next
        End If
        If SpecialNoteCheckBox.Checked = False Then
            For x = 1 To myscale
                If scales(defaultrootserch, x + 1) <> "1" And scales(defaultrootserch, x + 1) <> scales(defaultrootserch, myscale + 2) Then
                    Dim ques As String = Chord_degree(Keylist.Text, scales(defaultrootserch, x + 1), "Y")
                    locate_notes_for_scale(ques)
                End If
            Next
        End If
        ' x leaves either loop at n+1, so the description comes from column n+3. For a seven-note
        ' scale the degrees sit in columns 2 to 8, the special note in 9 and the description in
        ' 10.
        DescriptionText.Text = scales(defaultrootserch, x + 2)
        ' Stores the list count before populate_scalelist refills ScaleListBox, and spec is reset
        ' after each load.
        defaultpopulate = ScaleListBox.Items.Count
        populate_scalelist()
        spec = ""

        Exit Sub
    End Sub
    Private Sub loadscaleA()
        Dim c, x, myscale, defaultrootserch As Integer, check As String

        defaultrootserch = 1
        myscale = 2
        rootnote_change()
        For c = 0 To 137

            Vfretboard11(c) = 0
            If fretArray(c).Text <> Keylist.Text Then fretArray(c).Text = "" 'retain root

        Next
        scaleloaded(0, 0) = "1"
        ' Finds the row by matching scaleloaded(0, 1) against column 0 of chords rows 0 to 200,
        ' with the last match winning, and uses that number as the scales row. With no match, c
        ' keeps 138, the value left by the loop above.
        For x = 0 To 200 ' LocatE SELECTED INDEX
            If chords(x, 0) = scaleloaded(0, 1) Then c = x
        Next
        defaultrootserch = c
        NameText.Text = scales(defaultrootserch, 0)
        scaleloaded(2, 0) = scales(defaultrootserch, 0)
        myscale = Val(scales(defaultrootserch, 1))
        If SpecialNoteCheckBox.Checked = True Then
            For c = 1 To myscale
                If scales(defaultrootserch, c + 1) <> "1" Then
                    check = Chord_degree(Keylist.Text, scales(defaultrootserch, c + 1), "Y")
                    locate_notes_for_scale(check)
                End If
            Next
        End If
        If SpecialNoteCheckBox.Checked = False Then
            For c = 1 To myscale
                If scales(defaultrootserch, c + 1) <> "1" And scales(defaultrootserch, c + 1) <> scales(defaultrootserch, myscale + 2) Then
                    check = Chord_degree(Keylist.Text, scales(defaultrootserch, c + 1), "Y")
                    locate_notes_for_scale(check)
                End If
            Next
        End If
        ' As in loadscale, c ends at n+1, so the description is read from column n+3.
        DescriptionText.Text = scales(defaultrootserch, c + 2)
        defaultpopulate = ScaleListBox.Items.Count
        populate_scalelist() 'populate scale listbox
        spec = ""

        Exit Sub
    End Sub

    ''' <summary>
    ''' Relabels every cell whose fretboard note SameNote accepts as z, writing z's own spelling.
    ''' Circles decide whether the cell gets circleselect or no image.
    ''' </summary>
    Private Sub locate_notes_for_scale(ByVal z As String) 'z as degree
        For notecheck = 0 To 137
            If SameNote(z, addscalefretboardnotes(notecheck)) = "Y" Then
                If CircleCheckBox1.Checked = False Then fretArray(notecheck).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(notecheck).Image = circleselect
                fretArray(notecheck).ForeColor = Color.Black
                fretArray(notecheck).Text = z
            End If

        Next
    End Sub

    ''' <summary>
    ''' Toggles the mark on each cell whose FA2 id equals clicko. Marked cells ("1") return to "0"
    ''' and their plain look. Unmarked cells are marked only when they carry a label, so empty cells
    ''' never get a notecircle.
    ''' </summary>
    Private Sub add_marker()
        For x = 0 To 137
            If FA2(x, 0) = clicko Then
                If FA2(x, 1) = "1" Then
                    FA2(x, 1) = "0"
                    If CircleCheckBox1.Checked = False Then
                        fretArray(x).Image = Nothing
                        fretArray(x).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = True Then
                        fretArray(x).Image = circleselect
                        fretArray(x).ForeColor = Color.Black
                    End If
                    If fretArray(x).Text = Keylist.Text Then
                        If CircleCheckBox1.Checked = True Then
                            fretArray(x).Image = circleroot
                            fretArray(x).ForeColor = Color.Black
                        End If
                        If CircleCheckBox1.Checked = False Then fretArray(x).ForeColor = Color.Red

                    End If
                Else

                    If fretArray(x).Text <> "" Then
                        fretArray(x).Image = notecircle
                        FA2(x, 1) = "1"
                    End If
                    ' Root styling is applied last. With circles on, a marked root shows
                    ' circleroot instead of notecircle, and with circles off it keeps notecircle
                    ' and turns its text red.
                    If fretArray(x).Text = Keylist.Text Then
                        If CircleCheckBox1.Checked = True Then
                            fretArray(x).Image = circleroot
                            fretArray(x).ForeColor = Color.Black
                        End If
                        If CircleCheckBox1.Checked = False Then fretArray(x).ForeColor = Color.Red
                    End If
                End If
            End If


        Next
        ' Rebuilds Vfretboard111xy from scratch: six strings by frets 0 to 22, with fields 0 to 2
        ' all set to "0".
        For x = 0 To 22
            For b = 1 To 6
                Vfretboard111xy(b, x, 0) = "0"
                Vfretboard111xy(b, x, 1) = "0"
                Vfretboard111xy(b, x, 2) = "0"
            Next
        Next
        ' Grid row b starts at index 23*(b-1), so string 3, fret 5 reads cell 51. Field 1 gets the
        ' label, and field 2 gets "1" for unmarked or "2" for marked, while field 0 stays "0".
        For x = 0 To 22
            If fretArray(x).Text <> "" Then
                Vfretboard111xy(1, x, 1) = fretArray(x).Text
                If FA2(x, 1) = 0 Then Vfretboard111xy(1, x, 2) = "1"
                If FA2(x, 1) = 1 Then Vfretboard111xy(1, x, 2) = "2"
            End If
            If fretArray(x + 23).Text <> "" Then
                Vfretboard111xy(2, x, 1) = fretArray(x + 23).Text
                If FA2(x + 23, 1) = 0 Then Vfretboard111xy(2, x, 2) = "1"
                If FA2(x + 23, 1) = 1 Then Vfretboard111xy(2, x, 2) = "2"
            End If
            If fretArray(x + 46).Text <> "" Then
                Vfretboard111xy(3, x, 1) = fretArray(x + 46).Text
                If FA2(x + 46, 1) = 0 Then Vfretboard111xy(3, x, 2) = "1"
                If FA2(x + 46, 1) = 1 Then Vfretboard111xy(3, x, 2) = "2"
            End If
            If fretArray(x + 69).Text <> "" Then
                Vfretboard111xy(4, x, 1) = fretArray(x + 69).Text
                If FA2(x + 69, 1) = 0 Then Vfretboard111xy(4, x, 2) = "1"
                If FA2(x + 69, 1) = 1 Then Vfretboard111xy(4, x, 2) = "2"
            End If
            If fretArray(x + 92).Text <> "" Then
                Vfretboard111xy(5, x, 1) = fretArray(x + 92).Text
                If FA2(x + 92, 1) = 0 Then Vfretboard111xy(5, x, 2) = "1"
                If FA2(x + 92, 1) = 1 Then Vfretboard111xy(5, x, 2) = "2"
            End If
            If fretArray(x + 115).Text <> "" Then
                Vfretboard111xy(6, x, 1) = fretArray(x + 115).Text
                If FA2(x + 115, 1) = 0 Then Vfretboard111xy(6, x, 2) = "1"
                If FA2(x + 115, 1) = 1 Then Vfretboard111xy(6, x, 2) = "2"
            End If
        Next
        ' getsounds runs only after the whole table has been rebuilt from the current labels and
        ' marks.
        getsounds()
    End Sub

    ''' <summary>
    ''' The Inv buttons do the same as the shift keys handled in BassInvertor_KeyDown.
    ''' </summary>
    Private Sub Inv_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shift_Down()
    End Sub
    Private Sub Inv_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shift_Up()
    End Sub

End Class
