''' <summary>
''' State shared by SightReader Master, its options page, the theory tools and the note classes, and
''' the note-name routines. The chord and scale routines are in SightReader_Module.2.vb.
''' Note names are a letter, an accidental ("", "#", "b", "x" or "^") and an octave digit. Octaves
''' start on E (the guitar's names, which the theory tools' bass clef takes an octave down) and on B
''' on a bass fretboard, and a flat of that letter lies in the octave below: "E0" is the guitar's
''' open low E and "Eb0" the tone under "E1"; "B0" is the 5 string bass's low B, "E0" its open low
''' E and "Bb0" the tone under "B1".
''' </summary>
Partial Module SightReader_Module
    Public fretboardclick As Boolean
    Public bartieup As Boolean
    Public slasher As Boolean
    Public shownames As Boolean
    'Chord voicings: 0 name, 1-6 notes, 7-12 tones, 20-25 heights, 26/27 ledgers, 28-33 on line, 34/35 top/bottom, 36-41 accidentals, 43-48 notes with octave, 49/50 lowest/highest, 51 symbol
    Public VCL(500, 51) As String
    Public vclist As Integer
    Public PVCL(200, 16) As String
    Public peevclist As Integer = -1
    Public vcf(5, 15) As String
    Public allstencil(5, 17) As String
    Public stencilgraft(5, 11) As String
    Public cclist As Integer
    Public compchordslist(100, 1) As String
    'Rows of note groups to draw from: 0 group number, 1 rest chance, 2 group number
    Public availgroups(203, 2) As Integer
    Public avg As Integer
    Public availsel(95) As String
    Public avsel As Integer
    Public avglen(29) As Integer
    Public instrumentname As String = "Guitar"
    Public highnote As Integer
    Public newrange As Boolean
    Public optionstrue As Boolean
    Public stringout(5) As Boolean
    Public srfret, srfret1 As Integer
    Public vboard(5, 15) As String
    Public vfrets(95, 1) As String
    Public SRFretboardBMP As Bitmap
    'Note names of the loaded clef (0 name, 1 tone) and how many there are
    Public notevalues(200, 1) As String
    Public testrange As Integer
    Private clefstep As Integer = 11    'step of the middle stave line: B1 in treble, D0 in bass (D1 a bass's)
    Private clefletters As String = "EFGABCD"   'letters of an octave from the one it starts on
    Private clef0 As Integer = 40       'MIDI tone of octave 0's first note: E0 on guitar, B0 on bass
    Private keyaccs(6) As String        'accidental the key gives C, D, E, F, G, A and B

    ''' <summary>True for a flat of an octave's first letter, such as "Eb0", which lies under the next
    ''' octave's ("E1") and is drawn on its line.</summary>
    Private Function flatfirst(ByVal note As String) As Boolean
        Return Left(note, 1) = Left(clefletters, 1) And Mid(note, 2, 1) Like "[b^]"
    End Function

    Private Function notestep(ByVal note As String) As Integer
        Return Val(Right(note, 1)) * 7 + InStr(clefletters, Left(note, 1)) - 1 + If(flatfirst(note), 7, 0)
    End Function

    ''' <summary>MIDI tone of a note name, 0 for none.</summary>
    Public Function notetone(ByVal note As String) As Integer
        If note = "" Then Return 0
        notetone = clef0 + Val(Right(note, 1)) * 12 + (InStr("C D EF G A B", Left(note, 1)) - InStr("C D EF G A B", Left(clefletters, 1)) + 12) Mod 12
        Select Case Mid(note, 2, Len(note) - 2)
            Case "#" : notetone += 1
            Case "x" : notetone += 2
            Case "b" : notetone -= 1
            Case "^" : notetone -= 2
        End Select
        If flatfirst(note) Then notetone += 12
    End Function

    ''' <summary>y of the note glyph on the stave: 77 is the middle line, 6 pixels a step.</summary>
    Public Function noteheight(ByVal note As String) As Integer
        If note = "" Then Return 0
        Return 77 - (notestep(note) - clefstep) * 6
    End Function

    ''' <summary>y of the ledger glyph nearest the note outside the stave, 0 inside it.</summary>
    Public Function noteledger(ByVal note As String) As Integer
        Dim s As Integer = notestep(note) - clefstep
        If note = "" Or Math.Abs(s) < 6 Then Return 0
        Return 77 - (s - s Mod 2) * 6
    End Function

    Public Function noteonline(ByVal note As String) As Boolean
        Return (notestep(note) - clefstep) Mod 2 = 0
    End Function

    ''' <summary>Loads the treble note names that the guitar fretboard shows.</summary>
    Public Sub get_notenames()
        loadnotenames("Notenames.swc", "EFGABCD", 11, 40)
    End Sub

    ''' <summary>Loads the bass-clef note names: the guitar's an octave down, or those of the bass
    ''' fretboard named (such as "5 String Bass") with tones lift above its pitch, as SightReader
    ''' Master lowers its bass tones by 20.</summary>
    Public Sub get_bassnotenames(Optional ByVal bass As String = "", Optional ByVal lift As Integer = 0)
        If bass = "" Then
            loadnotenames("Notenames.swc", "EFGABCD", 6, 28)
        Else
            loadnotenames("Bass" & Left(bass, 1) & "Notenames.swc", "BCDEFGA", 9, 23 + lift)
        End If
    End Sub

    Private Sub loadnotenames(ByVal file As String, ByVal letters As String, ByVal middlestep As Integer, ByVal tone0 As Integer)
        Dim n As String = ""
        Dim f As Integer = FreeFile()
        clefletters = letters
        clefstep = middlestep
        clef0 = tone0
        testrange = 0
        For i = 0 To 200
            notevalues(i, 0) = ""
            notevalues(i, 1) = ""
        Next
        FileOpen(f, Fappdata & "\data\" & file, OpenMode.Input)
        Do Until EOF(f)
            Input(f, n)
            For i = 0 To testrange - 1
                If notevalues(i, 0) = n Then n = ""
            Next
            If n <> "" And n <> "-" Then
                notevalues(testrange, 0) = n
                notevalues(testrange, 1) = notetone(n)
                testrange += 1
            End If
        Loop
        FileClose(f)
    End Sub

    ''' <summary>Sets the key signature that accidentalplug compares notes with, e.g. "Bb".</summary>
    Public Sub accidentalsetup(ByVal key As String)
        Dim n As Integer = InStr("FCGDAEB", Left(key, 1)) - 2
        Dim s As Integer
        If Mid(key, 2, 1) = "#" Then n += 7
        If Mid(key, 2, 1) = "b" Then n -= 7
        For i = 0 To 6
            s = (n - i + 6) \ 7
            If n < 0 Then s = -((i - n) \ 7)
            keyaccs(InStr("CDEFGAB", Mid("FCGDAEB", i + 1, 1)) - 1) = Choose(s + 3, "^", "b", "", "#", "x")
        Next
    End Sub

    ''' <summary>Accidental to draw before a note such as "F#" in the key set up: "" when the key
    ''' gives it, "n" for a natural against the key, else the note's own.</summary>
    Public Function accidentalplug(ByVal note As String) As String
        If note = "" Then Return ""
        Dim a As String = Mid(note, 2).Trim("0123456789".ToCharArray)
        If a = keyaccs(InStr("CDEFGAB", Left(note, 1)) - 1) Then Return ""
        If a = "" Then Return "n"
        Return a
    End Function

    ''' <summary>Draws one music-font glyph in black and releases its font at once.</summary>
    Public Sub drawglyph(ByVal g As Graphics, ByVal s As String, ByVal family As String, ByVal size As Single, ByVal x As Single, ByVal y As Single)
        Using f As New Font(family, size)
            g.DrawString(s, f, Brushes.Black, x, y)
        End Using
    End Sub
End Module
