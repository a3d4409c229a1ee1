' Draws a group of four equally spaced notes (or rests) onto a PictureBox, with a shared beam and
' a bracket marked "3" over notes two to four. The indexed properties fill per-note arrays (pitch
' top, ledger, accidental, name, tie, rest flag), and those must be set before drawCombination6
' runs. The draw method first finds one beam height for all stems, then draws each note's head or
' chord, stem, ties, ledger and accidental, and finally the beams and bracket. It also reads and
' changes members it does not declare, such as Up, bartied and bartieup, so bar-to-bar tie state
' carries over between calls.
Partial Public Class Combination6
    Inherits Note
    ''' <summary>
    ''' Each per-note array has slots 0 to 4, but only 1 to 4 are used, one per note of the group.
    ''' </summary>
    Dim rs(4) As Boolean
    Dim ac(4) As String
    Dim nn(4) As String
    ''' <summary>
    ''' Chooses the rest glyph drawn for resting notes: 1 and 2 each pick a glyph, and any other
    ''' value draws no rest.
    ''' </summary>
    Private tl As Integer
    Dim l(4) As Integer
    Dim topper(4) As Integer
    Dim ti(4) As String
    ''' <summary>
    ''' As the default member, ties(i) reads this array, and a value of "T" ties note i to the next
    ''' note.
    ''' </summary>
    Default Public Overloads Property Ties(ByVal index) As String
        Get
            Ties = ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property
    ''' <summary>
    ''' A non-zero value is the y position of a ledger-line glyph for that note, and zero means no
    ''' ledger line.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            ledgermore = l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property
    Public Property resting(ByVal index) As Boolean
        Get
            resting = rs(index)
        End Get
        Set(ByVal value As Boolean)
            rs(index) = value
        End Set
    End Property
    Public Property Tails() As Integer
        Get
            Tails = tl
        End Get
        Set(ByVal value As Integer)
            tl = value
        End Set
    End Property
    Public Property Top(ByVal index) As Integer
        Get
            Top = topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property
    Public Property accidental(ByVal index) As String
        Get
            accidental = ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property

    Public Property notenames(ByVal index) As String
        Get
            notenames = nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property
    Public Sub drawCombination6(ByVal nowbox As PictureBox)
        ' Keeps the value of shunt at entry, and every tie arc width is based on this copy.
        Dim shappen As Integer = shunt
        Dim noteTops(4) As Integer
        Dim g As Graphics = nowbox.CreateGraphics()
        Dim p1 As Pen = New Pen(Color.Black, 1)
        Dim p2 As Pen = New Pen(Color.Black, 2)
        ' Integer assignment rounds the fractional thirds, so for example xposition 100 and length
        ' 100 give x values of 100, 133, 167 and 200.
        Dim x(4) As Integer
        x(1) = xposition
        x(2) = xposition + length / 3
        x(3) = xposition + length / 3 * 2
        x(4) = xposition + length
        ' Slash notation always uses down stems.
        If slasher = True Then Up = False
        Dim temp As Integer ' position of where the highest magnitude would be , we need something that makes junk notes score right
        Dim i As Integer
        ' For up stems the beam sits at the smallest y, which is the highest point on screen,
        ' across all note tops and chord extremes (column 34). For example, tops 60, 45, 70 and 52
        ' give 45.
        If Up = True Then
            temp = 1000
            For i = 1 To 4
                If Top(i) < temp Then temp = Top(i)
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 34)) < temp Then temp = Val(VCL(chordvcl(i), 34))
                End If
            Next
        Else
            ' For down stems the largest y wins, using chord column 35. In slash mode each Top is
            ' first forced to 77, so temp is at least 77.
            temp = 0
            For i = 1 To 4
                If slasher = True Then Top(i) = 77
                If Top(i) > temp Then temp = Top(i)
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 35)) > temp Then temp = Val(VCL(chordvcl(i), 35))
                End If
            Next
        End If
        ' Every stem ends at the same height, which keeps the beam flat.
        For i = 1 To 4
            noteTops(i) = temp
        Next
        ' shunt is something that should be 12 bigger than end lines as far as tails are concerned
        Dim shunter As Integer = length + 12
        ' Draws a tie coming in from the previous bar, starting off the left edge at x -50.
        ' bartieup records which side the previous group's tie was drawn on. Chords are left to
        ' chorddraw through CHbartotied.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(p2, -50, Top(1) + 45, x(1) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(p2, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If
        For i = 1 To 4
            If slasher = True Then Top(i) = 77
            If resting(i) = False Then
                'here we draw the note as a slash first
                If slasher = True Then
                    DrawGlyph(g, "I", "gfn2", 19, x(i) + 5, Top(i) + 30)
                End If
                If chordactive(i) = False And slasher = False Then
                    DrawGlyph(g, "O", "gfn2", 38, x(i), Top(i))
                End If
                ' Chord notes are drawn by a late-bound chorddraw object, which gets the stem
                ' direction, the x position and six tie values for this note.
                If chordactive(i) = True Then
                    Dim chdr As Object
                    chdr = New chorddraw
                    chdr.up = Up
                    chdr.chordxpos1 = x(i)
                    chdr.notetype = "O"
                    chdr.vab(1) = ties(i, 1)
                    chdr.vab(2) = ties(i, 2)
                    chdr.vab(3) = ties(i, 3)
                    chdr.vab(4) = ties(i, 4)
                    chdr.vab(5) = ties(i, 5)
                    chdr.vab(6) = ties(i, 6)
                    chdr.vclnumber = chordvcl(i)
                    If i = 1 And bartotied = True Then chdr.CHbartotied = True
                    If i = 4 And bartied = True Then
                        chdr.chordtie = True
                        ' For example, xposition 300 and length 90 give (440-300)*2-90-5 = 185.
                        ' bartied is cleared so that the next bar is not tied again.
                        chdr.chtiedist = (440 - xposition) * 2 - length - 5
                        bartied = False
                    End If
                    If Ties(i) = "T" Then
                        chdr.chordtie = True
                        chdr.chtiedist = x(2) - x(1)
                        ' The last note's tie reaches past the group, so its width comes from
                        ' shunt instead of the note spacing.
                        If i = 4 Then chdr.chtiedist = shunt - length
                    End If
                    ' this call automatially fixes the x positions
                    chdr.drawChords(nowbox)
                End If
                ' Up stems run on the right of the head (x+20) from the beam height down to the
                ' head. Down stems run on the left (x+8) from the head to the beam.
                If Up = True Then
                    g.DrawLine(p1, x(i) + 20, noteTops(i) + 5, x(i) + 20, Top(i) + 43)
                    If ties(1) = "T" And chordactive(1) = False Then g.DrawArc(p2, x(1) + 16, Top(1) + 45, shappen - shunter, 20, 0, 180)
                    If ties(2) = "T" And chordactive(2) = False Then g.DrawArc(p2, x(2) + 16, Top(2) + 45, shappen - shunter, 20, 0, 180)
                    If ties(3) = "T" And chordactive(3) = False Then g.DrawArc(p2, x(3) + 16, Top(3) + 45, shappen - shunter, 20, 0, 180)
                    If ties(4) = "T" And chordactive(4) = False Then g.DrawArc(p2, x(4) + 16, Top(4) + 45, shappen - shunter, 20, 0, 180)
                    ' Records the tie side so that the next group's incoming arc at the top of
                    ' this method curves the same way.
                    If bartied = True And chordactive(4) = False Then
                        g.DrawArc(p2, x(4) + 16, Top(4) + 45, ((440 - xposition) * 2) - length - 5, 20, 0, 180)
                        bartieup = True
                    End If
                Else
                    g.DrawLine(p1, x(i) + 8, Top(i) + 48, x(i) + 8, noteTops(i) + 90)
                    If ties(1) = "T" And chordactive(1) = False Then g.DrawArc(p2, x(1) + 17, Top(1) + 27, shappen - shunter, 20, 180, 180)
                    If ties(2) = "T" And chordactive(2) = False Then g.DrawArc(p2, x(2) + 17, Top(2) + 27, shappen - shunter, 20, 180, 180)
                    If ties(3) = "T" And chordactive(3) = False Then g.DrawArc(p2, x(3) + 17, Top(3) + 27, shappen - shunter, 20, 180, 180)
                    If ties(4) = "T" And chordactive(4) = False Then g.DrawArc(p2, x(4) + 17, Top(4) + 27, shappen - shunter, 20, 180, 180)
                    If bartied = True And chordactive(4) = False Then
                        g.DrawArc(p2, x(4) + 17, Top(4) + 27, ((440 - xposition) * 2) - length - 7, 20, 180, 180)
                        bartieup = False
                    End If
                End If
                ' Ledger lines are left out in slash mode because the slash has no pitch.
                If ledgermore(i) <> 0 And slasher = False Then DrawGlyph(g, "=", "gfn2", 36.25, x(i) - 3, ledgermore(i))
                ' Each accidental code maps to a glyph: n, # and b use gfn2 symbols, "^" uses the
                ' freak font, and x uses a smaller gfn2 glyph.
                If accidental(i) = "n" Then DrawGlyph(g, "&", "gfn2", 32, x(i) - 10, Top(i) + 25)
                If accidental(i) = "#" Then DrawGlyph(g, "$", "gfn2", 32, x(i) - 10, Top(i) + 25)
                If accidental(i) = "b" Then DrawGlyph(g, "%", "gfn2", 32, x(i) - 10, Top(i) + 25)
                If accidental(i) = "^" Then DrawGlyph(g, "^", "freak", 20, x(i) - 13, Top(i) + 25)
                If accidental(i) = "x" Then DrawGlyph(g, "x", "gfn2", 25, x(i) - 10, Top(i) + 24)
                ' Note names print at a fixed y of 220, below the staff, and only for single
                ' non-chord notes.
                If shownames = True And chordactive(i) = False And resting(i) = False Then DrawGlyph(g, notenames(i), "freak", 10, x(i) + 5, 220)
            Else
                If Tails = 1 Then DrawGlyph(g, "S", "gfn2", 36, x(i), 101)
                If Tails = 2 Then DrawGlyph(g, "T", "gfn2", 36, x(i), 113)
            End If
        Next
        ' The 6-pixel beams are drawn next. The first spans notes 1 to 4. The second is 7 pixels
        ' inward (+12 against +5, or +83 against +90) and spans notes 2 to 4.
        p1.Dispose()
        p1 = New Pen(Color.Black, 6)
        If Up = True Then g.DrawLine(p1, x(1) + 20, noteTops(1) + 5, x(4) + 20, noteTops(4) + 5)
        If Up = False Then g.DrawLine(p1, x(1) + 8, noteTops(1) + 90, x(4) + 8, noteTops(4) + 90)
        If Up = True Then g.DrawLine(p1, x(2) + 20, noteTops(1) + 12, x(4) + 20, noteTops(4) + 12)
        If Up = False Then g.DrawLine(p1, x(2) + 8, noteTops(1) + 83, x(4) + 8, noteTops(4) + 83)
        p1.Dispose()
        p1 = New Pen(Color.Black, 1)
        ' The bracket over notes 2 to 4 leaves a gap near x(3) where the "3" is drawn, and it has
        ' short end hooks that turn toward the notes.
        If Up = True Then
            g.DrawLine(p1, x(2) + 20, noteTops(1) - 5, x(3) + 13, noteTops(3) - 5)
            g.DrawLine(p1, x(3) + 20 + 7, noteTops(1) - 5, x(4) + 20, noteTops(3) - 5)
            g.DrawLine(p1, x(2) + 20, noteTops(1) - 5, x(2) + 20, noteTops(3) - 1)
            g.DrawLine(p1, x(4) + 20, noteTops(1) - 5, x(4) + 20, noteTops(3) - 1)
            DrawGlyph(g, "3", "arial", 8, x(3) + 15, noteTops(4) - 13)
        Else
            g.DrawLine(p1, x(2) + 8, noteTops(1) + 100, x(3) + 3, noteTops(3) + 100)
            g.DrawLine(p1, x(3) + 13, noteTops(1) + 100, x(4) + 8, noteTops(3) + 100)
            g.DrawLine(p1, x(2) + 8, noteTops(1) + 100, x(2) + 8, noteTops(3) + 96)
            g.DrawLine(p1, x(4) + 8, noteTops(1) + 100, x(4) + 8, noteTops(3) + 96)
            DrawGlyph(g, "3", "arial", 8, x(3) + 5, noteTops(4) + 94)
        End If
        ' All pens and the Graphics object created in this method are disposed here.
        p1.Dispose()
        p2.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' A new Font is made for each glyph and is disposed by Using as soon as the string is drawn.
    ''' </summary>
    Private Sub DrawGlyph(ByVal g As Graphics, ByVal s As String, ByVal fontName As String, ByVal size As Single, ByVal px As Single, ByVal py As Single)
        Using f As New Font(fontName, size)
            g.DrawString(s, f, Brushes.Black, px, py)
        End Using
    End Sub
End Class
