' Draws a beamed group of three notes, with any chords, ties, ledger lines, accidentals and note
' names, onto a PictureBox. Per-note state sits in arrays used at indexes 1 to 3 and is filled
' through the indexed properties before drawnote8_16_16 runs. The draw routine first picks one
' stem end shared by all three stems. It then draws each head, or hands the note to chorddraw,
' together with its stem and symbols, and finishes with a full beam over the group and a second
' beam over the last two notes. It reads and changes bartied and bartieup, so a tie across the
' barline depends on the order in which groups are drawn.
Partial Public Class note8_16_16
    Inherits Note
    ''' <summary>
    ''' Each per-note array is declared with upper bound 3, and the draw code only uses indexes 1 to
    ''' 3, so element 0 is never read there.
    ''' </summary>
    Private restflags(3) As Boolean
    Private grouped As Boolean
    Private accidentals(3) As String
    Private namesOfNotes(3) As String
    Private tl As Integer
    Private ledgerpos(3) As Integer
    Private topper(3) As Integer
    Private tieit(3) As String
    ''' <summary>
    ''' Holds each note's tie marker; the draw routine treats "T" as a tie to the following note.
    ''' </summary>
    Default Public Overloads Property Ties(ByVal index) As String
        Get
            Return tieit(index)
        End Get
        Set(ByVal value As String)
            tieit(index) = value
        End Set
    End Property
    ''' <summary>
    ''' A non-zero value is the vertical position of the ledger glyph; zero means no ledger line.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return ledgerpos(index)
        End Get
        Set(ByVal value As Integer)
            ledgerpos(index) = value
        End Set
    End Property
    Public Property resting(ByVal index) As Boolean
        Get
            Return restflags(index)
        End Get
        Set(ByVal value As Boolean)
            restflags(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Vertical pixel position of each note head, used as the reference for the stem, tie,
    ''' accidental and beam offsets.
    ''' </summary>
    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property
    Public Property accidental(ByVal index) As String
        Get
            Return accidentals(index)
        End Get
        Set(ByVal value As String)
            accidentals(index) = value
        End Set
    End Property
    Public Property grouping() As Boolean
        Get
            Return grouped
        End Get
        Set(ByVal value As Boolean)
            grouped = value
        End Set
    End Property
    Public Property notenames(ByVal index) As String
        Get
            Return namesOfNotes(index)
        End Get
        Set(ByVal value As String)
            namesOfNotes(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Works in a fixed order: find the shared stem end, draw any incoming barline tie, draw each
    ''' note, then draw both beams on top.
    ''' </summary>
    Sub drawnote8_16_16(ByVal nowbox As PictureBox)
        Dim currenthole(3) As Integer
        ' The tie arc width shift - length - 5 depends on this value; for example, shunt 100 and
        ' length 60 give an arc 35 pixels wide.
        Dim shift As Integer = shunt
        Dim n1 As Graphics = nowbox.CreateGraphics
        Dim UnTiedPen As New Pen(Color.Black, 1)
        Dim b As New Pen(Color.Black, 2)
        ' Head x positions are the start, middle and end of the group; xposition 100 and length 60
        ' give 100, 130 and 160.
        Dim Xxbase(3) As Integer
        Xxbase(1) = xposition
        Xxbase(2) = xposition + (length / 2)
        Xxbase(3) = xposition + length
        Dim t As Integer
        Dim tv As Integer
        ' Slashed notation always draws stems down and puts every head at height 77.
        If slasher = True Then
            Up = False
        End If
        ' With stems up, the beam sits at the highest point, which is the smallest Top value or
        ' chord top (VCL column 34). Starting from 1000 assumes every position is smaller than
        ' that.
        If Up = True Then
            tv = 1000
            For t = 1 To 3
                If Top(t) < tv Then
                    tv = Top(t)
                End If
                If chordactive(t) = True Then
                    If Val(VCL(chordvcl(t), 34)) < tv Then
                        tv = Val(VCL(chordvcl(t), 34))
                    End If
                End If
            Next
        Else
            ' With stems down, the beam sits at the lowest point, which is the largest Top value
            ' or chord bottom (VCL column 35).
            tv = 0
            For t = 1 To 3
                If slasher = True Then
                    Top(t) = 77
                End If
                If Top(t) > tv Then
                    tv = Top(t)
                End If
                If chordactive(t) = True Then
                    If Val(VCL(chordvcl(t), 35)) > tv Then
                        tv = Val(VCL(chordvcl(t), 35))
                    End If
                End If
            Next
        End If
        ' All three stems end at the same height, which keeps the beam level.
        For t = 1 To 3
            currenthole(t) = tv
        Next
        ' From here on tv holds half the group length, which the up-stem second beam uses as its
        ' start offset. The result is rounded on assignment, so a length of 61 gives 30.
        tv = length / 2
        tv = length / 2
        ' An arc entering from beyond the left edge continues a tie from the previous bar;
        ' bartieup chooses whether it curves above or below.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                n1.DrawArc(b, -50, Top(1) + 45, Xxbase(1) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                n1.DrawArc(b, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If
        Dim lg As Integer = length - 9
        For t = 1 To 3
            If slasher = True Then
                Top(t) = 77
            End If
            If slasher = True Then
                drawglyph(n1, "I", "gfn2", 19, Xxbase(t) + 5, Top(t) + 30)
            End If
            If chordactive(t) = False And slasher = False Then
                drawglyph(n1, "O", "gfn2", 38, Xxbase(t), Top(t))
            End If
            ' Chord notes are drawn by chorddraw, which receives the stem direction, x position,
            ' tie markers and VCL row.
            If chordactive(t) = True Then
                Dim ts As Object = New chorddraw
                ts.up = Up
                ts.chordxpos1 = Xxbase(t)
                ts.notetype = "O"
                ts.vab(1) = Ties(t, 1)
                ts.vab(2) = Ties(t, 2)
                ts.vab(3) = Ties(t, 3)
                ts.vab(4) = Ties(t, 4)
                ts.vab(5) = Ties(t, 5)
                ts.vab(6) = Ties(t, 6)
                ts.vclnumber = chordvcl(t)
                If t = 1 And bartotied = True Then
                    ts.CHbartotied = True
                End If
                ' A barline tie from the last chord note reaches toward x 440. For xposition 300
                ' and length 60, the distance is (140*2)-60-5 = 215. bartied is cleared so the tie
                ' is drawn only once.
                If t = 3 And bartied = True Then
                    ts.chordtie = True
                    ts.chtiedist = ((440 - xposition) * 2) - length - 5
                    bartied = False
                End If
                If Ties(t) = "T" Then
                    ts.chordtie = True
                    ts.chtiedist = (shift - length - 5)
                End If
                ts.drawChords(nowbox)
            End If
            ' Up stems start at the right side of the head (+20) and run up to the shared beam
            ' height.
            If Up = True Then
                n1.DrawLine(UnTiedPen, Xxbase(t) + 20, currenthole(t) + 5, Xxbase(t) + 20, Top(t) + 43)
                If Ties(1) = "T" And chordactive(1) = False Then
                    n1.DrawArc(b, Xxbase(1) + 16, Top(1) + 45, shift - length - 5, 20, 0, 180)
                End If
                If Ties(2) = "T" And chordactive(2) = False Then
                    n1.DrawArc(b, Xxbase(2) + 16, Top(2) + 45, shift - length - 5, 20, 0, 180)
                End If
                If Ties(3) = "T" And chordactive(3) = False Then
                    n1.DrawArc(b, Xxbase(3) + 16, Top(3) + 45, shift - length - 5, 20, 0, 180)
                End If
                ' A barline tie from a plain last note also records its direction in bartieup,
                ' which the incoming arc check at the top of this routine reads.
                If bartied = True And chordactive(3) = False Then
                    n1.DrawArc(b, Xxbase(3) + 16, Top(3) + 45, ((440 - xposition) * 2) - length - 5, 20, 0, 180)
                    bartieup = True
                End If
            Else
                ' Down stems start at the left side of the head (+8) and end 90 pixels below the
                ' shared height.
                n1.DrawLine(UnTiedPen, Xxbase(t) + 8, Top(t) + 48, Xxbase(t) + 8, currenthole(t) + 90)
                If Ties(1) = "T" And chordactive(1) = False Then
                    n1.DrawArc(b, Xxbase(1) + 17, Top(1) + 27, shift - length - 5, 20, 180, 180)
                End If
                If Ties(2) = "T" And chordactive(2) = False Then
                    n1.DrawArc(b, Xxbase(2) + 17, Top(2) + 27, shift - length - 7, 20, 180, 180)
                End If
                If Ties(3) = "T" And chordactive(3) = False Then
                    n1.DrawArc(b, Xxbase(3) + 17, Top(3) + 27, shift - length - 7, 20, 180, 180)
                End If
                If bartied = True And chordactive(3) = False Then
                    n1.DrawArc(b, Xxbase(3) + 17, Top(3) + 27, ((440 - xposition) * 2) - length - 7, 20, 180, 180)
                    bartieup = False
                End If
            End If
            ' Slashed notation never draws ledger lines.
            If ledgermore(t) <> 0 And slasher = False Then
                drawglyph(n1, "=", "gfn2", 36.25, Xxbase(t) - 3, ledgermore(t))
            End If
            If accidental(t) = "n" Then
                drawglyph(n1, "&", "gfn2", 32, Xxbase(t) - 10, Top(t) + 25)
            End If
            If accidental(t) = "#" Then
                drawglyph(n1, "$", "gfn2", 32, Xxbase(t) - 10, Top(t) + 25)
            End If
            If accidental(t) = "b" Then
                drawglyph(n1, "%", "gfn2", 32, Xxbase(t) - 10, Top(t) + 25)
            End If
            If accidental(t) = "^" Then
                drawglyph(n1, "^", "freak", 20, Xxbase(t) - 13, Top(t) + 25)
            End If
            If accidental(t) = "x" Then
                drawglyph(n1, "x", "gfn2", 25, Xxbase(t) - 10, Top(t) + 24)
            End If
            ' Names are drawn at a fixed height of 220, below the staff, and only for plain notes
            ' that are not rests.
            If shownames = True Then
                If chordactive(t) = False Then
                    If resting(t) = False Then
                        drawglyph(n1, notenames(t), "freak", 10, Xxbase(t) + 5, 220)
                    End If
                End If
            End If
        Next
        UnTiedPen.Dispose()
        ' Both beams use a 6-pixel pen, drawn after the stems so they cover the stem ends.
        UnTiedPen = New Pen(Color.Black, 6)
        If Up = True Then
            n1.DrawLine(UnTiedPen, Xxbase(1) + 20, currenthole(1) + 5, Xxbase(3) + 20, currenthole(3) + 5)
        End If
        If Up = False Then
            n1.DrawLine(UnTiedPen, Xxbase(1) + 8, currenthole(1) + 90, Xxbase(3) + 8, currenthole(3) + 90)
        End If
        If Up = True Then
            ' The second beam starts half a length in, which puts it at the middle note's stem
            ' (100 + 20 + 30 = 150 = Xxbase(2) + 20) and leaves the first note with a single beam.
            n1.DrawLine(UnTiedPen, Xxbase(1) + 20 + tv, currenthole(1) + 12, Xxbase(3) + 20, currenthole(3) + 12)
        End If
        If Up = False Then
            ' The down-stem second beam sits 7 pixels above the main beam (83 against 90) and
            ' starts at the middle note's stem.
            n1.DrawLine(UnTiedPen, Xxbase(2) + 8, currenthole(1) + 83, Xxbase(3) + 8, currenthole(3) + 83)
        End If
        UnTiedPen.Dispose()
        b.Dispose()
        n1.Dispose()
    End Sub
End Class
