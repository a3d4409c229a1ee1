''' <summary>
''' What the guitar Invertor and the BassInvertor share: playing the marked frets (Play, Timer1 and
''' Stop) and the saved patterns. A form's board is fretArray, six strings of 23 frets (string s,
''' fret n at 23 * (s - 1) + n); its grid holds the text of string s, fret n in (s, n, 1) and its
''' state in (s, n, 2): 0 blank, 1 shown, 2 marked; its marks hold 1 in (k, 1) for a marked fret k.
''' </summary>
Module Invertor_Module
    ''' <summary>
    ''' Lists the sounds of the marked frets in board order, string by string, into player (zeroed
    ''' first, so player(0) = 0 means nothing is marked) and returns the last index filled, -1 for
    ''' none.
    ''' </summary>
    Public Function marknotes(ByVal marks(,) As String, ByVal sounds() As Integer, ByVal player() As Integer) As Integer
        Dim last As Integer = -1
        For k = 0 To 137
            player(k) = 0
        Next
        For k = 0 To 137
            If marks(k, 1) = "1" Then
                last += 1
                player(last) = sounds(k)
            End If
        Next
        Return last
    End Function

    ''' <summary>
    ''' The play choice PL1 to PL5 as 1 to 5: 1 the notes at once as a chord inversion, 2
    ''' ascending, 3 descending, 4 up then down, 5 down then up.
    ''' </summary>
    Public Function playmode(ByVal ParamArray PL() As RadioButton) As Integer
        Return Array.FindIndex(PL, Function(p) p.Checked) + 1
    End Function

    ''' <summary>
    ''' The milliseconds a note of the chosen length ("1/4 notes" to "1/32 notes") lasts at 1 bpm,
    ''' to be divided by the tempo; any other text keeps ms.
    ''' </summary>
    Public Function notelength(ByVal text As String, ByVal ms As Integer) As Integer
        Dim i As Integer = Array.IndexOf({"1/4 notes", "1/8 notes", "1/16 notes", "1/32 notes"}, text)
        Return If(i < 0, ms, 60000 >> i)
    End Function

    ''' <summary>
    ''' Play: silences channel and sounds notes(0 to last) on it in mode (see playmode), each
    ''' shifted by transpose less gatpitch, then starts timer, whose ticks go to stepnotes: the chord
    ''' lasts 2 seconds, a run sounds one note every interval ms from its first note (2 and 4) or its
    ''' last (3 and 5). Nothing plays while notes(0) is 0 (no fret marked).
    ''' </summary>
    Public Sub playnotes(ByVal mode As Integer, ByVal channel As Integer, ByVal notes() As Integer, ByVal last As Integer, ByVal transpose As Integer, ByRef playing As Integer, ByRef upperscale As Boolean, ByVal timer As Timer, ByVal interval As Integer)
        If notes(0) = 0 Then Exit Sub
        stopnotes(channel, timer)
        timer.Interval = interval
        If mode = 1 Then
            For i = 0 To last
                Midi.Note_On(channel, notes(i) + transpose - gatpitch, 127)
            Next
            timer.Interval = 2000
        Else
            playing = If(mode = 2 Or mode = 4, 0, last)
            upperscale = (mode = 4)
            Midi.Note_On(channel, notes(playing) + transpose - gatpitch, 127)
        End If
        timer.Enabled = True
    End Sub

    ''' <summary>
    ''' A tick of the play timer: ends the chord, or ends the note playing and sounds the next of the
    ''' run, turning down at the last note (mode 4) or up at the first (mode 5). The timer runs on
    ''' only while a note sounds, so a run ends where no next note is due.
    ''' </summary>
    Public Sub stepnotes(ByVal mode As Integer, ByVal channel As Integer, ByVal notes() As Integer, ByVal last As Integer, ByVal transpose As Integer, ByRef playing As Integer, ByRef upperscale As Boolean, ByVal timer As Timer, ByVal interval As Integer)
        timer.Enabled = False
        If mode = 1 Then
            For i = 0 To last
                Midi.Note_Off(channel, notes(i) + transpose - gatpitch)
            Next
            Exit Sub
        End If
        Midi.Note_Off(channel, notes(playing) + transpose - gatpitch)
        If mode = 4 And playing = last Then upperscale = False
        If mode = 5 And playing = 0 Then upperscale = True
        If (mode = 2 Or (mode > 3 And upperscale)) And playing < last Then
            playing += 1
        ElseIf (mode = 3 Or (mode > 3 And Not upperscale)) And playing > 0 Then
            playing -= 1
        Else
            Exit Sub
        End If
        Midi.Note_On(channel, notes(playing) + transpose - gatpitch, 127)
        timer.Interval = interval
        timer.Enabled = True
    End Sub

    ''' <summary>
    ''' Stop: silences every note on channel and stops the play timer.
    ''' </summary>
    Public Sub stopnotes(ByVal channel As Integer, ByVal timer As Timer)
        For n = 0 To 127
            Midi.Note_Off(channel, n)
        Next
        timer.Enabled = False
    End Sub

    ''' <summary>
    ''' View Saved Patterns: shows the saved patterns' controls, or hides them again when button
    ''' reads "Close Saved Patterns"; the caption is the state.
    ''' </summary>
    Public Sub showsaved(ByVal button As Button, ByVal ParamArray shown() As Control)
        Dim opening As Boolean = button.Text = "View Saved Patterns"
        For Each c In shown
            c.Visible = opening
        Next
        button.Text = If(opening, "Close Saved Patterns", "View Saved Patterns")
    End Sub

    ''' <summary>
    ''' Reads the saved patterns of data\file into saved and lists their names in list. A pattern
    ''' is a row of 277 fields, as the Bass Invertor has always written them: name, key, then the
    ''' text and state of fret k in columns 2 + 2k and 3 + 2k (the last fret's state, column 277,
    ''' is not kept).
    ''' </summary>
    Public Sub readpatterns(ByVal saved(,) As String, ByVal list As ListBox, ByVal file As String)
        Dim f As Integer = FreeFile()
        Dim r As Integer = 0
        Array.Clear(saved, 0, saved.Length)
        list.Items.Clear()
        FileOpen(f, Fappdata & "\data\" & file, OpenMode.Input)
        Do Until EOF(f) Or r > 200
            For c = 0 To 276
                Input(f, saved(r, c))
            Next
            list.Items.Add(saved(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub

    ''' <summary>
    ''' Writes data\file again with every named row of saved but those named skip.
    ''' </summary>
    Public Sub writepatterns(ByVal saved(,) As String, ByVal skip As String, ByVal file As String)
        Dim f As Integer = FreeFile()
        FileOpen(f, Fappdata & "\data\" & file, OpenMode.Output)
        For r = 0 To 200
            If saved(r, 0) <> "" And saved(r, 0) <> skip Then
                For c = 0 To 276
                    Write(f, saved(r, c))
                Next
            End If
        Next
        FileClose(f)
    End Sub

    ''' <summary>
    ''' Save: refuses an empty name; otherwise stores the board's grid with key under the name in
    ''' namebox in the first row of saved without a name (a name saved again takes a second row),
    ''' writes data\file again and empties namebox.
    ''' </summary>
    Public Sub savepattern(ByVal saved(,) As String, ByVal namebox As TextBox, ByVal key As String, ByVal grid(,,) As String, ByVal file As String)
        If namebox.Text = "" Then
            MsgBox("Please Choose a name for your scale")
            Exit Sub
        End If
        Dim r As Integer = 0
        Do While saved(r, 0) <> ""
            r += 1
        Loop
        saved(r, 0) = namebox.Text
        saved(r, 1) = key
        For k = 0 To 137
            saved(r, 2 + 2 * k) = grid(k \ 23 + 1, k Mod 23, 1)
            saved(r, 3 + 2 * k) = grid(k \ 23 + 1, k Mod 23, 2)
        Next
        writepatterns(saved, "", file)
        namebox.Text = ""
    End Sub

    ''' <summary>
    ''' Delete: True once a pattern is chosen in list and the user answers Yes to deleting it; with
    ''' none chosen it says so.
    ''' </summary>
    Public Function deletechosen(ByVal list As ListBox) As Boolean
        If list.SelectedIndex = -1 Then
            MsgBox("You have to select a pattern from the list on the left to delete it")
            Return False
        End If
        Return MsgBox("Are you really sure you want to delete this " & list.SelectedItem & " Pattern?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes
    End Function

    ''' <summary>
    ''' The row of saved named name: the last when several are, row 0 when none is.
    ''' </summary>
    Public Function findpattern(ByVal saved(,) As String, ByVal name As String) As Integer
        For r = 0 To 200
            If saved(r, 0) = name Then findpattern = r
        Next
    End Function

    ''' <summary>
    ''' Puts row d of saved back on a board whose key (root key) is drawn: frets saved shown or
    ''' marked take their text back and the others but the roots are emptied; marked frets get
    ''' notecircle, a marked root circleroot when circle is on, else red text; grid and marks follow.
    ''' </summary>
    Public Sub loadpattern(ByVal saved(,) As String, ByVal d As Integer, ByVal key As String, ByVal fretArray() As Label, ByVal grid(,,) As String, ByVal marks(,) As String, ByVal circle As Boolean, ByVal notecircle As Image, ByVal circleroot As Image)
        For k = 0 To 137
            Dim state As String = saved(d, 3 + 2 * k)
            If fretArray(k).Text <> key Then
                fretArray(k).Text = If(state = "1" Or state = "2", saved(d, 2 + 2 * k), "")
            End If
            grid(k \ 23 + 1, k Mod 23, 1) = fretArray(k).Text
            ' A blank state counts as 0, and a fret still showing text (a kept root) as shown.
            grid(k \ 23 + 1, k Mod 23, 2) = If(state = "1" Or state = "2", state, If(fretArray(k).Text = "", "0", "1"))
            marks(k, 1) = If(state = "2" And fretArray(k).Text <> "", "1", "0")
            If state = "2" Then
                fretArray(k).Image = notecircle
                If fretArray(k).Text = key And circle Then
                    fretArray(k).Image = circleroot
                    fretArray(k).ForeColor = Color.Black
                ElseIf fretArray(k).Text = key Then
                    fretArray(k).ForeColor = Color.Red
                End If
            End If
        Next
    End Sub
End Module
