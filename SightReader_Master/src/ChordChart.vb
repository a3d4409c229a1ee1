''' <summary>
''' Shows which chords from the shared chords table fit on each degree of the scale chosen in
''' SROptions, and lets the user tick chords into a list that is passed back through compchordslist.
''' Each activation rebuilds the view only when the key and scale name differ from Label2. The
''' rebuild finds the scale row in scales, spells its notes with Chord_degree, tests every chord on
''' every degree with SameNote, and stores the fitting names in note_array. The Paint handler draws
''' a grid sized by number, pictwidth and linelength, and add_checkboxes lays one CheckedListBox per
''' degree over it. Ticking an item adds a numeric code and the item text to ListBox1 and ListBox2
''' as a pair, and Button1 copies those pairs into compchordslist and hides the form.
''' </summary>
Public Class ChordChart
    Dim degrees(12) As Label
    Dim notes(15) As Label
    Dim number As Integer
    Dim note_array(15, 80) As String
    Dim temp_chord(12) As String
    Dim temp_scale(12) As String
    Dim linelength As Integer
    Dim chordchoices(12) As CheckedListBox
    Dim cc, cb As Integer
    Dim pictwidth As Integer = Me.Width
    Dim ch As String
    Dim chh As String
    Dim chchshow As Boolean

    ''' <summary>
    ''' Copies the pairs kept in ListBox1 and ListBox2 into rows of compchordslist, so the two lists
    ''' must hold the same number of items in matching order. cclist starts at -1 and is raised
    ''' before each write, so the first pair lands in row 0 and cclist ends as the index of the last
    ''' row written. Column 1 gets the item text with "Major" removed; for example, "CMajor" is
    ''' stored as "C".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ct As Integer
        cclist = -1
        For ct = 0 To ListBox1.Items.Count - 1
            cclist = cclist + 1
            compchordslist(cclist, 0) = ListBox1.Items(ct)
            compchordslist(cclist, 1) = ListBox2.Items(ct)
            compchordslist(cclist, 1) = compchordslist(cclist, 1).Replace("Major", "")
        Next
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole chart for the current key and scale, then places fresh checked list
    ''' boxes. When Label2 already shows the same key and scale text, it returns at once, so ticks
    ''' made earlier stay in place while nothing has changed.
    ''' </summary>
    Private Sub ChordChart_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim n1, j1, i, k, x, y, z, note_count, note_count2 As Integer
        Me.TopMost = True
        HelpProvider1.HelpNamespace = Fappdata + "\data\GuitarFreakWorkstation.chm"
        If Label2.Text = SROptions.Keyshow.Text + " " + SROptions.NameText.Text Then Return
        ' Boxes from the last build are taken off the form, unhooked and disposed together with
        ' their fonts. cc holds the count from that build, and it is still 0 on the first
        ' activation, so the loop then does nothing.
        If chchshow = True Then
            For n1 = 0 To cc - 1
                Me.Controls.Remove(chordchoices(n1))
                RemoveHandler chordchoices(n1).ItemCheck, AddressOf Me.chordChoices_ItemChecked
                Dim oldFont As Font = chordchoices(n1).Font
                chordchoices(n1).Dispose()
                oldFont.Dispose()
            Next n1
        End If

        chchshow = True
        Dim ghh As Graphics = Me.CreateGraphics()
        ghh.Dispose()
        load_control_arrays()

        Dim ke As Integer = 0
        ' A linear search for the row whose column 0 equals the chosen scale name. The row keeps
        ' its degree count in column 1 and its degree spellings from column 2 onward.
        Do Until scales(ke, 0) = SROptions.NameText.Text
            ke = ke + 1
        Loop

        ' Clears all twelve degree and note labels so that columns left over from a longer scale
        ' come out blank. add_checkboxes later sets the Left of each shown column's labels to an
        ' absolute position.
        For n1 = 1 To 12
            degrees(n1).ForeColor = Color.Black
            notes(n1).ForeColor = Color.Black
            degrees(n1).Text = ""
            degrees(n1).Left = degrees(n1).Left + 20
            notes(n1).Text = ""
            notes(n1).Left = notes(n1).Left + 20
        Next

        ' Label2 is written at this point and then read by the early return at the top, which is
        ' why repeat activations skip the rebuild.
        Label2.Text = SROptions.Keyshow.Text + " " + SROptions.NameText.Text

        cclist = 0
        ' number is the column count, and pictwidth divides the form width among the columns. For
        ' example, with a width of 600 and 7 degrees, 600 / 7 - 5 = 80.71, which is stored in the
        ' Integer as 81.
        number = Val(scales(ke, 1))
        pictwidth = (Me.Width) / number - 5
        Me.AutoScroll = True

        ' For each degree, Chord_degree spells the note from the key, and the degree spelling is
        ' turned into a Roman numeral for the label. A spelling that no Case covers leaves that
        ' label blank.
        For n1 = 1 To scales(ke, 1)
            temp_scale(n1) = Chord_degree(SROptions.Keyshow.Text, scales(ke, n1 + 1), "Y")
            Select Case scales(ke, n1 + 1)
                Case "1"
                    degrees(n1).Text = "I"
                Case "b2"
                    degrees(n1).Text = "bII"
                Case "2"
                    degrees(n1).Text = "II"
                Case "#2"
                    degrees(n1).Text = "#II"
                Case "b3"
                    degrees(n1).Text = "bIII"
                Case "3"
                    degrees(n1).Text = "III"
                Case "4"
                    degrees(n1).Text = "IV"
                Case "#4"
                    degrees(n1).Text = "#IV"
                Case "b5"
                    degrees(n1).Text = "bV"
                Case "5"
                    degrees(n1).Text = "V"
                Case "#5"
                    degrees(n1).Text = "#V"
                Case "b6"
                    degrees(n1).Text = "bVI"
                Case "6"
                    degrees(n1).Text = "VI"
                Case "b7"
                    degrees(n1).Text = "bVII"
                Case "7"
                    degrees(n1).Text = "VII"
            End Select
            notes(n1).Text = temp_scale(n1)
        Next
        ' k counts the chord rows, starting at row 1, until the first row whose name is empty, so
        ' the chords used are rows 1 to k.
        Do Until chords(k + 1, 0) = ""
            k = k + 1
        Loop

        linelength = 0
        For n1 = 1 To scales(ke, 1)
            note_count2 = 0
            For i = 0 To 80
                note_array(n1, i) = ""
            Next i
            ' Each chord is built on the current degree's note. Its tone count is in column 1 and
            ' its degree spellings are in columns 2 to count + 1, so x = count + 1 and temp_chord
            ' is filled from index 1.
            For j1 = 1 To k
                x = chords(j1, 1) + 1
                For i = 2 To x
                    temp_chord(i - 1) = Chord_degree(temp_scale(n1), chords(j1, i), "Y")
                Next i
                note_count = 0
                ' Counts how many chord tones SameNote finds among the scale notes. A chord fits
                ' only if every tone matches; for a three-note chord, all three tones must hit,
                ' giving note_count = 3.
                For y = 1 To chords(j1, 1)
                    For z = 1 To scales(ke, 1)
                        If SameNote(temp_chord(y), temp_scale(z)) = "Y" Then note_count = note_count + 1
                    Next z
                Next y
                If note_count = chords(j1, 1) Then
                    ' Fitting chord names are stored from column 0 of this degree's row. Rows are
                    ' cleared before each degree is filled.
                    note_array(n1, note_count2) = chords(j1, 0)
                    note_count2 = note_count2 + 1
                    ' linelength is the largest number of chords in any column. It is reset at
                    ' each rebuild.
                    If note_count2 > linelength Then linelength = note_count2
                End If
            Next j1
        Next n1
        ' compchordslist rows 0 to 100 are emptied and cclist is set to -1, so the list handed
        ' back starts empty until Button1 fills it.
        For z = 0 To 100
            compchordslist(z, 0) = ""
            compchordslist(z, 1) = ""
        Next
        cclist = -1

        ' Refresh repaints the grid with the new number, pictwidth and linelength before the list
        ' boxes are placed over it.
        Me.Refresh()
        add_checkboxes()
    End Sub

    ''' <summary>
    ''' Setting chchshow here means the first activation enters the removal loop, which is harmless
    ''' because cc is still 0.
    ''' </summary>
    Private Sub ChordstoScale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        chchshow = True

    End Sub

    ''' <summary>
    ''' Fills the label arrays from the designer controls. Index 0 is never set, so both arrays are
    ''' used from 1. notes entries 13 to 15 all point to Label3.
    ''' </summary>
    Private Sub load_control_arrays()
        degrees(1) = Dg1
        degrees(2) = Dg2
        degrees(3) = Dg3
        degrees(4) = Dg4
        degrees(5) = Dg5
        degrees(6) = Dg6
        degrees(7) = Dg7
        degrees(8) = dg8
        degrees(9) = Dg9
        degrees(10) = Dg10
        degrees(11) = Dg11
        degrees(12) = Dg12

        notes(1) = nt1
        notes(2) = nt2
        notes(3) = nt3
        notes(4) = nt4
        notes(5) = nt5
        notes(6) = nt6
        notes(7) = nt7
        notes(8) = nt8
        notes(9) = nt9
        notes(10) = nt10
        notes(11) = nt11
        notes(12) = nt12
        notes(13) = Label3
        notes(14) = Label3
        notes(15) = Label3

    End Sub
    ''' <summary>
    ''' Draws one vertical line per column boundary, so 7 columns give 8 lines. Horizontal rules are
    ''' drawn at 40, 80 and 120, and a bottom rule at linelength * 20 + 140; for example, a
    ''' linelength of 5 puts the bottom rule at 240.
    ''' </summary>
    Private Sub ChordstoScale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim pen As New Pen(Color.Black, 1)
        Dim x As Integer = 1
        For j = 20 To number * pictwidth + 20 Step pictwidth
            e.Graphics.DrawLine(pen, j, 40, j, linelength * 20 + 140)
        Next
        e.Graphics.DrawLine(pen, 20, 40, number * pictwidth + 20, 40)
        e.Graphics.DrawLine(pen, 20, 80, number * pictwidth + 20, 80)
        e.Graphics.DrawLine(pen, 20, 120, number * pictwidth + 20, 120)

        e.Graphics.DrawLine(pen, 20, linelength * 20 + 140, number * pictwidth + 20, linelength * 20 + 140)
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' Makes one CheckedListBox per scale degree, stepping j across the columns the same way the
    ''' Paint handler does. x is the 1-based degree index and cc the 0-based box index, and cc ends
    ''' as the box count that the next rebuild uses for removal.
    ''' </summary>
    Private Sub add_checkboxes()
        Dim i, x As Integer
        Dim Themusicnote, Themusicnote2 As String
        x = 1
        Themusicnote = ""
        Themusicnote2 = ""
        cc = 0
        For j = 20 To (number - 1) * pictwidth + 20 Step pictwidth
            degrees(x).Left = j + 20
            notes(x).Left = j + 20
            Do Until note_array(x, i) = ""
                i = i + 1
            Loop
            chordchoices(cc) = New CheckedListBox
            chordchoices(cc).Name = "listbox " & cc
            chordchoices(cc).Font = New Font("freak", 9, FontStyle.Bold)
            chordchoices(cc).ForeColor = Color.Black
            chordchoices(cc).Left = j + 2
            chordchoices(cc).Top = 130
            chordchoices(cc).BackColor = Color.Silver
            chordchoices(cc).Visible = True
            ' Each box is 20 pixels tall per chord in the longest column, so it matches the grid
            ' area drawn below the 120 rule.
            chordchoices(cc).Size = New System.Drawing.Size(88, linelength * 20)
            chordchoices(cc).BorderStyle = BorderStyle.None
            chordchoices(cc).CheckOnClick = True

            Me.Controls.Add(chordchoices(cc))
            ' The handler is removed again in the Activated rebuild before the box is disposed.
            AddHandler chordchoices(cc).ItemCheck, AddressOf Me.chordChoices_ItemChecked
            ' Each item is the degree's note spelling followed by the chord name; for example,
            ' note "D" and chord "m7" give "Dm7". Empty slots in note_array are skipped.
            For i2 = 0 To 80
                Themusicnote = notes(x).Text
                Themusicnote2 = note_array(x, i2)
                If Themusicnote2 <> "" Then
                    Themusicnote = Themusicnote + Themusicnote2
                    chordchoices(cc).Items.Add(Themusicnote)
                End If
            Next
            x = x + 1
            cc = cc + 1
        Next
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the check state changes, so a CurrentValue of Unchecked means the
    ''' item is being ticked, which adds a pair, and any other value means it is being unticked,
    ''' which removes one. The local ch holds the item text, while Me.ch receives the numeric code
    ''' chosen from the item's leading note spelling.
    ''' </summary>
    Private Sub chordChoices_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckEventArgs)
        Dim ch1 As CheckedListBox = CType(sender, CheckedListBox)

        Dim ch As String = CType(ch1.SelectedItem, String)
        ' chh keeps the full item text for add_listbox1 and remove_listbox1, which read the fields
        ' rather than taking arguments.
        chh = ch
        Me.ch = ""

        ' Two-character spellings are tested first and each one maps to a fixed code string. For
        ' example, "Bb7" matches "Bb" and gives "58", while "Dm" matches no two-character case and
        ' falls through to the single letters below.
        If e.CurrentValue = CheckState.Unchecked Then
            If Mid(ch, 1, 2) = "C#" Then
                Me.ch = "49"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Db" Then
                Me.ch = "49"
                add_listbox1()
            End If

            If Mid(ch, 1, 2) = "D#" Then
                Me.ch = "51"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Eb" Then
                Me.ch = "51"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Fb" Then
                Me.ch = "52"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "E#" Then
                Me.ch = "53"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "DX" Then
                Me.ch = "52"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Gb" Then
                Me.ch = "54"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "F#" Then
                Me.ch = "54"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "G#" Then
                Me.ch = "56"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Ab" Then
                Me.ch = "56"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "A#" Then
                Me.ch = "58"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Bb" Then
                Me.ch = "58"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "Cb" Then
                Me.ch = "59"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "AX" Then
                Me.ch = "59"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "B#" Then
                Me.ch = "48"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "CX" Then
                Me.ch = "50"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "C^" Then
                Me.ch = "58"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "D^" Then
                Me.ch = "48"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "E^" Then
                Me.ch = "54"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "FX" Then
                Me.ch = "55"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "F^" Then
                Me.ch = "53"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "GX" Then
                Me.ch = "57"
                add_listbox1()
            End If
            If Mid(ch, 1, 2) = "G^" Then
                Me.ch = "53"
                add_listbox1()
            End If

            ' These checks run only when no two-character spelling above has matched.
            If Me.ch = "" Then
            If Mid(ch, 1, 1) = "C" Then
                Me.ch = "48"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "D" Then
                Me.ch = "50"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "E" Then
                Me.ch = "52"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "F" Then
                Me.ch = "53"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "G" Then
                Me.ch = "55"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "A" Then
                Me.ch = "57"
                add_listbox1()
            End If
            If Mid(ch, 1, 1) = "B" Then
                Me.ch = "59"
                add_listbox1()
            End If
            End If
        Else
            If Mid(ch, 1, 2) = "C#" Then
                Me.ch = "49"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Db" Then
                Me.ch = "49"
                remove_listbox1()
            End If

            If Mid(ch, 1, 2) = "D#" Then
                Me.ch = "51"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Eb" Then
                Me.ch = "51"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Fb" Then
                Me.ch = "52"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "E#" Then
                Me.ch = "53"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "DX" Then
                Me.ch = "52"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Gb" Then
                Me.ch = "54"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "F#" Then
                Me.ch = "54"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "G#" Then
                Me.ch = "56"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Ab" Then
                Me.ch = "56"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "A#" Then
                Me.ch = "58"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Bb" Then
                Me.ch = "58"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "Cb" Then
                Me.ch = "59"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "AX" Then
                Me.ch = "59"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "B#" Then
                Me.ch = "48"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "CX" Then
                Me.ch = "50"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "C^" Then
                Me.ch = "58"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "D^" Then
                Me.ch = "48"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "E^" Then
                Me.ch = "54"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "FX" Then
                Me.ch = "55"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "F^" Then
                Me.ch = "53"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "GX" Then
                Me.ch = "57"
                remove_listbox1()
            End If
            If Mid(ch, 1, 2) = "G^" Then
                Me.ch = "53"
                remove_listbox1()
            End If

            ' As in the ticking branch, the single letters are tested only when no two-character
            ' spelling has matched.
            If Me.ch = "" Then
            If Mid(ch, 1, 1) = "C" Then
                Me.ch = "48"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "D" Then
                Me.ch = "50"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "E" Then
                Me.ch = "52"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "F" Then
                Me.ch = "53"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "G" Then
                Me.ch = "55"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "A" Then
                Me.ch = "57"
                remove_listbox1()
            End If
            If Mid(ch, 1, 1) = "B" Then
                Me.ch = "59"
                remove_listbox1()
            End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Appends the code and the item text to the two list boxes at the same position, which keeps
    ''' them paired for Button1.
    ''' </summary>
    Private Sub add_listbox1()
        ListBox1.Items.Add(Me.ch)
        ListBox2.Items.Add(Me.chh)
    End Sub
    ''' <summary>
    ''' ListBox.Items.Remove removes the first item equal to the value, so when the same code or
    ''' text appears more than once, the earliest copy is removed.
    ''' </summary>
    Private Sub remove_listbox1()
        ListBox1.Items.Remove(Me.ch)
        ListBox2.Items.Remove(Me.chh)
    End Sub
    ''' <summary>
    ''' Does the same rebuild as the Activated handler, with the same early return when the key and
    ''' scale text have not changed. The difference is that boxes from the last build are only
    ''' hidden and stay among the form's controls, instead of being removed and disposed.
    ''' </summary>
    Private Sub redraw()
        Dim n1, j1, i, k, x, y, z, note_count, note_count2 As Integer

        If Label2.Text = SROptions.Keyshow.Text + " " + SROptions.NameText.Text Then Return
        If chchshow = True Then
            For n1 = 0 To cc - 1
                chordchoices(n1).Hide()
            Next n1
        End If

        chchshow = True
        Dim ghh As Graphics = Me.CreateGraphics()
        load_control_arrays()

        Dim ke As Integer = 0
        Do Until scales(ke, 0) = SROptions.NameText.Text
            ke = ke + 1
        Loop

        For n1 = 1 To 12
            degrees(n1).ForeColor = Color.Black
            notes(n1).ForeColor = Color.Black
            degrees(n1).Text = ""
            degrees(n1).Left = degrees(n1).Left + 20
            notes(n1).Text = ""
            notes(n1).Left = notes(n1).Left + 20
        Next

        Label2.Text = SROptions.Keyshow.Text + " " + SROptions.NameText.Text

        cclist = 0
        number = Val(scales(ke, 1))
        pictwidth = (Me.Width) / number - 5
        Me.AutoScroll = True

        For n1 = 1 To scales(ke, 1)
            temp_scale(n1) = Chord_degree(SROptions.Keyshow.Text, scales(ke, n1 + 1), "Y")
            Select Case scales(ke, n1 + 1)
                Case "1"
                    degrees(n1).Text = "I"
                Case "b2"
                    degrees(n1).Text = "bII"
                Case "2"
                    degrees(n1).Text = "II"
                Case "#2"
                    degrees(n1).Text = "#II"
                Case "b3"
                    degrees(n1).Text = "bIII"
                Case "3"
                    degrees(n1).Text = "III"
                Case "4"
                    degrees(n1).Text = "IV"
                Case "#4"
                    degrees(n1).Text = "#IV"
                Case "b5"
                    degrees(n1).Text = "bV"
                Case "5"
                    degrees(n1).Text = "V"
                Case "#5"
                    degrees(n1).Text = "#V"
                Case "b6"
                    degrees(n1).Text = "bVI"
                Case "6"
                    degrees(n1).Text = "VI"
                Case "b7"
                    degrees(n1).Text = "bVII"
                Case "7"
                    degrees(n1).Text = "VII"
            End Select
            notes(n1).Text = temp_scale(n1)
        Next
        Do Until chords(k + 1, 0) = ""
            k = k + 1
        Loop

        ' The same chord-fitting test as in the Activated handler: a chord's name is added to a
        ' degree's column when every tone built on that degree's note is found in the scale.
        For n1 = 1 To scales(ke, 1)
            note_count2 = 0
            For j1 = 1 To k
                x = chords(j1, 1) + 1
                For i = 2 To x
                    temp_chord(i - 1) = Chord_degree(temp_scale(n1), chords(j1, i), "Y")
                Next i
                note_count = 0
                For y = 1 To chords(j1, 1)
                    For z = 1 To scales(ke, 1)
                        If SameNote(temp_chord(y), temp_scale(z)) = "Y" Then note_count = note_count + 1
                    Next z
                Next y
                If note_count = chords(j1, 1) Then
                    note_array(n1, note_count2) = chords(j1, 0)
                    note_count2 = note_count2 + 1
                    If note_count2 > linelength Then linelength = note_count2
                End If
            Next j1
        Next n1
        For z = 0 To 100
            compchordslist(z, 0) = ""
            compchordslist(z, 1) = ""
        Next
        cclist = -1

        Me.Refresh()
        add_checkboxes()
    End Sub

End Class
