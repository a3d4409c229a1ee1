''' <summary>
''' Draws a beamed group of three notes onto a PictureBox from per-note arrays, indexed 1 to 3, that
''' callers fill through the indexed properties and the inherited fields before calling
''' drawnote16_16_8. The draw method first chooses a stem direction and one shared stem end for all
''' three notes, so the beams come out flat. It then draws each note's head, or hands the note to a
''' chorddraw object, followed by its stem, ties, ledger glyph, accidental and name. The two beams
''' are drawn last. The bartied and bartieup fields are rewritten during drawing and carry tie state
''' beyond this call.
''' </summary>
Public Class note16_16_8
    Inherits Note

    Public Property grouping() As Boolean
        Get
            Return gr
        End Get
        Set(ByVal value As Boolean)
            gr = value
        End Set
    End Property
#Region "Dynamic Properties"
    ''' <summary>
    ''' Takes the code "n", "#", "b", "^" or "x", each of which drawnote16_16_8 turns into its own
    ''' glyph left of the note head; any other value draws nothing.
    ''' </summary>
    Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property
    Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set

    End Property

#End Region
    Public Sub drawnote16_16_8(ByVal nowbox As PictureBox)

        Dim nbox As PictureBox
        Dim lo As Integer = shunt
        Dim g As System.Drawing.Graphics
        ' This local l hides the field l, so inside this method l holds the shared stem ends,
        ' while ledgermore still reads the field.
        Dim l(3) As Integer
        nbox = nowbox
        g = nbox.CreateGraphics()
        Dim p As New System.Drawing.Pen(Color.Black, 1)

        Dim t As New System.Drawing.Pen(Color.Black, 2)
        Dim x(3) As Integer
        x(1) = xposition
        ' The heads are evenly spaced: xposition 100 and length 60 give 100, 130 and 160.
        x(2) = xposition + length / 2
        x(3) = xposition + length
        Dim topline As Integer
        Dim k As Integer
        ' A slash group always has its stems down.
        If slasher = True Then Up = False
        ' The stems go up from the highest point, which is the smallest Top or chord extent from
        ' column 34 of VCL. For example, Tops of 40, 55 and 30 give 30 for every stem. The
        ' sentinel 1000 only has to exceed any real Top.
        If Up = True Then
            topline = 1000
            For k = 1 To 3
                If Top(k) < topline Then topline = Top(k)
                If chordactive(k) Then
                    If Val(VCL(chordvcl(k), 34)) < topline Then topline = Val(VCL(chordvcl(k), 34))

                End If

            Next
        Else
            ' The stems go down from the lowest point, taken from Top or column 35 of VCL. Slash
            ' groups first have each Top set to 77.
            topline = 0
            For k = 1 To 3
                If slasher = True Then
                    Top(k) = 77
                End If


                If Top(k) > topline Then topline = Top(k)

                If chordactive(k) Then
                    If Val(VCL(chordvcl(k), 35)) > topline Then topline = Val(VCL(chordvcl(k), 35))
                End If

            Next
        End If

        For k = 1 To 3
            l(k) = topline
        Next
        ' From here topline holds half the group length, which is the width of the short second
        ' beam.
        topline = length / 2
        ' A tie coming in from the previous bar is drawn as an arc from x -50 to the first head.
        ' It goes below the head when bartieup is set and above it otherwise.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = 0 Then
                g.DrawArc(t, -50, Top(1) + 45, x(1) + 60, 20, 0, 180)


            End If

        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = 0 Then
                g.DrawArc(t, -50, Top(1) + 27, xposition + 60, 20, 180, 180)

            End If


        End If
        Dim caw As Integer
        Dim m
        caw = length - 9

        For k = 1 To 3
            If slasher Then Top(k) = 77

            If slasher Then
                drawglyph(g, "I", "gfn2", 19, x(k) + 5, Top(k) + 30)

            End If

            ' A plain head is drawn only for a note that is neither a chord nor a slash.
            If chordactive(k) = 0 And slasher = 0 Then drawglyph(g, "O", "gfn2", 38, x(k), Top(k))
            If chordactive(k) Then


                ' A chord note is drawn by chorddraw, which receives the stem direction, the x
                ' position and six tie flags from the two-index ties.
                m = New chorddraw
                m.up = Up
                m.chordxpos1 = x(k)
                m.notetype = "O"
                m.vab(1) = Me.ties(k, 1)
                m.vab(2) = Me.ties(k, 2)
                m.vab(3) = Me.ties(k, 3)
                m.vab(4) = Me.ties(k, 4)
                m.vab(5) = Me.ties(k, 5)
                m.vab(6) = Me.ties(k, 6)
                m.vclnumber = chordvcl(k)
                If k = 1 And bartotied Then
                    m.CHbartotied = True
                End If
                ' The outgoing bar tie is handed to the third chord, and bartied is cleared so it
                ' is passed on only once. For example, xposition 300 and length 60 give (140*2) -
                ' 65 = 215.
                If k = 3 And bartied Then
                    m.chordtie = True
                    m.chtiedist = (440 - xposition) * 2 - length - 5
                    bartied = False
                End If
                If ties(k) = "T" Then
                    m.chordtie = True
                    m.chtiedist = lo - length - 5


                End If
                m.drawChords(nowbox)
            End If

            If Up Then
                ' An up stem sits on the head's right, running from the shared end down to the
                ' head. A down stem, in the Else branch, sits on the left.
                g.DrawLine(p, x(k) + 20, l(k) + 5, x(k) + 20, Top(k) + 43)
                If ties(1) = "T" And chordactive(1) = 0 Then
                    g.DrawArc(t, x(1) + 16, Top(1) + 45, lo - length - 5, 20, 0, 180)

                End If
                If ties(2) = "T" And chordactive(2) = 0 Then
                    g.DrawArc(t, x(2) + 16, Top(2) + 45, lo - length - 5, 20, 0, 180)
                End If
                If ties(3) = "T" And chordactive(3) = 0 Then
                    g.DrawArc(t, x(3) + 16, Top(3) + 45, lo - length - 5, 20, 0, 180)
                End If
                If bartied And chordactive(3) = 0 Then
                    g.DrawArc(t, x(3) + 16, Top(3) + 45, (440 - xposition) * 2 - length - 5, 20, 0, 180)
                    ' Records that the bar tie was drawn below, and the incoming-tie arc at the
                    ' top of this method reads that flag.
                    bartieup = True
                End If
            Else
                g.DrawLine(p, x(k) + 8, Top(k) + 48, x(k) + 8, l(k) + 90)


                If ties(1) = "T" And chordactive(1) = 0 Then
                    g.DrawArc(t, x(1) + 17, Top(1) + 27, lo - length - 5, 20, 180, 180)

                End If
                If ties(2) = "T" And chordactive(2) = 0 Then
                    g.DrawArc(t, x(2) + 17, Top(2) + 27, lo - length - 7, 20, 180, 180)
                End If
                If ties(3) = "T" And chordactive(3) = 0 Then
                    g.DrawArc(t, x(3) + 17, Top(3) + 27, lo - length - 7, 20, 180, 180)
                End If
                If bartied And chordactive(3) = 0 Then
                    g.DrawArc(t, x(3) + 17, Top(3) + 27, (440 - xposition) * 2 - length - 7, 20, 180, 180)
                    bartieup = False
                End If

            End If


            ' A ledgermore of 0 means no ledger glyph; otherwise the glyph is drawn at that y.
            If ledgermore(k) <> 0 And slasher <> True Then drawglyph(g, "=", "gfn2", 36.25, x(k) - 3, ledgermore(k))


            If accidental(k) = "n" Then drawglyph(g, "&", "gfn2", 32, x(k) - 10, Top(k) + 25)

            If accidental(k) = "#" Then drawglyph(g, "$", "gfn2", 32, x(k) - 10, Top(k) + 25)

            If accidental(k) = "b" Then drawglyph(g, "%", "gfn2", 32, x(k) - 10, Top(k) + 25)
            If accidental(k) = "^" Then drawglyph(g, "^", "freak", 20, x(k) - 13, Top(k) + 25)
            If accidental(k) = "x" Then drawglyph(g, "x", "gfn2", 25, x(k) - 10, Top(k) + 24)
            ' Note names go at the fixed y of 220 and are left out for chords and rests.
            If shownames = True And chordactive(k) <> True And resting(k) <> True Then
                drawglyph(g, notenames(k), "freak", 10, x(k) + 5, 220)
            End If
        Next

        t.Dispose()
        p.Dispose()
        p = New System.Drawing.Pen(Color.Black, 6)

        ' The main beam joins the first and third stem ends.
        If Up Then g.DrawLine(p, x(1) + 20, l(1) + 5, x(3) + 20, l(3) + 5)


        If Up = False Then g.DrawLine(p, x(1) + 8, l(1) + 90, x(3) + 8, l(3) + 90)


        ' The second beam is 7 pixels inside the first and spans half the length. With length 60
        ' it runs from x(1)+20 to x(1)+50, which is the middle stem.
        If Up Then g.DrawLine(p, x(1) + 20, l(1) + 12, x(1) + 20 + topline, l(3) + 12)


        If Up = False Then g.DrawLine(p, x(1) + 8, l(1) + 83, x(1) + 8 + topline, l(3) + 83)
        p.Dispose()
        g.Dispose()

    End Sub
    ''' <summary>
    ''' This property is backed by the field l, not by the local l of drawnote16_16_8.
    ''' </summary>
    Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property

    ''' <summary>
    ''' The rest flags are used here only to hold back note names.
    ''' </summary>
    Dim i1(3) As Boolean

    Property resting(ByVal index) As Boolean
        Get
            Return i1(index)
        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property

    Dim gr As Boolean


    Private ac(3) As String

    Dim nn(3) As String
    Dim tl As Integer
    Dim l(3) As Integer
    Dim topper(3) As Integer
    Dim ti(3) As String
    ''' <summary>
    ''' Being the default property, obj(k) reads ti(k). The value "T" draws a tie arc of width shunt
    ''' - length - 5 from note k.
    ''' </summary>
    Default Overloads Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property


    ''' <summary>
    ''' Top is the note head's y. The draw method overwrites it with 77 for slash groups.
    ''' </summary>
    Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

End Class
