Imports System.Random


Imports System.Resources

Imports System.Linq.Enumerable
Imports System.Drawing.Color
Imports System.Security.Permissions


Partial Public Class Invertor
    Inherits Form


#Region "Board Manipulation"

    ''' <summary>
    ''' Each fret handler stores the name of its own control in clicko and then calls add_marker.
    ''' add_marker takes no argument, so clicko must be set first and must match the control's name.
    ''' </summary>
    Private Sub G61_Click(sender As Object, e As EventArgs) Handles G61.Click
        ' Click events are raised one at a time on the UI thread and nothing runs between this
        ' assignment and the call below, so add_marker always sees the name stored here rather
        ' than one from another handler.
        clicko = "G61"
        ' add_marker gets no argument, so everything it does for this fret depends on the name
        ' just written to clicko; the handler adds no logic of its own.
        add_marker()
    End Sub

    Private Sub Ab61_Click(sender As Object, e As EventArgs) Handles Ab61.Click
        clicko = "Ab61"
        add_marker()
    End Sub

    Private Sub A61_Click(sender As Object, e As EventArgs) Handles A61.Click
        clicko = "A61"
        add_marker()
    End Sub

    Private Sub Bb61_Click(sender As Object, e As EventArgs) Handles Bb61.Click
        clicko = "Bb61"
        add_marker()
    End Sub

    Private Sub B61_Click(sender As Object, e As EventArgs) Handles B61.Click
        clicko = "B61"
        add_marker()
    End Sub

    Private Sub C61_Click(sender As Object, e As EventArgs) Handles C61.Click
        clicko = "C61"
        add_marker()
    End Sub

    Private Sub D61_Click(sender As Object, e As EventArgs) Handles D61.Click
        clicko = "D61"
        add_marker()
    End Sub

    ''' <summary>
    ''' The same pattern holds in every octave group: the literal is the control's exact Name.
    ''' Renaming the control does not change this string, so the Handles clause and the literal must
    ''' be edited together.
    ''' </summary>
    Private Sub B5_Click(sender As Object, e As EventArgs) Handles B5.Click
        clicko = "B5"
        add_marker()
    End Sub

    Private Sub C5_Click(sender As Object, e As EventArgs) Handles C5.Click
        clicko = "C5"
        add_marker()
    End Sub

    Private Sub Db5_Click(sender As Object, e As EventArgs) Handles Db5.Click
        clicko = "Db5"
        add_marker()
    End Sub

    Private Sub D5_Click(sender As Object, e As EventArgs) Handles D5.Click
        clicko = "D5"
        add_marker()
    End Sub

    Private Sub Eb5_Click(sender As Object, e As EventArgs) Handles Eb5.Click
        clicko = "Eb5"
        add_marker()
    End Sub

    Private Sub E5_Click(sender As Object, e As EventArgs) Handles E5.Click
        clicko = "E5"
        add_marker()
    End Sub

    Private Sub F5_Click(sender As Object, e As EventArgs) Handles F5.Click
        clicko = "F5"
        add_marker()
    End Sub

    Private Sub Gb5_Click(sender As Object, e As EventArgs) Handles Gb5.Click
        clicko = "Gb5"
        add_marker()
    End Sub

    Private Sub G5_Click(sender As Object, e As EventArgs) Handles G5.Click
        clicko = "G5"
        add_marker()
    End Sub

    Private Sub Ab5_Click(sender As Object, e As EventArgs) Handles Ab5.Click
        clicko = "Ab5"
        add_marker()
    End Sub

    Private Sub A5_Click(sender As Object, e As EventArgs) Handles A5.Click
        clicko = "A5"
        add_marker()
    End Sub

    Private Sub Bb5_Click(sender As Object, e As EventArgs) Handles Bb5.Click
        clicko = "Bb5"
        add_marker()
    End Sub


    Private Sub B51_Click(sender As Object, e As EventArgs) Handles B51.Click
        ' B51 and B5 are separate controls, each with its own handler. The literal must keep the
        ' trailing 1, because this string is the only thing the handler passes on to add_marker.
        clicko = "B51"
        add_marker()
    End Sub

    Private Sub C51_Click(sender As Object, e As EventArgs) Handles C51.Click
        clicko = "C51"
        add_marker()
    End Sub

    Private Sub Db51_Click(sender As Object, e As EventArgs) Handles Db51.Click
        clicko = "Db51"
        add_marker()
    End Sub

    Private Sub D51_Click(sender As Object, e As EventArgs) Handles D51.Click
        clicko = "D51"
        add_marker()
    End Sub

    Private Sub Eb51_Click(sender As Object, e As EventArgs) Handles Eb51.Click
        clicko = "Eb51"
        add_marker()
    End Sub

    Private Sub E51_Click(sender As Object, e As EventArgs) Handles E51.Click
        clicko = "E51"
        add_marker()
    End Sub

    Private Sub F51_Click(sender As Object, e As EventArgs) Handles F51.Click
        clicko = "F51"
        add_marker()
    End Sub

    Private Sub Gb51_Click(sender As Object, e As EventArgs) Handles Gb51.Click
        clicko = "Gb51"
        add_marker()
    End Sub

    Private Sub G51_Click(sender As Object, e As EventArgs) Handles G51.Click
        clicko = "G51"
        add_marker()
    End Sub

    Private Sub Ab51_Click(sender As Object, e As EventArgs) Handles Ab51.Click
        clicko = "Ab51"
        add_marker()
    End Sub

    Private Sub A51_Click(sender As Object, e As EventArgs) Handles A51.Click
        clicko = "A51"
        add_marker()
    End Sub


    ' OCTAVE 4

    Private Sub G4_Click(sender As Object, e As EventArgs) Handles G4.Click
        ' Any new fret control needs a handler of this same two-line shape, with a literal that
        ' matches its Name; nothing else in this region connects a control to add_marker.
        clicko = "G4"
        add_marker()
    End Sub

    Private Sub Ab4_Click(sender As Object, e As EventArgs) Handles Ab4.Click
        clicko = "Ab4"
        add_marker()
    End Sub

    Private Sub A4_Click(sender As Object, e As EventArgs) Handles A4.Click
        clicko = "A4"
        add_marker()
    End Sub

    Private Sub Bb4_Click(sender As Object, e As EventArgs) Handles Bb4.Click
        clicko = "Bb4"
        add_marker()
    End Sub

    Private Sub B4_Click(sender As Object, e As EventArgs) Handles B4.Click
        clicko = "B4"
        add_marker()
    End Sub

    Private Sub C4_Click(sender As Object, e As EventArgs) Handles C4.Click
        clicko = "C4"
        add_marker()
    End Sub

    Private Sub Db4_Click(sender As Object, e As EventArgs) Handles Db4.Click
        clicko = "Db4"
        add_marker()
    End Sub

    Private Sub D4_Click(sender As Object, e As EventArgs) Handles D4.Click
        clicko = "D4"
        add_marker()
    End Sub

    Private Sub Eb4_Click(sender As Object, e As EventArgs) Handles Eb4.Click
        clicko = "Eb4"
        add_marker()
    End Sub

    Private Sub E4_Click(sender As Object, e As EventArgs) Handles E4.Click
        clicko = "E4"
        add_marker()
    End Sub

    Private Sub F4_Click(sender As Object, e As EventArgs) Handles F4.Click
        clicko = "F4"
        add_marker()
    End Sub

    Private Sub Gb4_Click(sender As Object, e As EventArgs) Handles Gb4.Click
        clicko = "Gb4"
        add_marker()
    End Sub


    Private Sub G41_Click(sender As Object, e As EventArgs) Handles G41.Click
        clicko = "G41"
        add_marker()
    End Sub

    Private Sub Ab41_Click(sender As Object, e As EventArgs) Handles Ab41.Click
        clicko = "Ab41"
        add_marker()
    End Sub

    Private Sub A41_Click(sender As Object, e As EventArgs) Handles A41.Click
        clicko = "A41"
        add_marker()
    End Sub

    Private Sub Bb41_Click(sender As Object, e As EventArgs) Handles Bb41.Click
        clicko = "Bb41"
        add_marker()
    End Sub

    Private Sub B41_Click(sender As Object, e As EventArgs) Handles B41.Click
        clicko = "B41"
        add_marker()
    End Sub

    Private Sub C41_Click(sender As Object, e As EventArgs) Handles C41.Click
        clicko = "C41"
        add_marker()
    End Sub

    Private Sub Db41_Click(sender As Object, e As EventArgs) Handles Db41.Click
        clicko = "Db41"
        add_marker()
    End Sub

    Private Sub D41_Click(sender As Object, e As EventArgs) Handles D41.Click
        clicko = "D41"
        add_marker()
    End Sub

    Private Sub Eb41_Click(sender As Object, e As EventArgs) Handles Eb41.Click
        clicko = "Eb41"
        add_marker()
    End Sub

    Private Sub E41_Click(sender As Object, e As EventArgs) Handles E41.Click
        clicko = "E41"
        add_marker()
    End Sub

    Private Sub F41_Click(sender As Object, e As EventArgs) Handles F41.Click
        clicko = "F41"
        add_marker()
    End Sub

    ''' <summary>
    ''' D3 follows the handlers for the other groups, but the order of handlers in the file has no
    ''' effect. Only the Handles clause decides which control's click reaches this code.
    ''' </summary>
    Private Sub D3_Click(sender As Object, e As EventArgs) Handles D3.Click
        clicko = "D3"
        add_marker()
    End Sub


    Private Sub Eb3_Click(sender As Object, e As EventArgs) Handles Eb3.Click
        clicko = "Eb3"
        add_marker()
    End Sub

    Private Sub E3_Click(sender As Object, e As EventArgs) Handles E3.Click
        clicko = "E3"
        add_marker()
    End Sub

    Private Sub F3_Click(sender As Object, e As EventArgs) Handles F3.Click
        clicko = "F3"
        add_marker()
    End Sub

    Private Sub Gb3_Click(sender As Object, e As EventArgs) Handles Gb3.Click
        clicko = "Gb3"
        add_marker()
    End Sub

    Private Sub G3_Click(sender As Object, e As EventArgs) Handles G3.Click
        clicko = "G3"
        add_marker()
    End Sub

    Private Sub Ab3_Click(sender As Object, e As EventArgs) Handles Ab3.Click
        clicko = "Ab3"
        add_marker()
    End Sub

    Private Sub A3_Click(sender As Object, e As EventArgs) Handles A3.Click
        clicko = "A3"
        add_marker()
    End Sub

    Private Sub Bb3_Click(sender As Object, e As EventArgs) Handles Bb3.Click
        clicko = "Bb3"
        add_marker()
    End Sub

    Private Sub B3_Click(sender As Object, e As EventArgs) Handles B3.Click
        clicko = "B3"
        add_marker()
    End Sub

    Private Sub C3_Click(sender As Object, e As EventArgs) Handles C3.Click
        clicko = "C3"
        add_marker()
    End Sub

    Private Sub Db3_Click(sender As Object, e As EventArgs) Handles Db3.Click
        clicko = "Db3"
        add_marker()
    End Sub

    Private Sub D31_Click(sender As Object, e As EventArgs) Handles D31.Click
        clicko = "D31"
        add_marker()
    End Sub

    Private Sub Eb31_Click(sender As Object, e As EventArgs) Handles Eb31.Click
        clicko = "Eb31"
        add_marker()
    End Sub

    Private Sub E31_Click(sender As Object, e As EventArgs) Handles E31.Click
        clicko = "E31"
        add_marker()
    End Sub

    Private Sub F31_Click(sender As Object, e As EventArgs) Handles F31.Click
        clicko = "F31"
        add_marker()
    End Sub

    Private Sub Gb31_Click(sender As Object, e As EventArgs) Handles Gb31.Click
        clicko = "Gb31"
        add_marker()
    End Sub

    Private Sub G31_Click(sender As Object, e As EventArgs) Handles G31.Click
        clicko = "G31"
        add_marker()
    End Sub

    Private Sub Ab31_Click(sender As Object, e As EventArgs) Handles Ab31.Click
        clicko = "Ab31"
        add_marker()
    End Sub

    Private Sub A31_Click(sender As Object, e As EventArgs) Handles A31.Click
        clicko = "A31"
        add_marker()
    End Sub

    Private Sub Bb31_Click(sender As Object, e As EventArgs) Handles Bb31.Click
        clicko = "Bb31"
        add_marker()
    End Sub

    Private Sub B31_Click(sender As Object, e As EventArgs) Handles B31.Click
        clicko = "B31"
        add_marker()
    End Sub

    Private Sub C31_Click(sender As Object, e As EventArgs) Handles C31.Click
        clicko = "C31"
        add_marker()
    End Sub
    ' OCTAVE 2

    Private Sub A2_Click(sender As Object, e As EventArgs) Handles A2.Click
        ' Each handler overwrites clicko and does not clear it afterwards, so the field keeps the
        ' name of the last fret clicked until another handler replaces it.
        clicko = "A2"
        add_marker()
    End Sub

    Private Sub Bb2_Click(sender As Object, e As EventArgs) Handles Bb2.Click
        clicko = "Bb2"
        add_marker()
    End Sub

    Private Sub B2_Click(sender As Object, e As EventArgs) Handles B2.Click
        clicko = "B2"
        add_marker()
    End Sub

    Private Sub C2_Click(sender As Object, e As EventArgs) Handles C2.Click
        clicko = "C2"
        add_marker()
    End Sub

    Private Sub Db2_Click(sender As Object, e As EventArgs) Handles Db2.Click
        clicko = "Db2"
        add_marker()
    End Sub

    Private Sub D2_Click(sender As Object, e As EventArgs) Handles D2.Click
        clicko = "D2"
        add_marker()
    End Sub

    Private Sub Eb2_Click(sender As Object, e As EventArgs) Handles Eb2.Click
        clicko = "Eb2"
        add_marker()
    End Sub

    Private Sub E2_Click(sender As Object, e As EventArgs) Handles E2.Click
        clicko = "E2"
        add_marker()
    End Sub

    Private Sub F2_Click(sender As Object, e As EventArgs) Handles F2.Click
        clicko = "F2"
        add_marker()
    End Sub

    Private Sub Gb2_Click(sender As Object, e As EventArgs) Handles Gb2.Click
        clicko = "Gb2"
        add_marker()
    End Sub

    Private Sub G2_Click(sender As Object, e As EventArgs) Handles G2.Click
        clicko = "G2"
        add_marker()
    End Sub

    Private Sub Ab2_Click(sender As Object, e As EventArgs) Handles Ab2.Click
        clicko = "Ab2"
        add_marker()
    End Sub

    Private Sub A21_Click(sender As Object, e As EventArgs) Handles A21.Click
        clicko = "A21"
        add_marker()
    End Sub

    Private Sub Bb21_Click(sender As Object, e As EventArgs) Handles Bb21.Click
        clicko = "Bb21"
        add_marker()
    End Sub

    Private Sub B21_Click(sender As Object, e As EventArgs) Handles B21.Click
        clicko = "B21"
        add_marker()
    End Sub

    Private Sub C21_Click(sender As Object, e As EventArgs) Handles C21.Click
        clicko = "C21"
        add_marker()
    End Sub

    Private Sub Db21_Click(sender As Object, e As EventArgs) Handles Db21.Click
        clicko = "Db21"
        add_marker()
    End Sub

    Private Sub D21_Click(sender As Object, e As EventArgs) Handles D21.Click
        clicko = "D21"
        add_marker()
    End Sub

    Private Sub Eb21_Click(sender As Object, e As EventArgs) Handles Eb21.Click
        clicko = "Eb21"
        add_marker()
    End Sub

    Private Sub E21_Click(sender As Object, e As EventArgs) Handles E21.Click
        clicko = "E21"
        add_marker()
    End Sub

    Private Sub F21_Click(sender As Object, e As EventArgs) Handles F21.Click
        clicko = "F21"
        add_marker()
    End Sub

    Private Sub Gb21_Click(sender As Object, e As EventArgs) Handles Gb21.Click
        clicko = "Gb21"
        add_marker()
    End Sub

    Private Sub G21_Click(sender As Object, e As EventArgs) Handles G21.Click
        clicko = "G21"
        add_marker()
    End Sub


    ' OCTAVE 1

    Private Sub E1_Click(sender As Object, e As EventArgs) Handles E1.Click
        clicko = "E1"
        add_marker()
    End Sub

    Private Sub F1_Click(sender As Object, e As EventArgs) Handles F1.Click
        clicko = "F1"
        add_marker()
    End Sub

    Private Sub Gb1_Click(sender As Object, e As EventArgs) Handles Gb1.Click
        clicko = "Gb1"
        add_marker()
    End Sub

    Private Sub G1_Click(sender As Object, e As EventArgs) Handles G1.Click
        clicko = "G1"
        add_marker()
    End Sub

    Private Sub Ab1_Click(sender As Object, e As EventArgs) Handles Ab1.Click
        clicko = "Ab1"
        add_marker()
    End Sub

    Private Sub A1_Click(sender As Object, e As EventArgs) Handles A1.Click
        clicko = "A1"
        add_marker()
    End Sub

    Private Sub Bb1_Click(sender As Object, e As EventArgs) Handles Bb1.Click
        clicko = "Bb1"
        add_marker()
    End Sub

    Private Sub B1_Click(sender As Object, e As EventArgs) Handles B1.Click
        clicko = "B1"
        add_marker()
    End Sub

    Private Sub C1_Click(sender As Object, e As EventArgs) Handles C1.Click
        clicko = "C1"
        add_marker()
    End Sub

    Private Sub Db1_Click(sender As Object, e As EventArgs) Handles Db1.Click
        clicko = "Db1"
        add_marker()
    End Sub

    Private Sub D1_Click(sender As Object, e As EventArgs) Handles D1.Click
        clicko = "D1"
        add_marker()
    End Sub

    Private Sub Eb1_Click(sender As Object, e As EventArgs) Handles Eb1.Click
        clicko = "Eb1"
        add_marker()
    End Sub

    ''' <summary>
    ''' E11 and E1 set different literals, so clicko alone tells add_marker which of the two
    ''' controls was pressed.
    ''' </summary>
    Private Sub E11_Click(sender As Object, e As EventArgs) Handles E11.Click
        clicko = "E11"
        add_marker()
    End Sub

    Private Sub F11_Click(sender As Object, e As EventArgs) Handles F11.Click
        clicko = "F11"
        add_marker()
    End Sub

    Private Sub Gb11_Click(sender As Object, e As EventArgs) Handles Gb11.Click
        clicko = "Gb11"
        add_marker()
    End Sub

    Private Sub G11_Click(sender As Object, e As EventArgs) Handles G11.Click
        clicko = "G11"
        add_marker()
    End Sub

    Private Sub Ab11_Click(sender As Object, e As EventArgs) Handles Ab11.Click
        clicko = "Ab11"
        add_marker()
    End Sub

    Private Sub A11_Click(sender As Object, e As EventArgs) Handles A11.Click
        clicko = "A11"
        add_marker()
    End Sub

    Private Sub Bb11_Click(sender As Object, e As EventArgs) Handles Bb11.Click
        clicko = "Bb11"
        add_marker()
    End Sub

    Private Sub B11_Click(sender As Object, e As EventArgs) Handles B11.Click
        clicko = "B11"
        add_marker()
    End Sub

    Private Sub C11_Click(sender As Object, e As EventArgs) Handles C11.Click
        clicko = "C11"
        add_marker()
    End Sub

    Private Sub Db11_Click(sender As Object, e As EventArgs) Handles Db11.Click
        clicko = "Db11"
        add_marker()
    End Sub

    Private Sub D11_Click(sender As Object, e As EventArgs) Handles D11.Click
        clicko = "D11"
        add_marker()
    End Sub


    ''' <summary>
    ''' This handler sits apart from the other 61-suffixed handlers but works in exactly the same
    ''' way.
    ''' </summary>
    Private Sub Db61_Click(sender As Object, e As EventArgs) Handles Db61.Click
        clicko = "Db61"
        add_marker()
    End Sub

#End Region

#Region "INVERSIONS"
    ''' <summary>
    ''' Only forwards the click to Shift_Down; this handler reads and writes no board state itself.
    ''' </summary>
    Private Sub Inv_down_Click(sender As Object, e As EventArgs) Handles Inv_down.Click
        Shift_Down()

    End Sub

    ''' <summary>
    ''' Moves every marked note to the next available fret up the neck, or does nothing if any
    ''' string's top candidate is already marked.
    ''' </summary>
    Private Sub Inv_up_Click(sender As Object, e As EventArgs) Handles Inv_up.Click
        ' Shift_Up takes no arguments and works only from form-level arrays and controls, so this
        ' click passes nothing to it.
        Shift_Up()
    End Sub


    ''' <summary>
    ''' Works in four stages. It finds each string's highest fret in state 1 or 2, and stops if any
    ''' of those frets is already marked. It then slides each string's marked notes up into free
    ''' frets, working from the top of the neck down. Last, it copies note text and states into FA
    ''' and calls getsounds. vfretboard1xy(string, fret, k) stores the note name at k = 1 and the
    ''' state at k = 2. fretArray and FA use the flat index (string - 1) * 23 + fret. The final loop
    ''' brings FA in line with vfretboard1xy.
    ''' </summary>
    Private Sub Shift_Up()

        ' Find the highest fret on each string whose state is 1 or 2. The scan runs from index 23
        ' down, so the first hit is the top one. Any other state value is ignored here.
        For A As Integer = 23 To 0 Step -1

            ' This block handles only string 1. The five blocks below do the same for strings 2 to
            ' 6 in the same pass, so one descending loop fills all six topfret entries. The scan
            ' includes index 23, while the shift and sync loops below cover 0 to 22.
            If vfretboard1xy(1, A, 2) = "1" Or vfretboard1xy(1, A, 2) = "2" Then
                ' topfret is written only while it still holds 0, so the first and highest hit
                ' wins. This method never clears it, so a value left from an earlier call is kept,
                ' and a top fret of 0 looks the same as no hit.
                If topfret(1) = 0 Then
                    topfret(1) = A
                End If

            End If

            ' Example: string 2 has state 1 at frets 12 and 9 and state 2 at fret 7. Going down,
            ' the first hit is 12, so topfret(2) = 12, and the hits at 9 and 7 leave it alone.
            If vfretboard1xy(2, A, 2) = "1" Or vfretboard1xy(2, A, 2) = "2" Then
                If topfret(2) = 0 Then
                    topfret(2) = A
                End If
            End If


            If vfretboard1xy(3, A, 2) = "1" Or vfretboard1xy(3, A, 2) = "2" Then
                If topfret(3) = 0 Then
                    topfret(3) = A
                End If
            End If


            If vfretboard1xy(4, A, 2) = "1" Or vfretboard1xy(4, A, 2) = "2" Then
                If topfret(4) = 0 Then
                    topfret(4) = A
                End If
            End If

            If vfretboard1xy(5, A, 2) = "1" Or vfretboard1xy(5, A, 2) = "2" Then
                If topfret(5) = 0 Then
                    topfret(5) = A
                End If
            End If

            If vfretboard1xy(6, A, 2) = "1" Or vfretboard1xy(6, A, 2) = "2" Then
                If topfret(6) = 0 Then
                    topfret(6) = A
                End If
            End If

        Next


        ' If the highest candidate on any string is already marked (state 2), that string has no
        ' higher note to move to. The whole shift is then dropped before anything changes, so no
        ' string moves without the others.
        For a As Integer = 1 To 6

            ' topfret(a) is used as a fret index on the same string, so a string with no state 1
            ' or 2 fret makes this test read fret 0. Example: a top candidate at 12 in state 1
            ' passes the test. If fret 12 were state 2, the method would return here.
            If vfretboard1xy(a, topfret(a), 2) = 2 Then
                ' Returning here also skips the FA sync and getsounds, so a refused shift leaves
                ' every array, image and colour as it was.
                Exit Sub
            End If

        Next a

        'START SHIFING
        Dim i As Integer = Nothing

        ' INVERSION UP
        i = 22 ' set i at beginning of board
        ' Walk string 1 from the top down. i holds the fret that the next marked note will move
        ' into. Each marked note (state 2) moves up to i, and the fret it leaves becomes available
        ' (state 1). Example: frets 7=1, 5=2 and 3=2 give i=7, then 5 moves to 7, then 3 moves
        ' into the freed 5, ending with marks at 5 and 7.
        For half As Integer = 22 To 0 Step -1

            ' An available fret seen above the next marked one becomes its target. Because the
            ' walk descends, i is always the lowest such fret found so far.
            If vfretboard1xy(1, half, 2) = "1" Then
                ' When topfret holds this call's results, the guard has made each string's top
                ' candidate state 1. This branch then runs before the walk meets its first state-2
                ' fret, so the starting value i = 22 is replaced before any note is moved.
                i = half
            End If

            ' States are compared both as strings and as numbers here. This depends on implicit
            ' conversion, so a stored state must convert cleanly either way.
            If vfretboard1xy(1, half, 2) = 2 Then
                ' The destination is marked before the source is freed. i was set on an earlier,
                ' higher fret in this walk, so these two writes touch different cells and the new
                ' mark survives the line that frees the old one.
                vfretboard1xy(1, i, 2) = 2
                ' String 1 occupies flat indexes 0 to 22, so fretArray(i) needs no offset here.
                ' The loops for strings 2 to 6 add 23, 46, 69, 92 or 115.
                fretArray(i).Image = notecircle
                ' The vacated fret becomes state 1, so it is a valid target for the next marked
                ' note further down the string.
                vfretboard1xy(1, half, 2) = 1
                ' With the circle option off the vacated fret shows no image; with it on it gets
                ' circleselect instead.
                If CircleCheckBox1.Checked = False Then
                    ' Checked is Boolean, so exactly one of this If and the next runs, and the
                    ' vacated fret's image is always replaced.
                    fretArray(half).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half).Image = circleselect
                End If
                ' Point i at the vacated fret. A state-1 fret found below it replaces it before
                ' the next marked note is reached, so a note always moves to the closest free fret
                ' above it.
                i = half

                ' Compare the vacated fret's note name (index 1) with the selected key. A root
                ' gets circleroot with black text when circles are on, or red text when they are
                ' off. Only the vacated fret is checked, not the fret the mark moved to.
                If vfretboard1xy(1, half, 1) = Keylist.Text Then
                    ' ForeColor is changed only when the vacated fret is a root. A non-root fret
                    ' keeps whatever ForeColor it had before, including a red or black set during
                    ' an earlier call.
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half).Image = circleroot
                        fretArray(half).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half).ForeColor = Red
                    End If
                End If
            End If

        Next

        ' INVERSION UP
        i = 22 ' set i at beginning of board
        For half As Integer = 22 To 0 Step -1

            ' Example for string 2: state 1 at fret 9 and state 2 at fret 4. At half = 9, i
            ' becomes 9. At half = 4 the mark moves to fretArray(9 + 23) = fretArray(32), and
            ' fretArray(27) is cleared or given circleselect.
            If vfretboard1xy(2, half, 2) = "1" Then
                i = half
            End If

            If vfretboard1xy(2, half, 2) = 2 Then
                ' The state written here is what the final sync turns into FA(i + 23, 1) = 1.
                ' Until that loop runs, FA still shows the layout from before the shift.
                vfretboard1xy(2, i, 2) = 2
                ' fretArray holds 23 controls per string, so string s, fret f sits at (s - 1) * 23
                ' + f. String 2 starts at 23; for example string 3, fret 5 is 46 + 5 = 51.
                fretArray(i + 23).Image = notecircle
                vfretboard1xy(2, half, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(half + 23).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half + 23).Image = circleselect
                End If
                i = half

                ' The root test reads index 1, which the sync at the end of this method refreshes
                ' from control text. During this loop it still holds the names stored before the
                ' shift.
                If vfretboard1xy(2, half, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half + 23).Image = circleroot
                        fretArray(half + 23).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half + 23).ForeColor = Red
                    End If
                End If
            End If

        Next

        ' INVERSION UP
        i = 22 ' set i at beginning of board
        For half As Integer = 22 To 0 Step -1

            If vfretboard1xy(3, half, 2) = "1" Then
                i = half
            End If

            If vfretboard1xy(3, half, 2) = 2 Then
                vfretboard1xy(3, i, 2) = 2

                fretArray(i + 46).Image = notecircle
                ' Freeing the old fret as state 1 lets the next marked note lower on this string
                ' use it as its target.
                vfretboard1xy(3, half, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(half + 46).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half + 46).Image = circleselect
                End If
                ' Example with a gap: state 1 at frets 10 and 6, and marks at 4 and 2. i becomes
                ' 10 and then 6. The mark at 4 moves to 6 and i becomes 4, then the mark at 2
                ' moves to 4. The marks end at 4 and 6, fret 10 stays free, and the notes keep
                ' their order.
                i = half

                If vfretboard1xy(3, half, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half + 46).Image = circleroot
                        fretArray(half + 46).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half + 46).ForeColor = Red
                    End If
                End If

            End If

        Next

        ' INVERSION UP
        i = 22 ' set i at beginning of board
        For half As Integer = 22 To 0 Step -1

            If vfretboard1xy(4, half, 2) = "1" Then
                i = half
            End If

            If vfretboard1xy(4, half, 2) = 2 Then
                vfretboard1xy(4, i, 2) = 2

                ' String 4 starts at 3 * 23 = 69, so string 4, fret 2 is fretArray(71).
                fretArray(i + 69).Image = notecircle
                vfretboard1xy(4, half, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(half + 69).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half + 69).Image = circleselect
                End If
                i = half

                ' Each string's root test compares against Keylist.Text as it reads at the moment,
                ' so changing the selected key between shifts changes which vacated frets get the
                ' root styling.
                If vfretboard1xy(4, half, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half + 69).Image = circleroot
                        fretArray(half + 69).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half + 69).ForeColor = Red
                    End If
                End If

            End If

        Next
        ' INVERSION UP
        i = 22 ' set i at beginning of board
        For half As Integer = 22 To 0 Step -1

            If vfretboard1xy(5, half, 2) = "1" Then
                i = half
            End If

            If vfretboard1xy(5, half, 2) = 2 Then
                vfretboard1xy(5, i, 2) = 2

                ' String 5 starts at 4 * 23 = 92, so string 5, fret 10 is fretArray(102).
                fretArray(i + 92).Image = notecircle
                vfretboard1xy(5, half, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(half + 92).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half + 92).Image = circleselect
                End If
                i = half

                If vfretboard1xy(5, half, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half + 92).Image = circleroot
                        fretArray(half + 92).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half + 92).ForeColor = Red
                    End If
                End If

            End If

        Next

        ' INVERSION UP
        i = 22 ' set i at beginning of board
        For half As Integer = 22 To 0 Step -1

            If vfretboard1xy(6, half, 2) = "1" Then
                i = half
            End If


            If vfretboard1xy(6, half, 2) = 2 Then
                vfretboard1xy(6, i, 2) = 2

                ' String 6 starts at 5 * 23 = 115, the last block of the flat array.
                fretArray(i + 115).Image = notecircle
                ' As on the other strings, the vacated fret becomes available. That keeps the
                ' number of marked frets on string 6 the same before and after the shift.
                vfretboard1xy(6, half, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(half + 115).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(half + 115).Image = circleselect
                End If

                i = half

                If vfretboard1xy(6, half, 1) = Keylist.Text Then
                    ' A root on string 6 is styled at half + 115, the flat index of the fret that
                    ' was just left.
                    If CircleCheckBox1.Checked = True Then
                        fretArray(half + 115).Image = circleroot
                        fretArray(half + 115).ForeColor = Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(half + 115).ForeColor = Red
                    End If
                End If


            End If

        Next

        ' Once every string has moved, copy each control's note text back into index 1. Then
        ' mirror index 2 into FA(x, 1) using the same flat index: state 1 gives 0 and state 2
        ' gives 1. Only frets 0 to 22 are synced.
        For A As Integer = 0 To 22 Step 1

            ' Controls with empty text are skipped, so their name and FA entry keep their old
            ' values. A state other than 1 or 2 also leaves FA unchanged.
            If fretArray(A).Text <> "" Then
                ' Index 1 is overwritten from the control's text, so the stored name follows what
                ' each fret displays. The root checks in the next call read these refreshed
                ' values.
                vfretboard1xy(1, A, 1) = fretArray(A).Text

                If vfretboard1xy(1, A, 2) = 1 Then
                    ' FA uses 0 and 1 where vfretboard1xy uses 1 and 2. Example: a mark on string
                    ' 1, fret 5 gives FA(5, 1) = 1, and a freed fret gives 0.
                    FA(A, 1) = 0

                End If

                If vfretboard1xy(1, A, 2) = 2 Then
                    FA(A, 1) = 1

                End If
            End If

            ' Example: string 2, fret 7 maps to fretArray(30) and FA(30, 1). The same A is reused
            ' with each string's offset, so 23 iterations cover all 138 flat indexes from 0 to
            ' 137.
            If fretArray(A + 23).Text <> "" Then
                vfretboard1xy(2, A, 1) = fretArray(A + 23).Text

                If vfretboard1xy(2, A, 2) = 1 Then
                    FA(A + 23, 1) = 0
                End If
                If vfretboard1xy(2, A, 2) = 2 Then
                    FA(A + 23, 1) = 1
                End If
            End If

            If fretArray(A + 46).Text <> "" Then
                vfretboard1xy(3, A, 1) = fretArray(A + 46).Text

                If vfretboard1xy(3, A, 2) = 1 Then
                    FA(A + 46, 1) = 0
                End If
                If vfretboard1xy(3, A, 2) = 2 Then
                    FA(A + 46, 1) = 1
                End If
            End If

            If fretArray(A + 69).Text <> "" Then
                ' String 4 shares this loop's A with the other strings, so its fret 0 to 22 sync
                ' happens in the same pass as theirs, at flat indexes 69 to 91.
                vfretboard1xy(4, A, 1) = fretArray(A + 69).Text

                If vfretboard1xy(4, A, 2) = 1 Then
                    FA(A + 69, 1) = 0
                End If
                If vfretboard1xy(4, A, 2) = 2 Then
                    FA(A + 69, 1) = 1
                End If
            End If

            If fretArray(A + 92).Text <> "" Then
                ' Example: a mark on string 5, fret 7 copies fretArray(99).Text into
                ' vfretboard1xy(5, 7, 1) and sets FA(99, 1) = 1.
                vfretboard1xy(5, A, 1) = fretArray(A + 92).Text

                If vfretboard1xy(5, A, 2) = 1 Then
                    FA(A + 92, 1) = 0
                End If
                If vfretboard1xy(5, A, 2) = 2 Then
                    FA(A + 92, 1) = 1
                End If
            End If

            If fretArray(A + 115).Text <> "" Then
                ' String 6 uses flat indexes 115 to 137, and the loop reaches the top of that
                ' range when A = 22.
                vfretboard1xy(6, A, 1) = fretArray(A + 115).Text

                If vfretboard1xy(6, A, 2) = 1 Then
                    FA(A + 115, 1) = 0
                End If
                If vfretboard1xy(6, A, 2) = 2 Then
                    FA(A + 115, 1) = 1
                End If
            End If


        Next

        ' Called only after both arrays are updated, so whatever it reads already reflects the
        ' shift.
        getsounds()

    End Sub


#End Region


End Class
