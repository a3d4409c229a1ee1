' Draws a group of three notes as one beamed figure on a PictureBox, keeping per-note state (rest
' flag, accidental, name, ledger position, notehead top and tie mark) in arrays indexed 1 to 3.
' The indexed properties fill these arrays, and drawthree16_8_16 then reads them to place the
' notes at the start, middle and end of the duration's width. Stems are stretched to one shared
' height so the beams run level. A full beam joins all three stems, and a second short beam sits
' at each end. Chord notes are handed to a separate chorddraw object, which draws them itself.
Partial Public Class three16_8_16
    Inherits Note

    ''' <summary>
    ''' The four-slot arrays allow indices 0 to 3, but the drawing only reads slots 1 to 3, one per
    ''' note.
    ''' </summary>
    Private i1(3) As Boolean         'This array holds whether a note is resting or not
    Private gr As Boolean         'This variable holds whether notes are grouped together or not espicially for 1/16th notes beamed together
    Private ac(3) As String     'array that holds if a duration has an accidental
    Private nn(3) As String     ' array that holds the names of the notes
    Private tl As Integer         ' holds total length of 3-16/8-16 duration
    Private l(3) As Integer         ' array holding the position of the leger lines for each note
    Private topper(3) As Integer         'array that holds the top of duraton
    Private ti(3) As String     'array that holds whether a duration has a tie to the next duration

    ''' <summary>
    ''' As the default property, this makes Me(q) read ti(q). The value "T" there makes the draw
    ''' routine add a tie arc after note q. An index outside 0 to 3 throws.
    ''' </summary>
    Default Public Overloads Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property

    ''' <summary>
    ''' The stored value is used directly as the y coordinate of the ledger glyph, and 0 means the
    ''' note draws no ledger line.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property

    Public Property resting(ByVal index) As Boolean
        Get
            Return i1(index)
        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property
    ''' <summary>
    ''' This is the y coordinate of the notehead. When slasher is on, the draw routine overwrites it
    ''' with 77.
    ''' </summary>
    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Only "n", "#", "b", "^" and "x" produce a glyph, so any other value draws nothing.
    ''' </summary>
    Public Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property


    Public Property grouping() As Boolean
        Get
            Return gr
        End Get
        Set(ByVal value As Boolean)
            gr = value
        End Set
    End Property


    ''' <summary>
    ''' A name is drawn at the fixed y of 220, below the staff, and only when shownames is on.
    ''' </summary>
    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property

    ''' <summary>
    ''' The drawing goes straight onto a Graphics made from the PictureBox, so it is not kept when
    ''' the control repaints. mx, taken from shunt, sets the width of ties to the next duration.
    ''' </summary>
    Sub drawthree16_8_16(ByVal nowbox As Windows.Forms.PictureBox)
        Dim mx As Integer = shunt
        Dim z(3) As Integer
        Dim g As Graphics
        Dim i, q, n As Integer
        g = nowbox.CreateGraphics
        Dim p As Pen = New Pen(Color.Black, 1)
        Dim t As Pen = New Pen(Color.Black, 2)
        Dim x(3) As Integer
        ' The three notes are evenly spaced across the duration: with xposition 100 and length 60
        ' they sit at 100, 130 and 160.
        x(1) = xposition
        x(2) = (xposition + length / 2)
        x(3) = xposition + length
        'the above orders the varius notes


        If slasher = True Then Up = False 'for drawing slashes

        ' With stems up, the smallest y, the highest point on screen, becomes the common stem end.
        ' i starts at 1000 as a sentinel, and chord tops come from VCL column 34. For example,
        ' tops of 80, 70 and 90 give 70.
        If Up = True Then
            'the below sets the highest point for all the notes
            i = 1000
            For q = 1 To 3
                If Top(q) < i Then i = Top(q)
                If chordactive(q) Then
                    If Val(VCL(chordvcl(q), 34)) < i Then i = Val(VCL(chordvcl(q), 34))
                End If
            Next
        Else
            ' With stems down, the largest y wins, using column 35 for chords. Slashes are first
            ' forced to y 77.
            i = 0
            'the below sets the lowest point for all the notes
            For q = 1 To 3
                If slasher = True Then Top(q) = 77
                If Top(q) > i Then i = Top(q)
                If chordactive(q) Then
                    If Val(VCL(chordvcl(q), 35)) > i Then i = Val(VCL(chordvcl(q), 35))
                End If
            Next
        End If

        ' Giving every note the same end point makes the beams horizontal.
        For q = 1 To 3
            z(q) = i
        Next
        'resets the height of all the notes so they are all on the same line
        i = length / 3
        ' Once the line above has run, i holds length/3, the partial-beam length. This block draws
        ' the tie coming in from the previous bar, starting off the left edge at -50. The 0 to 180
        ' sweep is the lower half of the ellipse, used when bartieup is set; otherwise the upper
        ' half is drawn.
        If bartieup = True Then
            If bartotied = True Then
                If chordactive(1) = False Then
                    g.DrawArc(t, -50, Top(1) + 45, x(1) + 60, 20, 0, 180)
                End If
            End If
        End If

        If bartieup = False Then
            If bartotied = True Then
                If chordactive(1) = False Then
                    g.DrawArc(t, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
                End If
            End If
        End If
        n = length - 9

        For q = 1 To 3
            ' Slashes replace the notehead with the "I" glyph at a fixed height.
            If slasher = True Then Top(q) = 77
            If slasher = True Then
                Using f As New Font("gfn2", 19)
                    g.DrawString("I", f, Brushes.Black, x(q) + 5, Top(q) + 30)
                End Using
            End If

            If chordactive(q) = False And slasher = False Then
                Using f As New Font("gfn2", 38)
                    g.DrawString("O", f, Brushes.Black, x(q), Top(q))
                End Using
            End If
            ' Chord notes are drawn by a late-bound chorddraw, which gets the stem direction, x
            ' position, six values Me(q,1) to Me(q,6) and the VCL row.
            If chordactive(q) Then
                Dim chordfings As Object = New chorddraw
                chordfings.up = Up
                chordfings.chordxpos1 = x(q)
                chordfings.notetype = "O"
                chordfings.vab(1) = Me(q, 1)
                chordfings.vab(2) = Me(q, 2)
                chordfings.vab(3) = Me(q, 3)
                chordfings.vab(4) = Me(q, 4)
                chordfings.vab(5) = Me(q, 5)
                chordfings.vab(6) = Me(q, 6)
                chordfings.vclnumber = chordvcl(q)
                If q = 1 And bartotied = True Then
                    chordfings.CHbartotied = True
                End If
                ' For the last chord, the tie to the next bar reaches toward x 440. With xposition
                ' 300 and length 60 the width is (140*2)-60-5 = 215.
                If q = 3 And bartied = True Then
                    chordfings.chordtie = True
                    chordfings.chtiedist = ((440 - xposition) * 2) - length - 5
                    bartied = False   'if a bar is tied back we want to turn it off now
                End If
                If Me(q) = "T" Then
                    chordfings.chordtie = True
                    chordfings.chtiedist = mx - length - 5
                End If
                chordfings.drawChords(nowbox)

            End If


            ' Each stem runs from the shared end z(q)+5 down to the notehead, on the right side at
            ' x+20.
            If Up = True Then
                g.DrawLine(p, x(q) + 20, z(q) + 5, x(q) + 20, Top(q) + 43)
                If Me(1) = "T" And chordactive(1) = False Then g.DrawArc(t, x(1) + 16, Top(1) + 45, mx - length - 5, 20, 0, 180)
                If Me(2) = "T" And chordactive(2) = False Then g.DrawArc(t, x(2) + 16, Top(2) + 45, mx - length - 5, 20, 0, 180)
                If Me(3) = "T" And chordactive(3) = False Then g.DrawArc(t, x(3) + 16, Top(3) + 45, mx - length - 5, 20, 0, 180)
                ' This draws the tie to the next bar and records its direction in bartieup, the
                ' flag the incoming-tie step reads.
                If bartied = True And chordactive(3) = False Then
                    g.DrawArc(t, x(3) + 16, Top(3) + 45, ((440 - xposition) * 2) - length - 5, 20, 0, 180)
                    bartieup = True
                End If

            Else
                ' Stems pointing down sit on the left at x+8 and run to the shared end z(q)+90.
                g.DrawLine(p, x(q) + 8, Top(q) + 48, x(q) + 8, z(q) + 90)
                If Me(1) = "T" And chordactive(1) = False Then g.DrawArc(t, x(1) + 17, Top(1) + 27, mx - length - 5, 20, 180, 180)
                If Me(2) = "T" And chordactive(2) = False Then g.DrawArc(t, x(2) + 17, Top(2) + 27, mx - length - 7, 20, 180, 180)
                If Me(3) = "T" And chordactive(3) = False Then g.DrawArc(t, x(3) + 17, Top(3) + 27, mx - length - 7, 20, 180, 180)
                If bartied = True And chordactive(3) = False Then
                    g.DrawArc(t, x(3) + 17, Top(3) + 27, ((440 - xposition) * 2) - length - 7, 20, 180, 180)
                    bartieup = False

                End If
            End If
            ' The ledger glyph is skipped for slashes even when a position is stored.
            If ledgermore(q) <> 0 And slasher = False Then
                Using f As New Font("gfn2", 36.25)
                    g.DrawString("=", f, Brushes.Black, x(q) - 3, ledgermore(q))
                End Using
            End If
            ' Each accidental code maps to one character of the gfn2 font, drawn 10 px left of the
            ' note. "^" instead uses the freak font and sits 13 px left.
            If accidental(q) = "n" Then
                Using f As New Font("gfn2", 32)
                    g.DrawString("&", f, Brushes.Black, x(q) - 10, Top(q) + 25)
                End Using
            End If
            If accidental(q) = "#" Then
                Using f As New Font("gfn2", 32)
                    g.DrawString("$", f, Brushes.Black, x(q) - 10, Top(q) + 25)
                End Using
            End If
            If accidental(q) = "b" Then
                Using f As New Font("gfn2", 32)
                    g.DrawString("%", f, Brushes.Black, x(q) - 10, Top(q) + 25)
                End Using
            End If
            If accidental(q) = "^" Then
                Using f As New Font("freak", 20)
                    g.DrawString("^", f, Brushes.Black, x(q) - 13, Top(q) + 25)
                End Using
            End If
            If accidental(q) = "x" Then
                Using f As New Font("gfn2", 25)
                    g.DrawString("x", f, Brushes.Black, x(q) - 10, Top(q) + 24)
                End Using
            End If


            ' Names are left out for chords and rests.
            If shownames And chordactive(q) = False And resting(q) = False Then
                Using f As New Font("freak", 10)
                    g.DrawString(notenames(q), f, Brushes.Black, x(q) + 5, 220)
                End Using
            End If
        Next q

        p.Dispose()
        ' A 6 px pen is used for the beams.
        p = New Pen(Color.Black, 6)
        ' The main beam joins the first and last stems at their shared end.
        If Up = True Then g.DrawLine(p, x(1) + 20, z(1) + 5, x(3) + 20, z(3) + 5)
        If Up = False Then g.DrawLine(p, x(1) + 8, z(1) + 90, x(3) + 8, z(3) + 90)

        ' The second beam sits 7 px inward and is length/3 long, from the first stem rightward and
        ' from the last stem leftward. With length 60, each piece is 20 px.
        If Up = True Then g.DrawLine(p, x(1) + 20, z(1) + 12, x(1) + 20 + i, z(3) + 12)
        If Up = True Then g.DrawLine(p, x(3) + 20 - i, z(1) + 12, x(3) + 20, z(3) + 12)

        If Up = False Then g.DrawLine(p, x(1) + 8, z(1) + 83, x(1) + 8 + i, z(3) + 83)
        If Up = False Then g.DrawLine(p, x(3) + 8 - i, z(1) + 83, x(3) + 8, z(3) + 83)

        p.Dispose()
        t.Dispose()
        g.Dispose()

    End Sub

End Class
