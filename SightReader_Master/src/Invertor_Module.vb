''' <summary>
''' The Bass Invertor's Play, Timer1, Stop, note length and saved patterns, moved here as they were
''' so that the guitar Invertor runs the same code. Each routine takes the form's fields it uses as
''' parameters of the same names: the bass passes its own (Vfretboard111xy, FA2, channel 1 and its
''' saved_4, _5 or _6bassinvertor.swc), the guitar its own (vfretboard1xy, FA, channel 0 and
''' saved_invertor.swc; no instrum and no transpose). savepattern, deletepattern, loadpattern,
''' showsaved, playpattern, nextnote, stopnotes and setnotespeed are the bodies of the forms'
''' Save, Delete, saved list, View Saved Patterns, Play, Timer1, Stop and note length handlers.
''' </summary>
Module Invertor_Module
    ''' <summary>
    ''' Reads the saved patterns of savedfile in the data folder (277 fields a pattern as makescale
    ''' writes them) into saved_scale and lists their names.
    ''' </summary>
    Public Sub populate_savedlist(ByVal saved_scale(,) As String, ByVal Saved_listbox As ListBox, ByVal savedfile As String)
        Dim f As Integer = FreeFile()
        Dim r As Integer = 0
        Array.Clear(saved_scale, 0, saved_scale.Length)
        Saved_listbox.Items.Clear()
        FileOpen(f, Fappdata & "\data\" & savedfile, OpenMode.Input)
        Do Until EOF(f) Or r > 200
            For c = 0 To 276
                Input(f, saved_scale(r, c))
            Next
            Saved_listbox.Items.Add(saved_scale(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub

    Public Sub makescale(ByVal saved_scale(,) As String, ByVal Saved_textbox As TextBox, ByVal Keylist As ComboBox, ByVal Vfretboard111xy(,,) As String, ByVal Saved_listbox As ListBox, ByVal savedfile As String)
        Dim row As Integer
        Dim stringnum As Integer
        Dim fret As Integer
        Dim column As Integer
        row = 0
continue_search:
        ' The new pattern takes the first row with an empty name. Names are not checked for
        ' duplicates, so saving an existing name adds a second row.
        If saved_scale(row, 0) <> "" Then
            row += 1
            GoTo continue_search
        End If

        saved_scale(row, 0) = Saved_textbox.Text
        saved_scale(row, 1) = Keylist.Text

        column = 2
        stringnum = 1
        Do

            fret = 0
            Do
                ' Board cell k goes to columns 2+2k and 3+2k, with the fret loop innermost to
                ' match the load order.
                saved_scale(row, column) = Vfretboard111xy(stringnum, fret, 1)
                saved_scale(row, column + 1) = Vfretboard111xy(stringnum, fret, 2)
                column += 2
                fret += 1
            Loop While fret <= 22
            stringnum += 1
        Loop While stringnum <= 6

        ' Output mode truncates the file, so every named row is written out again.
        FileOpen(1, Fappdata + "\data\" & savedfile, OpenMode.Output)
        row = 0
        ' Rows with an empty name are skipped, so gaps in the table are not written.
        Do
            If saved_scale(row, 0) <> "" Then
                column = 0
                Do
                    Write(1, saved_scale(row, column))
                    column += 1
                Loop While column <= 276
            End If

            row += 1
        Loop While row <= 200

        FileClose(1)
        Saved_textbox.Text = "" ' clear the text box
        populate_savedlist(saved_scale, Saved_listbox, savedfile)

    End Sub

    Public Sub deletescale(ByVal b As String, ByVal saved_scale(,) As String, ByVal Saved_listbox As ListBox, ByVal savedfile As String)
        Dim row As Integer
        Dim column As Integer
        ' Rewrites the file with every named row except those named b, so all rows sharing that
        ' name go at once.
        FileOpen(1, Fappdata + "\data\" & savedfile, OpenMode.Output)

        row = 0

        Do

            If (Not (saved_scale(row, 0) = "")) Then
                If (Not (saved_scale(row, 0) = b)) Then

                    column = 0
                    Do
                        Write(1, saved_scale(row, column))
                        column += 1
                    Loop While column <= 276
                End If
            End If

            row += 1
        Loop While row <= 200

        FileClose(1)

        populate_savedlist(saved_scale, Saved_listbox, savedfile)
    End Sub

    Public Sub savepattern(ByVal saved_scale(,) As String, ByVal Saved_textbox As TextBox, ByVal Keylist As ComboBox, ByVal Vfretboard111xy(,,) As String, ByVal Saved_listbox As ListBox, ByVal savedfile As String)

        If Saved_textbox.Text = "" Then
            MsgBox("Please Choose a name for your scale")
            Exit Sub
        End If

        makescale(saved_scale, Saved_textbox, Keylist, Vfretboard111xy, Saved_listbox, savedfile)
    End Sub

    Public Sub deletepattern(ByVal Saved_listbox As ListBox, ByVal saved_scale(,) As String, ByVal savedfile As String)

        ' SelectedIndex is -1 when nothing is selected. Exiting here keeps deletescale from being
        ' called with no item.
        If Saved_listbox.SelectedIndex = -1 Then
            MsgBox("You have to select a pattern from the list on the left to delete it")
            Exit Sub
        End If

        ' No and Cancel both leave the pattern untouched.
        If MsgBox("Are you really sure you want to delete this " & Saved_listbox.SelectedItem & " Pattern?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub

        deletescale(Saved_listbox.SelectedItem, saved_scale, Saved_listbox, savedfile)

    End Sub

    ''' <summary>
    ''' Loads a saved pattern by name. It sets the pattern's key, restores note text and state for
    ''' all 138 frets (6 strings × 23 frets), then rebuilds FA2 and calls getsounds.
    ''' </summary>
    Public Sub loadpattern(ByVal Saved_listbox As ListBox, ByVal saved_scale(,) As String, ByVal Keylist As ComboBox, ByVal fretArray() As Label, ByVal FA2(,) As String, ByVal Vfretboard111xy(,,) As String, ByVal notecircle As Image, ByVal circleroot As Image, ByVal CircleCheckBox1 As CheckBox, ByVal rootnote_change As Action, ByVal getsounds As Action)
        Dim m As Integer = 1
        Dim d, i As Integer
        Dim v, n, k As Integer

        n = 2
        Dim scaletoload As String = Saved_listbox.Text
        '*************Change key*******************
        For x = 0 To 200
            ' All rows 0 to 200 are scanned, and the last row with a matching name wins. If no row
            ' matches, d keeps its default of 0 and row 0 is loaded.
            If saved_scale(x, 0) = scaletoload Then
                d = x
            End If
        Next


        ' The key must be set and rootnote_change run before the clearing loop below, because that
        ' loop keeps every fret whose text equals Keylist.Text.
        Keylist.Text = saved_scale(d, 1)
        rootnote_change()
        '*****************************************

        For x = 0 To 137

            If fretArray(x).Text <> Keylist.Text Then
                fretArray(x).Text = ""
            End If

            ' FA2 is zeroed for all 138 frets, so a fret not circled in the loaded pattern cannot
            ' keep a value from the previous board.
            FA2(x, 1) = 0
        Next
        '*************************
        k = 0
        ' Each saved row holds the name in column 0 and the key in column 1. From column 2 there
        ' is one pair per fret: note text, then state. Fret k uses columns 2+2k and 3+2k. For
        ' example, string 3, fret 5 is k = 2*23+5 = 51, at columns 104 and 105. The last fret, k =
        ' 137, ends at column 277.
        i = 2
        ' v counts strings from 1, and m counts frets from 0 to 22. k runs from 0 to 137 alongside
        ' them, so k = (v-1)*23 + m.
        For v = 1 To 6
            For m = 0 To 22
                ' Root frets are never overwritten from the saved row, so the root keeps the
                ' current key's letter.
                If fretArray(k).Text <> Keylist.Text Then
                    ' Note text is restored only for states "1" and "2". Any other state leaves
                    ' the fret blank, since it was cleared above.
                    If saved_scale(d, i + 1) = "2" Or saved_scale(d, i + 1) = "1" Then
                        fretArray(k).Text = saved_scale(d, i)
                    End If
                End If
                Vfretboard111xy(v, m, 1) = fretArray(k).Text
                Vfretboard111xy(v, m, 2) = saved_scale(d, i + 1)

                ' An empty saved state counts as "0". A "0" fret that still shows text, which can
                ' only be a root fret kept by the clearing loop, is promoted to "1", so a fret
                ' showing a note is never left at state 0.
                If Vfretboard111xy(v, m, 2) = "" Then Vfretboard111xy(v, m, 2) = "0"
                If Vfretboard111xy(v, m, 2) = "0" And fretArray(k).Text <> "" Then Vfretboard111xy(v, m, 2) = "1"

                ' Every state "2" fret gets notecircle, the root included. The root branch below
                ' replaces it with circleroot only when CircleCheckBox1 is checked; otherwise the
                ' root keeps notecircle and gets red text.
                If saved_scale(d, i + 1) = "2" Then
                    fretArray(k).Image = notecircle
                End If

                If fretArray(k).Text = Keylist.Text Then
                    If saved_scale(d, i + 1) = "2" Then
                        If CircleCheckBox1.Checked = True Then
                            fretArray(k).Image = circleroot
                            fretArray(k).ForeColor = Drawing.Color.Black
                        End If

                        If CircleCheckBox1.Checked = False Then
                            fretArray(k).ForeColor = Drawing.Color.Red

                        End If

                    End If

                End If
                i = i + 2
                k = k + 1

            Next

        Next

        ' This second pass copies the loaded states into FA2 for each string, whose frets start at
        ' indexes 0, 23, 46, 69, 92 and 115. State 2 becomes 1 and state 1 becomes 0. Blank frets
        ' keep the 0 set in the clearing loop.
        For x = 0 To 22
            If fretArray(x).Text <> "" Then

                ' The state is held as text such as "2", and VB converts it for the comparison
                ' with a number.
                If Vfretboard111xy(1, x, 2) = 1 Then
                    FA2(x, 1) = 0
                End If

                If Vfretboard111xy(1, x, 2) = 2 Then
                    FA2(x, 1) = 1
                End If
            End If

            If fretArray(x + 23).Text <> "" Then

                If Vfretboard111xy(2, x, 2) = 1 Then
                    FA2(x + 23, 1) = 0
                End If

                If Vfretboard111xy(2, x, 2) = 2 Then
                    FA2(x + 23, 1) = 1
                End If
            End If

            If fretArray(x + 46).Text <> "" Then

                If Vfretboard111xy(3, x, 2) = 1 Then
                    FA2(x + 46, 1) = 0
                End If

                If Vfretboard111xy(3, x, 2) = 2 Then
                    FA2(x + 46, 1) = 1
                End If
            End If

            If fretArray(x + 69).Text <> "" Then

                If Vfretboard111xy(4, x, 2) = 1 Then
                    FA2(x + 69, 1) = 0
                End If

                If Vfretboard111xy(4, x, 2) = 2 Then
                    FA2(x + 69, 1) = 1
                End If
            End If

            If fretArray(x + 92).Text <> "" Then

                If Vfretboard111xy(5, x, 2) = 1 Then
                    FA2(x + 92, 1) = 0
                End If

                If Vfretboard111xy(5, x, 2) = 2 Then
                    FA2(x + 92, 1) = 1
                End If
            End If

            If fretArray(x + 115).Text <> "" Then

                If Vfretboard111xy(6, x, 2) = 1 Then
                    FA2(x + 115, 1) = 0
                End If

                If Vfretboard111xy(6, x, 2) = 2 Then
                    FA2(x + 115, 1) = 1
                End If
            End If
        Next
        ' getsounds is called only after FA2 has been rebuilt from the loaded pattern.
        getsounds()
    End Sub

    Public Sub showsaved(ByVal SavedControl_button As Button, ByVal Saved_listbox As ListBox, ByVal Save_button As Button, ByVal Delete_button As Button, ByVal Saved_textbox As TextBox)
        ' The toggle state is read from the button's own caption, so the caption must start as
        ' exactly "View Saved Patterns". Any other text makes the first click take the hide
        ' branch.
        If SavedControl_button.Text = "View Saved Patterns" Then

            Saved_listbox.Visible = True
            Save_button.Visible = True
            Delete_button.Visible = True
            Saved_textbox.Visible = True
            SavedControl_button.Text = "Close Saved Patterns"

        Else
            SavedControl_button.Text = "View Saved Patterns"

            Saved_listbox.Visible = False
            Save_button.Visible = False
            Delete_button.Visible = False
            Saved_textbox.Visible = False

        End If

    End Sub

    Public Sub playpattern(ByVal Timer1 As Timer, ByVal PL1 As RadioButton, ByVal PL2 As RadioButton, ByVal PL3 As RadioButton, ByVal PL4 As RadioButton, ByVal PL5 As RadioButton, ByVal note_player() As Integer, ByVal Number_note As Integer, ByRef playing As Integer, ByRef upperscale As Boolean, ByVal notespeed As Integer, ByVal tempo As Integer, ByVal instrum As Integer, ByRef transpose As Integer, ByVal channel As Integer)

        ' A real entry is at least 40, so 0 here means no cell is marked.
        If note_player(0) <> 0 Then
            player1(Timer1, PL1, PL2, PL3, PL4, PL5, note_player, Number_note, playing, upperscale, notespeed, tempo, instrum, transpose, channel)
        End If
        If instrum = 4 Then
            transpose = -12
        End If
        If instrum = 5 Then
            transpose = -17
        End If
        If instrum = 6 Then
            transpose = -17
        End If


    End Sub

    Public Sub player1(ByVal Timer1 As Timer, ByVal PL1 As RadioButton, ByVal PL2 As RadioButton, ByVal PL3 As RadioButton, ByVal PL4 As RadioButton, ByVal PL5 As RadioButton, ByVal note_player() As Integer, ByVal Number_note As Integer, ByRef playing As Integer, ByRef upperscale As Boolean, ByVal notespeed As Integer, ByVal tempo As Integer, ByVal instrum As Integer, ByRef transpose As Integer, ByVal channel As Integer)
        Dim note As Integer


        ' update alarm interval
        Timer1.Interval = (notespeed / tempo) ' this value times 60 makes associated bpm
        note = 0
        ' Silences every key on channels 0 and 1 so notes from a previous run do not hang.
        Do
            Midi.Note_Off(1, note)
            Midi.Note_Off(0, note)
            note += 1
        Loop While note <= 127

        ' transpose is -12 for 4 strings and -17 for 5 or 6, and must be set before any Note_On
        ' below.
        If instrum = 4 Then
            transpose = -12
        End If
        If instrum = 5 Then
            transpose = -17
        End If
        If instrum = 6 Then
            transpose = -17
        End If

        If PL1.Checked Then
            ' All marked notes start at once; a Number_note of -1 skips the loop.
            For note = 0 To Number_note
                ' The sent pitch is the table value plus transpose less gatpitch; on a 4-string,
                ' index 0 gives 40 - 12 = 28 before gatpitch.
                Midi.Note_On(channel, note_player(note) + transpose - gatpitch, 127)
            Next
            ' This overrides the tempo interval set above.
            Timer1.Interval = 2000 ' play for 2 seconds
            Timer1.Enabled = True
        End If

        If PL2.Checked Then

            playing = 0

            ' Modes 2 and 4 start at the first list entry, modes 3 and 5 at the last; upperscale
            ' records the direction for modes 4 and 5.
            Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)

            Timer1.Enabled = True
        End If

        If PL3.Checked Then
            playing = Number_note

            Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)

            Timer1.Enabled = True
        End If

        If PL4.Checked Then
            playing = 0

            Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
            upperscale = True
            Timer1.Enabled = True
        End If

        If PL5.Checked Then
            playing = Number_note

            Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
            upperscale = False
            Timer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Timer1 runs one note at a time. Each tick stops it first and re-arms it only when another
    ''' note is due, so a pattern ends when no branch re-enables it.
    ''' </summary>
    Public Sub nextnote(ByVal Timer1 As Timer, ByVal PL1 As RadioButton, ByVal PL2 As RadioButton, ByVal PL3 As RadioButton, ByVal PL4 As RadioButton, ByVal PL5 As RadioButton, ByVal note_player() As Integer, ByVal Number_note As Integer, ByRef playing As Integer, ByRef upperscale As Boolean, ByVal notespeed As Integer, ByVal tempo As Integer, ByVal transpose As Integer, ByVal channel As Integer)
        Timer1.Enabled = False
        If PL1.Checked = True Then
            ' Runs from 0 to Number_note inclusive, so note_player needs at least Number_note + 1
            ' entries. playing stays within that range in every branch below.
            For i = 0 To Number_note
                Midi.Note_Off(channel, note_player(i) + transpose - gatpitch)
            Next
        End If
        If PL2.Checked = True Then
            Timer1.Enabled = False
            Midi.Note_Off(channel, note_player(playing) + transpose - gatpitch)
            If playing < Number_note Then
                playing += 1
                Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                ' "/" gives a Double, which is rounded into the Integer interval. For example,
                ' 60000 / 120 gives 500 ms. A zero tempo gives Infinity, and the conversion
                ' throws.
                Timer1.Interval = notespeed / tempo
                Timer1.Enabled = True
            End If
        End If
        If PL3.Checked = True Then
            Timer1.Enabled = False
            Midi.Note_Off(channel, note_player(playing) + transpose - gatpitch)
            If playing > 0 Then
                playing -= 1
                Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                Timer1.Interval = notespeed / tempo
                Timer1.Enabled = True
            End If
        End If
        If PL4.Checked = True Then
            Timer1.Enabled = False
            Midi.Note_Off(channel, note_player(playing) + transpose - gatpitch)
            ' Up-then-down: reaching the top note turns the direction down for good. The run stops
            ' at note 0.
            If playing = Number_note Then
                upperscale = False
            End If
            If upperscale = True Then
                If playing < Number_note Then
                    playing += 1
                    Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                    Timer1.Interval = notespeed / tempo
                    Timer1.Enabled = True
                End If
            Else
                If playing > 0 Then
                    playing -= 1
                    Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                    Timer1.Interval = notespeed / tempo
                    Timer1.Enabled = True
                End If
            End If
        End If
        If PL5.Checked = True Then
            Timer1.Enabled = False
            Midi.Note_Off(channel, note_player(playing) + transpose - gatpitch)
            ' Down-then-up: reaching note 0 turns the direction up. The run stops at the top note.
            If playing = 0 Then
                upperscale = True
            End If
            If upperscale = True Then
                If playing < Number_note Then
                    playing += 1
                    Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                    Timer1.Interval = notespeed / tempo
                    Timer1.Enabled = True
                End If
            Else
                If playing > 0 Then
                    playing -= 1
                    Midi.Note_On(channel, note_player(playing) + transpose - gatpitch, 127)
                    Timer1.Interval = notespeed / tempo
                    Timer1.Enabled = True
                End If
            End If
        End If
    End Sub

    Public Sub stopnotes(ByVal Timer1 As Timer, ByVal channel As Integer)

        Dim note As Integer

        note = 0
        Do
            ' Only channel, the channel player1 plays on, is silenced here.
            Midi.Note_Off(channel, note)
            note += 1
        Loop While note <= 127
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Each step halves the note length; any other item leaves notespeed unchanged.
    ''' </summary>
    Public Sub setnotespeed(ByVal Notespeed_list As ListBox, ByRef notespeed As Integer)
        If Notespeed_list.Text = "1/4 notes" Then
            notespeed = 60000 ' milliseconds for basenote 60bpm
        End If
        If Notespeed_list.Text = "1/8 notes" Then
            notespeed = 30000
        End If
        If Notespeed_list.Text = "1/16 notes" Then
            notespeed = 15000
        End If
        If Notespeed_list.Text = "1/32 notes" Then
            notespeed = 7500
        End If
    End Sub
End Module
