''' <summary>
''' The chord and scale part of SightReader_Module: the tuning offset, note simplifying and the
''' key, scale and chord tables that the chord and scale tools read.
''' data\scale.txt holds, in Write's format, 20 key rows of 7 fields (root, then degrees 2 to 7 of
''' its major scale) and then one row a scale: name, note count, the degrees, the special (passing)
''' degree or "none", and a description. data\chord.txt holds one row a chord: name, note count,
''' the degrees and a description.
''' </summary>
Partial Module SightReader_Module
    ''' <summary>Semitones taken off every MIDI note: 1 when tuned down to Eb, else 0.</summary>
    Public gatpitch As Integer

    ''' <summary>Gives the usual name of a note spelled with a double accidental or as E#, B#, Fb or
    ''' Cb, for example "Fx" gives "G"; any other text comes back as it is.</summary>
    Public Function simplifynote(ByVal note As String) As String
        Select Case note
            Case "B#", "D^" : Return "C"
            Case "Bx" : Return "C#"
            Case "Cx", "E^" : Return "D"
            Case "F^" : Return "Eb"
            Case "Dx", "Fb" : Return "E"
            Case "E#", "G^" : Return "F"
            Case "Ex" : Return "F#"
            Case "Fx", "A^" : Return "G"
            Case "Gx", "B^" : Return "A"
            Case "C^" : Return "Bb"
            Case "Ax", "Cb" : Return "B"
        End Select
        Return note
    End Function

    ''' <summary>Writes rows 1 to the last named one of a scales or chords table to file f, each as its
    ''' name, note count, degrees and then extra more fields, leaving out row skip and writing newrow
    ''' after row after.</summary>
    Public Sub writetable(ByVal f As Integer, ByVal table(,) As String, ByVal extra As Integer, ByVal skip As Integer, ByVal after As Integer, ByVal newrow() As Object)
        For r = 1 To 200
            If table(r, 0) = "" Then Exit For
            Dim row(Val(table(r, 1)) + 1 + extra) As Object
            For c = 0 To row.Length - 1
                row(c) = table(r, c)
            Next
            If r <> skip Then WriteLine(f, row)
            If r = after Then WriteLine(f, newrow)
        Next
    End Sub

    ''' <summary>Lists the names in column 0 of a table (scales or chords) from row 1 until an empty name,
    ''' so list position n is row n + 1.</summary>
    Public Sub listnames(ByVal list As IList, ByVal table(,) As String)
        list.Clear()
        For r = 1 To 200
            If table(r, 0) = "" Then Exit For
            list.Add(table(r, 0))
        Next
    End Sub

    ''' <summary>Rebuilds the big lists that the tools search: keys and keynames (rows 1 to 20), scales
    ''' and chords (rows from 1, an empty name after the last) from the data files, and
    ''' ChromaticLine; a scale and a chord list box given get the names they do not list yet.</summary>
    Public Sub populate_scalelist(Optional ByVal scalebox As ListBox = Nothing, Optional ByVal chordbox As ListBox = Nothing)
        Dim f As Integer = FreeFile()
        Dim r As Integer
        For r = 1 To 40
            ChromaticLine(r) = Split("C C# D Eb E F F# G Ab A Bb B")((r - 1) Mod 12)
        Next
        Array.Clear(scales, 0, scales.Length)
        Array.Clear(chords, 0, chords.Length)
        FileOpen(f, Fappdata & "\data\scale.txt", OpenMode.Input)
        For r = 1 To 20
            For c = 1 To 7
                Input(f, keys(r, c))
            Next
            keynames(r) = keys(r, 1)
        Next
        r = 0
        Do Until EOF(f)
            r += 1
            Input(f, scales(r, 0))
            Input(f, scales(r, 1))
            For c = 2 To Val(scales(r, 1)) + 3
                Input(f, scales(r, c))
            Next
        Loop
        FileClose(f)
        FileOpen(f, Fappdata & "\data\chord.txt", OpenMode.Input)
        r = 0
        Do Until EOF(f)
            r += 1
            Input(f, chords(r, 0))
            Input(f, chords(r, 1))
            For c = 2 To Val(chords(r, 1)) + 2
                Input(f, chords(r, c))
            Next
        Loop
        FileClose(f)
        If scalebox Is Nothing Then Exit Sub
        For r = scalebox.Items.Count + 1 To 200
            If scales(r, 0) <> "" Then scalebox.Items.Add(scales(r, 0))
        Next
        For r = chordbox.Items.Count + 1 To 200
            If chords(r, 0) <> "" Then chordbox.Items.Add(chords(r, 0))
        Next
    End Sub
End Module
