' Shared note-spelling helpers and global tables. Other code fills the public arrays with keys,
' scales, chords, a chromatic line and fretboard data; the functions here read keys and
' ChromaticLine, so both must be filled before Deduce_degree or Chord_degree runs. Notes are
' strings: a letter plus "#", "b", "x" or "^", where the equivalence tables treat "x" as a double
' sharp and "^" as a double flat (A^ = G, Gx = A). SameNote and enharmonic compare spellings, and
' swap_notes respells one. Deduce_degree turns a distance along ChromaticLine into a degree name,
' and Chord_degree goes back from a root and a degree to a note through keys. A network ping check
' and Win32 timer declarations finish the module.
Imports Seansvolknob
Imports System
Imports System.Deployment.Application
Imports System.IO.Ports
Imports System.Drawing
Imports System.Runtime.InteropServices
''' <summary>
''' Members of a Module are shared and reachable from all project code without qualification, so
''' every array here acts as global state.
''' </summary>
Module Module1
    Public regkey As Integer
    ''' <summary>
    ''' Declared with no type, so it holds Object.
    ''' </summary>
    Public PRN
    ''' <summary>
    ''' Per-user roaming application-data folder plus "\GFW\", with a trailing backslash so file
    ''' names can be appended directly.
    ''' </summary>
    Public Fappdata As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\GFW\"
    Public Fappdata1 As String = My.Application.Info.DirectoryPath 'application dir
    Public ptr As String
    Public qkey As String
    Public dgree As String
    ''' <summary>
    ''' With no type, these are three Object slots, indices 0 to 2.
    ''' </summary>
    Public vertionater(2)
    Public LAX As Boolean = True
    Public LAY As Boolean = True
    Public keynames(20) As String
    ''' <summary>
    ''' Bounds are inclusive, giving 21 rows by 10 columns. Chord_degree scans rows 1 to 20, matches
    ''' the root against column 1, and reads the column whose number is the degree's last digit.
    ''' </summary>
    Public keys(20, 9) As String 'NOTE major keys:0-chromatic letter name,1-Diatonic letter name, 2-Major 3,3-Major6,4-Major 7 5-Minor 3, 6- Minor 6, 7-Minor 7, 8- Degrees, 9- enharmonic equivalents
    Public addscalefretboardnotes(200) As String ''additional deduced notes on a scale-
    Public addchordfretboardnotes(200) As String ''additional deduced notes on a chord-
    ''' <summary>
    ''' 41 entries. Deduce_degree searches from index 1 upward and never reads index 0.
    ''' </summary>
    Public ChromaticLine(40) As String ''chromatic line-
    Public Vfretboard1(139) As Integer ''Values of notes - for function
    Public vfretboard1xy(6, 26, 3) As String ''Values of x,y + notes - for function
    Public scales(200, 16) As String ''scales- 0-Type, 1- key, 2- Chromatic line , 3- Length, 4- Notes, 5-Indexes
    Public chords(200, 16) As String 'chords-
    Public FA(280, 1) As String 'figured analysis
    Public Chordlist1(2, 200) As String 'List of chords- 0- Roman numerals, 1- Chord symbol 2- Chromatic Line
    Public chordlist2(200, 1, 15) As String 'List of chord notes and intervals- 0- chords, 1- intervals and notes, 2-length
    Public chordtones(20, 6) As Integer
    Public keysig(36, 15) As String ''
    ''' <summary>
    ''' 101 bitmap slots, indices 0 to 100.
    ''' </summary>
    Public WS(100) As Bitmap
    ''' <summary>
    ''' Starts at -1, below WS's first index of 0.
    ''' </summary>
    Public worksheetnu As Integer = -1
    ''' <summary>
    ''' Two integers per WS slot, over the same 0 to 100 index range.
    ''' </summary>
    Public WSdim(100, 1) As Integer
    Public chordchoicewindow As String = ""
    ''Deduce degree
    Function Deduce_degree(Chord0 As String, NoteA As String)
        ''A) deduce position
        Dim chordlocation As Integer = 0
        ' Returns the interval from Chord0 up to NoteA as a degree string. It first finds Chord0
        ' on ChromaticLine, then finds NoteA at a later position, and names the number of entries
        ' between them.
        Dim s As Integer = 0
        ''1) Deduce the position of the chord on the chromatic line
        Do While chordlocation = 0
            ' s is raised before the test, so index 0 is never examined. A name that never matches
            ' drives s past 40 and raises an index-out-of-range exception.
            s = s + 1
            If SameNote(ChromaticLine(s), Chord0) = "Y" Then chordlocation = s
        Loop
        ''2) Deduce the position of the Note on the chromatic line
        Dim notelocation As Integer = 0
        ' The search for the note starts just after the root, so the distance is always positive
        ' and always measured upward. A note spelled like the root itself is found only at a later
        ' entry.
        s = chordlocation
        Do While notelocation = 0
            s = s + 1
            If SameNote(ChromaticLine(s), NoteA) = "Y" Then notelocation = s
        Loop
        ''B) Deduce the relative degree:
        Deduce_degree = "1" 'default
        ' Each entry counts as one step. For example, a note found 7 entries after the root gives
        ' "5". A distance of 12 or more matches no case, so the default "1" stays.
        Select Case notelocation - chordlocation
            Case 1
                Deduce_degree = "b2"
            Case 2
                Deduce_degree = "2"
            Case 3
                Deduce_degree = "b3"
            Case 4
                Deduce_degree = "3"
            Case 5
                Deduce_degree = "4"
            Case 6
                Deduce_degree = "b5"
            Case 7
                Deduce_degree = "5"
            Case 8
                Deduce_degree = "#5"
            Case 9
                Deduce_degree = "6"
            Case 10
                Deduce_degree = "b7"
            Case 11
                Deduce_degree = "7"
        End Select
        ' Forces "#5" for this pair whatever distance was found.
        If Chord0 = "C" And NoteA = "Ab" Then Deduce_degree = "#5"
    End Function
    ''' <summary>
    ''' Returns the string "Y" or "N", not a Boolean. Identical strings match. Otherwise the match
    ''' comes from the table entry for note1.
    ''' </summary>
    Function SameNote(note1 As String, note2 As String)
        SameNote = "N"
        ' Only note1's case is consulted, so argument order matters for some pairs. ("Ex", "Gb")
        ' gives "Y", but ("Gb", "Ex") gives "N" because the "Gb" case lists only "F#".
        Select Case note1
            Case "A"
                If note2 = "Gx" Then SameNote = "Y"
                If note2 = "B^" Then SameNote = "Y"

            Case "A#"
                If note2 = "Bb" Then SameNote = "Y"

            Case "Ax"
                If note2 = "B" Then SameNote = "Y"

            Case "A^"
                If note2 = "G" Then SameNote = "Y"

            Case "Bb"
                If note2 = "A#" Then SameNote = "Y"

            Case "B"
                If note2 = "Cb" Then SameNote = "Y"
                If note2 = "Ax" Then SameNote = "Y"

            Case "B#"
                If note2 = "C" Then SameNote = "Y"
                If note2 = "D^" Then SameNote = "Y"

            Case "Bx"
                If note2 = "C#" Then SameNote = "Y"
                If note2 = "Db" Then SameNote = "Y"

            Case "B^"
                If note2 = "A" Then SameNote = "Y"

            Case "Cb"
                If note2 = "B" Then SameNote = "Y"
                If note2 = "Ax" Then SameNote = "Y"

            Case "C"
                If note2 = "D^" Then SameNote = "Y"
                If note2 = "B#" Then SameNote = "Y"

            Case "C#"
                If note2 = "Db" Then SameNote = "Y"

            Case "Cx"
                If note2 = "D" Then SameNote = "Y"

            Case "C^"
                If note2 = "Bb" Then SameNote = "Y"
                If note2 = "A#" Then SameNote = "Y"

            Case "Db"
                If note2 = "C#" Then SameNote = "Y"

            Case "D"
                If note2 = "E^" Then SameNote = "Y"
                If note2 = "Cx" Then SameNote = "Y"

            Case "D#"
                If note2 = "Eb" Then SameNote = "Y"
                If note2 = "F^" Then SameNote = "Y"

            Case "Dx"
                If note2 = "E" Then SameNote = "Y"

            Case "D^"
                If note2 = "C" Then SameNote = "Y"

            Case "Eb"
                If note2 = "D#" Then SameNote = "Y"
                If note2 = "F^" Then SameNote = "Y"

            Case "E"
                If note2 = "Fb" Then SameNote = "Y"
                If note2 = "Dx" Then SameNote = "Y"

            Case "E#"
                If note2 = "F" Then SameNote = "Y"
                If note2 = "G^" Then SameNote = "Y"

            Case "Ex"
                If note2 = "F#" Then SameNote = "Y"
                If note2 = "Gb" Then SameNote = "Y"

            Case "E^"
                If note2 = "D" Then SameNote = "Y"

            Case "Fb"
                If note2 = "E" Then SameNote = "Y"
                If note2 = "Dx" Then SameNote = "Y"

            Case "F"
                If note2 = "G^" Then SameNote = "Y"
                If note2 = "E#" Then SameNote = "Y"

            Case "F#"
                If note2 = "Gb" Then SameNote = "Y"
                If note2 = "Ex" Then SameNote = "Y"

            Case "Fx"
                If note2 = "G" Then SameNote = "Y"

            Case "F^"
                If note2 = "Eb" Then SameNote = "Y"
                If note2 = "D#" Then SameNote = "Y"

            Case "Gb"
                If note2 = "F#" Then SameNote = "Y"

            Case "G"
                If note2 = "A^" Then SameNote = "Y"
                If note2 = "Fx" Then SameNote = "Y"

            Case "G#"
                If note2 = "Ab" Then SameNote = "Y"

            Case "Gx"
                If note2 = "A" Then SameNote = "Y"

            Case "G^"
                If note2 = "F" Then SameNote = "Y"

            Case "Ab"
                If note2 = "G#" Then SameNote = "Y"

        End Select
        ' Identical spellings always match, including names absent from the table above.
        If note1 = note2 Then SameNote = "Y"
    End Function
    ''Chord degree
    Function Chord_degree(Chord0 As String, degree0 As String, EnHarm As String)
        '1. Deduce the key of the chord
        Dim keys As Integer = 1
        ' A local Integer named keys shadows the module array, so the array is reached as
        ' Module1.keys. If no row matches, key stays at its default of 0 and row 0 is read.
        Dim key As Integer
        Do Until keys > 20
            ''1. find the key of the chord
            If EnHarm = "N" Then
                ' When EnHarm is "N", the root matches any equivalent spelling through SameNote;
                ' otherwise only the exact string matches.
                If SameNote(Module1.keys(keys, 1), Chord0) = "Y" Then
                    key = keys
                    Exit Do
                End If
            Else
                If Module1.keys(keys, 1) = Chord0 Then
                    key = keys
                    Exit Do
                End If
            End If
            keys = keys + 1
        Loop
        'Check degree number - compound degrees and double flat
        Dim degree00 As String
        degree00 = degree0
        ' Compound degrees 9 to 14 fold down by an octave and keep their accidental, so "#11"
        ' becomes "#4". "bb7" becomes "6" with no accidental. Any other value passes through
        ' unchanged.
        Select Case degree00
            Case "b9"
                degree0 = "b2"
            Case "9"
                degree0 = "2"
            Case "#9"
                degree0 = "#2"
            Case "b10"
                degree0 = "b3"
            Case "10"
                degree0 = "3"
            Case "#10"
                degree0 = "#3"
            Case "b11"
                degree0 = "b4"
            Case "11"
                degree0 = "4"
            Case "#11"
                degree0 = "#4"
            Case "b12"
                degree0 = "b5"
            Case "12"
                degree0 = "5"
            Case "#12"
                degree0 = "#5"
            Case "b13"
                degree0 = "b6"
            Case "13"
                degree0 = "6"
            Case "#13"
                degree0 = "#6"
            Case "b14"
                degree0 = "b7"
            Case "14"
                degree0 = "7"
            Case "#14"
                degree0 = "#7"
            Case "bb7"
                degree0 = "6"
        End Select
        '2.the basic note letter - 
        Chord_degree = Module1.keys(key, Val(Right(degree0, 1)))
        ''a. Add sharp or flat to the note
        If Left(degree0, 1) = "b" = False And Left(degree0, 1) = "#" = False Then
        ElseIf Left(degree0, 1) = "b" And Len(Chord_degree) = 1 Then
            ' The note read from keys is at column Val(last digit of degree0), so "b7" reads
            ' column 7. A degree with no leading "b" or "#" keeps that note as read. A
            ' single-letter note just takes the degree's accidental.
            Chord_degree = Chord_degree & "b"
        ElseIf Left(degree0, 1) = "#" And Len(Chord_degree) = 1 Then
            Chord_degree = Chord_degree & "#"
        ElseIf Left(degree0, 1) = "#" And Len(Chord_degree) = 2 Then
            ' A raised degree on an already altered note steps one accidental up: "#" to "x", "b"
            ' to natural, "^" to "b". For example, "#5" on a column holding "F#" yields "Fx".
            If Right(Chord_degree, 1) = "#" Then
                Chord_degree = Left(Chord_degree, 1) & "x"
            ElseIf Right(Chord_degree, 1) = "b" Then
                Chord_degree = Left(Chord_degree, 1)
            ElseIf Right(Chord_degree, 1) = "^" Then
                Chord_degree = Left(Chord_degree, 1) & "b"
            End If
        ElseIf Left(degree0, 1) = "b" And Len(Chord_degree) = 2 Then
            ' A lowered degree steps one accidental down: "b" to "^", "#" to natural, "x" to "#".
            ' For example, "b3" on a column holding "F#" yields "F".
            If Right(Chord_degree, 1) = "b" Then
                Chord_degree = Left(Chord_degree, 1) & "^"
            ElseIf Right(Chord_degree, 1) = "#" Then
                Chord_degree = Left(Chord_degree, 1)
            ElseIf Right(Chord_degree, 1) = "x" Then
                Chord_degree = Left(Chord_degree, 1) & "#"
            Else
            End If
        Else
        End If
        'enharmonic
        If EnHarm = "N" Then
            ' With EnHarm "N", double accidentals and E#, B#, Fb, Cb are respelled to the nearest
            ' common name, so "Ex" becomes "F#" and "C^" becomes "Bb". Otherwise the theoretical
            ' spelling is returned.
            Select Case Chord_degree
                Case "C^"
                    Chord_degree = "Bb"
                Case "Cx"
                    Chord_degree = "D"
                Case "D^"
                    Chord_degree = "C"
                Case "Dx"
                    Chord_degree = "E"
                Case "E^"
                    Chord_degree = "D"
                Case "Ex"
                    Chord_degree = "F#"
                Case "F^"
                    Chord_degree = "Eb"
                Case "Fx"
                    Chord_degree = "G"
                Case "G^"
                    Chord_degree = "F"
                Case "Gx"
                    Chord_degree = "A"
                Case "A^"
                    Chord_degree = "G"
                Case "Ax"
                    Chord_degree = "B"
                Case "B^"
                    Chord_degree = "A"
                Case "Bx"
                    Chord_degree = "C#"
                Case "E#"
                    Chord_degree = "F"
                Case "B#"
                    Chord_degree = "C"
                Case "Fb"
                    Chord_degree = "E"
                Case "Cb"
                    Chord_degree = "B"
            End Select
        End If
    End Function
    ''' <summary>
    ''' Respells a note toward flats when accidental1 is "b", or toward sharps when it is "#". For
    ''' example, ("C#", "b") gives "Db" and ("Ab", "#") gives "G#". Unlisted notes, or any other
    ''' accidental, return note1 unchanged.
    ''' </summary>
    Function swap_notes(note1 As String, accidental1 As String)
        swap_notes = ""
        If accidental1 = "b" Then
            Select Case note1
                Case "A#"
                    swap_notes = "Bb"
                Case "B#"
                    swap_notes = "C"
                Case "C#"
                    swap_notes = "Db"
                Case "D#"
                    swap_notes = "Eb"
                Case "E#"
                    swap_notes = "F"
                Case "F#"
                    swap_notes = "Gb"
                Case "G#"
                    swap_notes = "Ab"
                ' Double sharps respell to the pitch one whole step above the letter, so "Bx"
                ' becomes "Db".
                Case "Ax"
                    swap_notes = "B"
                Case "Bx"
                    swap_notes = "Db"
                Case "Cx"
                    swap_notes = "D"
                Case "Dx"
                    swap_notes = "E"
                Case "Ex"
                    swap_notes = "Gb"
                Case "Fx"
                    swap_notes = "G"
                Case "Gx"
                    swap_notes = "A"
            End Select
        End If
        If accidental1 = "#" Then
            Select Case note1
                Case "Bb"
                    swap_notes = "A#"
                Case "C"
                    swap_notes = "B#"
                Case "Db"
                    swap_notes = "C#"
                Case "Eb"
                    swap_notes = "D#"
                Case "F"
                    swap_notes = "E#"
                Case "Gb"
                    swap_notes = "F#"
                Case "Ab"
                    swap_notes = "G#"
                ' Double flats respell to a sharp-side or natural name, so "C^" becomes "A#".
                Case "A^"
                    swap_notes = "G"
                Case "B^"
                    swap_notes = "A"
                Case "C^"
                    swap_notes = "A#"
                Case "D^"
                    swap_notes = "C"
                Case "E^"
                    swap_notes = "D"
                Case "F^"
                    swap_notes = "D#"
                Case "G^"
                    swap_notes = "F"
            End Select
        End If
        ' An empty result means no table entry applied, which makes the function a pass-through
        ' for natural and unlisted spellings.
        If swap_notes = "" Then swap_notes = note1
    End Function
    ''' <summary>
    ''' Returns the string "True" or "False". The first table is keyed by note1 and the second by
    ''' note2, and either can only set "True", so the test works in both argument orders. Unlike
    ''' SameNote, there is no general identity check: ("Gx", "Gx") gives "False" because neither
    ''' table has a "Gx" case.
    ''' </summary>
    Function enharmonic(note1 As String, note2 As String)
        enharmonic = "False"
        Select Case note1
            Case "A"
                If note2 = "A" Then enharmonic = "True"
                If note2 = "B^" Then enharmonic = "True"
                If note2 = "Gx" Then enharmonic = "True"
            Case "B"
                If note2 = "B" Then enharmonic = "True"
                If note2 = "Cb" Then enharmonic = "True"
                If note2 = "Ax" Then enharmonic = "True"
            Case "C"
                If note2 = "C" Then enharmonic = "True"
                If note2 = "B#" Then enharmonic = "True"
                If note2 = "D^" Then enharmonic = "True"
            Case "D"
                If note2 = "D" Then enharmonic = "True"
                If note2 = "E^" Then enharmonic = "True"
                If note2 = "Cx" Then enharmonic = "True"
            Case "E"
                If note2 = "E" Then enharmonic = "True"
                If note2 = "Fb" Then enharmonic = "True"
                If note2 = "Dx" Then enharmonic = "True"
            Case "F"
                If note2 = "F" Then enharmonic = "True"
                If note2 = "G^" Then enharmonic = "True"
            Case "G"
                If note2 = "G" Then enharmonic = "True"
                If note2 = "A^" Then enharmonic = "True"
                If note2 = "Fx" Then enharmonic = "True"
            Case "A#"
                If note2 = "A#" Then enharmonic = "True"
                If note2 = "Bb" Then enharmonic = "True"
            Case "B#"
                If note2 = "B#" Then enharmonic = "True"
                If note2 = "C" Then enharmonic = "True"
            Case "C#"
                If note2 = "C#" Then enharmonic = "True"
                If note2 = "Db" Then enharmonic = "True"
            Case "D#"
                If note2 = "D#" Then enharmonic = "True"
                If note2 = "Eb" Then enharmonic = "True"
            Case "E#"
                If note2 = "F" Then enharmonic = "True"
                If note2 = "G^" Then enharmonic = "True"
                If note2 = "E#" Then enharmonic = "True"
            Case "F#"
                If note2 = "F#" Then enharmonic = "True"
                If note2 = "Gb" Then enharmonic = "True"
            Case "G#"
                If note2 = "G#" Then enharmonic = "True"
                If note2 = "Ab" Then enharmonic = "True"
            Case "Ab"
                If note2 = "Ab" Then enharmonic = "True"
                If note2 = "G#" Then enharmonic = "True"
            Case "Bb"
                If note2 = "Bb" Then enharmonic = "True"
                If note2 = "A#" Then enharmonic = "True"
            Case "Cb"
                If note2 = "Cb" Then enharmonic = "True"
                If note2 = "B" Then enharmonic = "True"
                If note2 = "Ax" Then enharmonic = "True"
            Case "Db"
                If note2 = "Db" Then enharmonic = "True"
                If note2 = "C#" Then enharmonic = "True"
            Case "Eb"
                If note2 = "Eb" Then enharmonic = "True"
                If note2 = "D#" Then enharmonic = "True"
            Case "Fb"
                If note2 = "Fb" Then enharmonic = "True"
                If note2 = "E" Then enharmonic = "True"
                If note2 = "Dx" Then enharmonic = "True"
            Case "Gb"
                If note2 = "Gb" Then enharmonic = "True"
                If note2 = "F#" Then enharmonic = "True"
        End Select
        ''another switch
        Select Case note2
            Case "A"
                If note1 = "A" Then enharmonic = "True"
                If note1 = "B^" Then enharmonic = "True"
                If note1 = "Gx" Then enharmonic = "True"
            Case "B"
                If note1 = "B" Then enharmonic = "True"
                If note1 = "Cb" Then enharmonic = "True"
                If note1 = "Ax" Then enharmonic = "True"
            Case "C"
                If note1 = "C" Then enharmonic = "True"
                If note1 = "B#" Then enharmonic = "True"
                If note1 = "D^" Then enharmonic = "True"
            Case "D"
                If note1 = "D" Then enharmonic = "True"
                If note1 = "E^" Then enharmonic = "True"
                If note1 = "Cx" Then enharmonic = "True"
            Case "E"
                If note1 = "E" Then enharmonic = "True"
                If note1 = "Fb" Then enharmonic = "True"
                If note1 = "Dx" Then enharmonic = "True"
            Case "F"
                If note1 = "F" Then enharmonic = "True"
                If note1 = "G^" Then enharmonic = "True"
            Case "G"
                If note1 = "G" Then enharmonic = "True"
                If note1 = "A^" Then enharmonic = "True"
                If note1 = "Fx" Then enharmonic = "True"
            Case "A#"
                If note1 = "A#" Then enharmonic = "True"
                If note1 = "Bb" Then enharmonic = "True"
            Case "B#"
                If note1 = "B#" Then enharmonic = "True"
                If note1 = "C" Then enharmonic = "True"
            Case "C#"
                If note1 = "C#" Then enharmonic = "True"
                If note1 = "Db" Then enharmonic = "True"
            Case "D#"
                If note1 = "D#" Then enharmonic = "True"
                If note1 = "Eb" Then enharmonic = "True"
            Case "E#"
                If note1 = "F" Then enharmonic = "True"
                If note1 = "G^" Then enharmonic = "True"
                If note1 = "E#" Then enharmonic = "True"
            Case "F#"
                If note1 = "F#" Then enharmonic = "True"
                If note1 = "Gb" Then enharmonic = "True"
            Case "G#"
                If note1 = "G#" Then enharmonic = "True"
                If note1 = "Ab" Then enharmonic = "True"
            Case "Ab"
                If note1 = "Ab" Then enharmonic = "True"
                If note1 = "G#" Then enharmonic = "True"
            Case "Bb"
                If note1 = "Bb" Then enharmonic = "True"
                If note1 = "A#" Then enharmonic = "True"
            Case "Cb"
                If note1 = "Cb" Then enharmonic = "True"
                If note1 = "B" Then enharmonic = "True"
                If note1 = "Ax" Then enharmonic = "True"
            Case "Db"
                If note1 = "Db" Then enharmonic = "True"
                If note1 = "C#" Then enharmonic = "True"
            Case "Eb"
                If note1 = "Eb" Then enharmonic = "True"
                If note1 = "D#" Then enharmonic = "True"
            Case "Fb"
                If note1 = "Fb" Then enharmonic = "True"
                If note1 = "E" Then enharmonic = "True"
                If note1 = "Dx" Then enharmonic = "True"
            Case "Gb"
                If note1 = "Gb" Then enharmonic = "True"
                If note1 = "F#" Then enharmonic = "True"
        End Select
    End Function

    ''' <summary>
    ''' Pings the host named by the PingAddress setting. The True default is overwritten either way,
    ''' and any exception from the ping, such as no network or a bad host, yields False.
    ''' </summary>
    Function IsConnected() As Boolean
        'uses System.Net.NetworkInformation to check if internet connection available.
        IsConnected = True
        Try
            IsConnected = My.Computer.Network.Ping(My.Settings.PingAddress)
        Catch ex As Exception
            IsConnected = False
        End Try
    End Function

#Region "RealTimer"
    ''' <summary>
    ''' A private constructor stops instances from being created, so the class serves only as a
    ''' holder for the shared kernel32 declarations.
    ''' </summary>
    Public NotInheritable Class Win32
        ''' <summary>
        ''' Writes the current high-resolution tick count into Counter and returns nonzero on
        ''' success. An elapsed time in seconds is the difference of two counts divided by the
        ''' frequency.
        ''' </summary>
        Declare Auto Function QueryPerformanceCounter Lib "kernel32.dll" _
    (ByRef Counter As Long) As Integer
        ''' <summary>
        ''' Writes the counter's ticks per second into counter. That value is the divisor that turns
        ''' tick differences into seconds.
        ''' </summary>
        Declare Auto Function QueryPerformanceFrequency Lib "kernel32.dll" _
    (ByRef counter As Long) As Integer
        Private Sub New()
        End Sub
    End Class
#End Region

End Module
