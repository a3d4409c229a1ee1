''' <summary>
''' Draws a stacked chord of up to 13 note slots directly onto a PictureBox. Callers first fill the
''' per-slot arrays through the indexed properties: note names, red flags, VAB marker codes, two
''' ledger positions, staff notes, the x position and the up direction. They then call
''' drawstackedchords. That method walks the slots in an order set by up and turns each note into a
''' vertical position with noteheight. A head within 9 pixels of its neighbour is moved 12 pixels
''' sideways, and the slot's marker glyph goes to its left. Ledger glyphs and one vertical line
''' follow. All glyph text goes through drawglyph.
''' </summary>
Friend Class chordstackeddraw
    ''' <summary>
    ''' Per-slot flags read through red; a True entry paints that slot's notehead with a red brush
    ''' instead of black.
    ''' </summary>
    Private chordred(15) As Boolean
    ''' <summary>
    ''' Backing field for up; it sets both the walk order in drawstackedchords and the side that
    ''' crowded heads and the vertical line are placed on.
    ''' </summary>
    Private chordunder As Boolean
    Private drawchordx As Integer
    Private drawchordx2 As Integer
    ''' <summary>
    ''' Two vertical positions for ledger glyphs; a zero entry means that ledger is not drawn.
    ''' </summary>
    Private drawstackedledger(1) As Integer
    Private vab2(15) As String
    ''' <summary>
    ''' Note entries for slots 1 to 13, where an empty string marks an unused slot; the up walk also
    ''' reads slot 14 as the neighbour of slot 13.
    ''' </summary>
    Private stackednotelist(15) As String
    ''' <summary>
    ''' Only index 1 is read when drawing, as the far end of the vertical line.
    ''' </summary>
    Private staffnotes(1) As String

    ''' <summary>
    ''' Default property, so indexing an instance directly reads or writes a slot's marker code; n,
    ''' #, b, ^ and x each select a glyph, and any other value draws no marker.
    ''' </summary>
    Default Public Property VAB(ByVal index) As String
        Get
            Return vab2(index)
        End Get
        Set(value As String)
            vab2(index) = value
        End Set
    End Property

    Property up() As Boolean
        Get
            Return chordunder
        End Get
        Set(ByVal value As Boolean)
            chordunder = value
        End Set
    End Property

    Property staffnote(ByVal index) As String
        Get
            Return staffnotes(index)
        End Get
        Set(ByVal value As String)
            staffnotes(index) = value
        End Set
    End Property


    Property red(ByVal index) As Boolean
        Get
            Return chordred(index)
        End Get
        Set(ByVal value As Boolean)
            chordred(index) = value
        End Set
    End Property

    Property chordxpos1() As Integer
        Get
            Return drawchordx
        End Get
        Set(ByVal value As Integer)
            drawchordx = value
        End Set
    End Property

    Property stackedledger(ByVal index) As Integer
        Get
            Return drawstackedledger(index)
        End Get
        Set(ByVal value As Integer)
            drawstackedledger(index) = value
        End Set
    End Property

    Property stackednotes(ByVal index) As String
        Get
            Return stackednotelist(index)
        End Get
        Set(ByVal value As String)
            stackednotelist(index) = value
        End Set
    End Property


    ''' <summary>
    ''' Reads every slot property once per call and draws over whatever is already on the box, so
    ''' all slots must be set before calling it.
    ''' </summary>
    Public Sub drawstackedchords(ByVal nowbox As PictureBox)
        Dim chordstemp, chordstemp2, chordstemp6, chordstemp5 As Integer
        Dim stemchordpen As Pen
        ' A Graphics from CreateGraphics paints straight onto the control's surface, so the output
        ' is not kept when the PictureBox repaints.
        Dim whichseconddraw As Graphics = nowbox.CreateGraphics
        Dim boldditypen As Pen = New Pen(System.Drawing.Color.Black, 1.0)
        stemchordpen = New Pen(System.Drawing.Color.Black, 1.5)

        Dim Bstemnatural As Boolean = False
        Dim drawheighttop As Integer = 0
        Dim drawheighttop2 As Integer = 0
        ' When up, the walk goes from slot 13 down to 1 and compares each note with the slot above
        ' it; otherwise it goes from 1 to 13 and compares with the slot below.
        If up() = True Then
            For chordstemp = 13 To 1 Step -1
                If stackednotes(chordstemp) <> "" Then
                    chordstemp2 = Val(noteheight(stackednotes(chordstemp)))
                    ' drawheighttop starts at 0 and keeps its last value when the neighbour slot
                    ' is empty, so slot 13 with an empty slot 14 is compared against 0.
                    If chordstemp < 25 And stackednotes(chordstemp + 1) <> "" Then
                        drawheighttop = Val(noteheight(stackednotes(chordstemp + 1)))
                    End If

                    ' A zero height means the note has no position, and nothing is drawn for that
                    ' slot.
                    If chordstemp2 <> 0 Then

                        ' Example: height 100 with a neighbour at 80 gives 100 > 89, so the head
                        ' sits at chordxpos1; with a neighbour at 95, 100 < 104 and the next
                        ' branch moves it 12 to the right.
                        If chordstemp2 > drawheighttop + 9 Then
                            If red(chordstemp) = False Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Black, chordxpos1, chordstemp2)
                            End If
                            If red(chordstemp) = True Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Red, chordxpos1, chordstemp2)
                            End If
                            ' Markers sit left of the head and 25 pixels lower (24 for x); the
                            ' caret uses its own font and a 13-pixel offset.
                            If VAB(chordstemp) = "n" Then
                                drawglyph(whichseconddraw, "&", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "#" Then
                                drawglyph(whichseconddraw, "$", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "b" Then
                                drawglyph(whichseconddraw, "%", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "^" Then
                                drawglyph(whichseconddraw, "^", "freak", 20, Brushes.Black, chordxpos1 - 13, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "x" Then
                                drawglyph(whichseconddraw, "x", "gfn2", 25, Brushes.Black, chordxpos1 - 10, chordstemp2 + 24)
                            End If

                        End If
                        ' A head crowded by its neighbour is drawn 12 to the right, and its
                        ' marker, whatever the code, goes 19 left of chordxpos1.
                        If chordstemp2 < drawheighttop + 9 Then
                            If red(chordstemp) = False Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Black, chordxpos1 + 12, chordstemp2)
                            End If
                            If red(chordstemp) = True Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Red, chordxpos1 + 12, chordstemp2)
                            End If
                            If VAB(chordstemp) = "n" Then
                                drawglyph(whichseconddraw, "&", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "#" Then
                                drawglyph(whichseconddraw, "$", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "b" Then
                                drawglyph(whichseconddraw, "%", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "^" Then
                                drawglyph(whichseconddraw, "^", "freak", 20, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "x" Then
                                drawglyph(whichseconddraw, "x", "gfn2", 25, Brushes.Black, chordxpos1 - 19, chordstemp2 + 24)
                            End If
                        End If
                    End If
                End If
            Next
        Else


            For chordstemp = 1 To 13
                If stackednotes(chordstemp) <> "" Then

                    chordstemp2 = Val(noteheight(stackednotes(chordstemp)))
                    ' drawheighttop2 changes only when the previous slot holds a note; otherwise
                    ' it keeps its last value.
                    If chordstemp > 1 And stackednotes(chordstemp - 1) <> "" Then drawheighttop2 = Val(noteheight(stackednotes(chordstemp - 1)))


                    If chordstemp2 <> 0 Then
                        ' An unset neighbour becomes 1000 so the first note counts as far from any
                        ' other: a height of 120 is below 991 and is drawn unshifted.
                        If drawheighttop2 = 0 Then drawheighttop2 = 1000
                        If chordstemp2 < drawheighttop2 - 9 Then
                            If red(chordstemp) = False Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Black, chordxpos1, chordstemp2)
                            End If
                            If red(chordstemp) = True Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Red, chordxpos1, chordstemp2)
                            End If
                            If VAB(chordstemp) = "n" Then
                                drawglyph(whichseconddraw, "&", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "#" Then
                                drawglyph(whichseconddraw, "$", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "b" Then
                                drawglyph(whichseconddraw, "%", "gfn2", 32, Brushes.Black, chordxpos1 - 10, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "^" Then
                                drawglyph(whichseconddraw, "^", "freak", 20, Brushes.Black, chordxpos1 - 13, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "x" Then
                                drawglyph(whichseconddraw, "x", "gfn2", 25, Brushes.Black, chordxpos1 - 10, chordstemp2 + 24)
                            End If
                        End If
                        ' A note within 9 of the slot below is drawn 12 to the left, mirroring the
                        ' up case.
                        If chordstemp2 > drawheighttop2 - 9 Then
                            If red(chordstemp) = False Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Black, chordxpos1 - 12, chordstemp2)
                            End If
                            If red(chordstemp) = True Then
                                drawglyph(whichseconddraw, "O", "gfn2", 38, Brushes.Red, chordxpos1 - 12, chordstemp2)
                            End If
                            If VAB(chordstemp) = "n" Then
                                drawglyph(whichseconddraw, "&", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "#" Then
                                drawglyph(whichseconddraw, "$", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "b" Then
                                drawglyph(whichseconddraw, "%", "gfn2", 32, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "^" Then
                                drawglyph(whichseconddraw, "^", "freak", 20, Brushes.Black, chordxpos1 - 19, chordstemp2 + 25)
                            End If
                            If VAB(chordstemp) = "x" Then
                                drawglyph(whichseconddraw, "x", "gfn2", 25, Brushes.Black, chordxpos1 - 19, chordstemp2 + 24)
                            End If

                        End If
                    End If
                End If
            Next

        End If
        ' Ledger glyphs use one fixed x, whichever column the heads landed in.
        If stackedledger(0) <> 0 Then drawglyph(whichseconddraw, "=", "gfn2", 36.25, Brushes.Black, chordxpos1 - 3, stackedledger(0))
        If stackedledger(1) <> 0 Then drawglyph(whichseconddraw, "=", "gfn2", 36.25, Brushes.Black, chordxpos1 - 3, stackedledger(1))


        ' The vertical line runs from slot 1's height to staffnote(1)'s height; when up it is at
        ' chordxpos1 + 20 and ends at offsets 46 and 5, otherwise at chordxpos1 + 8 with 48 at
        ' both ends.
        chordstemp5 = noteheight(stackednotes(1))
        chordstemp6 = noteheight(staffnote(1))
        If up() = True Then
            whichseconddraw.DrawLine(boldditypen, chordxpos1 + 20, chordstemp5 + 46, chordxpos1 + 20, chordstemp6 + 5)
        Else
            whichseconddraw.DrawLine(boldditypen, chordxpos1 + 8, chordstemp5 + 48, chordxpos1 + 8, chordstemp6 + 48)
        End If
        boldditypen.Dispose()
        stemchordpen.Dispose()

    End Sub
    ''' <summary>
    ''' Every glyph is a string in the named font family; a new Font is built for each call, and the
    ''' Using block disposes it once the string is drawn.
    ''' </summary>
    Private Sub drawglyph(ByVal g As Graphics, ByVal s As String, ByVal family As String, ByVal size As Single, ByVal b As Brush, ByVal x As Single, ByVal y As Single)
        Using f As New Font(family, size)
            g.DrawString(s, f, b, x, y)
        End Using
    End Sub

End Class
