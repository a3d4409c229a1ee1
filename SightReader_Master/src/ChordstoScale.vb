' Shows which chords fit each note of a chosen scale, as a printable chart. On load the form finds
' the scale selected on QuickChords, labels each degree and its note, tests every chord in the
' chords table on every scale note, and records the matches in note_array and the QuickChords
' combo. Paint then draws one column per scale note from that state and sets photox and photoy.
' The camera button copies that screen area into the worksheet list, so it needs Paint to have run
' first.
Imports System.Drawing.Imaging

Public Class ChordstoScale
    ''' <summary>
    ''' note_array holds, per scale note (first index), the fitting chord names in order; linelength
    ''' is the longest such list and sets the chart height.
    ''' </summary>
    Dim degrees(12) As Label, notes(15) As Label, number As Integer, note_array(15, 80) As String, temp_chord(12) As String, temp_scale(12) As String, linelength As Integer, pictwidth As Integer, photox As Integer, photoy As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
    Private Sub ChordstoScale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' load it all up
        Icon = My.Resources.GFW
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        Dim i As Integer, ch_lenght As Integer, sc_lenght As Integer, xcoor As Integer, a As Integer, r As Integer, p As Integer, j As Integer, k As Integer, q As Integer, s As Integer, BB As Integer, stringn As Integer
        Dim xr As Graphics = CreateGraphics()

        load_control_arrays()

        ' Column 0 of scales holds the name and column 1 the note count, with degrees from column
        ' 2; the loop stops only on a row whose name matches the button text.
        Do While scales(r, 0) <> QuickChords.chordplaybttn.Text
            r += 1
        Loop

        '  clear the labels
        For i = 1 To 12
            degrees(i).ForeColor = Color.Black
            degrees(i).AutoSize = True
            notes(i).ForeColor = Color.Black
            notes(i).AutoSize = True
            degrees(i).Text = ""
            degrees(i).Left = degrees(i).Left + 1
            notes(i).Text = ""
            notes(i).Left = notes(i).Left + 1
        Next
        number = Val(scales(r, 1))
        ' Column width, e.g. 800 wide with 7 notes gives 800/7 - 5 = 109.3, stored as 109.
        pictwidth = Me.Width / number - 5
        AutoScroll = True

        ' create the scale

        For i = 1 To scales(r, 1)
            ' Each scale degree is turned into a note from the chosen key; that note also becomes
            ' a root for the chord tests below.
            temp_scale(i) = Chord_degree(QuickChords.Keylist.Text, scales(r, i + 1), "Y")
            Select Case scales(r, i + 1)
                Case "1"
                    degrees(i).Text = "I"
                Case "b2"
                    degrees(i).Text = "bII"
                Case "2"
                    degrees(i).Text = "II"
                Case "#2"
                    degrees(i).Text = "#II"
                Case "b3"
                    degrees(i).Text = "bIII"
                Case "3"
                    degrees(i).Text = "III"
                Case "4"
                    degrees(i).Text = "IV"
                Case "#4"
                    degrees(i).Text = "#IV"
                Case "b5"
                    degrees(i).Text = "bV"
                Case "5"
                    degrees(i).Text = "V"
                Case "#5"
                    degrees(i).Text = "#V"
                Case "b6"
                    degrees(i).Text = "bVI"
                Case "6"
                    degrees(i).Text = "VI"
                Case "b7"
                    degrees(i).Text = "bVII"
                Case "7"
                    degrees(i).Text = "VII"
            End Select
            notes(i).Text = temp_scale(i)
        Next

        ' find end of chord list

        Do While chords(BB + 1, 0) <> ""
            BB += 1
        Loop

        ' fill the scales to chords combo

        QuickChords.ChordstoScalesCombo.Items.Clear()

        ' For every scale note as root, each chord's degrees (chords(j, 2) onward, count in
        ' chords(j, 1)) become notes, and each chord note adds one per scale note SameNote reports
        ' as equal.
        For i = 1 To scales(r, 1)
            q = 0
            For j = 1 To BB
                ch_lenght = chords(j, 1) + 1
                For k = 2 To ch_lenght
                    temp_chord(k - 1) = Chord_degree(temp_scale(i), chords(j, k), "Y")
                Next

                stringn = 0
                For k = 1 To chords(j, 1)
                    For s = 1 To scales(r, 1)
                        If SameNote(temp_chord(k), temp_scale(s)) = "Y" Then
                            stringn = stringn + 1
                        End If
                    Next s
                Next k

                ' A chord is kept when that count equals its note count, e.g. a 3-note chord needs
                ' 3 matches.
                If stringn = chords(j, 1) Then
                    ' add the chord
                    QuickChords.ChordstoScalesCombo.Items.Add(temp_scale(i) & chords(j, 0))
                    note_array(i, q) = chords(j, 0)
                    q = q + 1
                    ' q counts chords kept for this root, so linelength becomes the largest column
                    ' length.
                    If q > linelength Then linelength = q - 0
                End If
            Next j
        Next i

        xr.Dispose()
        Refresh()
    End Sub
    Private Sub load_control_arrays()
        ' load up control arrays
        degrees(1) = Dg1
        degrees(2) = Dg2
        degrees(3) = Dg3
        degrees(4) = Dg4
        degrees(5) = Dg5
        degrees(6) = Dg6
        degrees(7) = Dg7
        degrees(8) = dg8
        degrees(9) = Dg9
        degrees(10) = Dg10
        degrees(11) = Dg11
        degrees(12) = Dg12
        notes(1) = nt1
        notes(2) = nt2
        notes(3) = nt3
        notes(4) = nt4
        notes(5) = nt5
        notes(6) = nt6
        notes(7) = nt7
        notes(8) = nt8
        notes(9) = nt9
        notes(10) = nt10
        notes(11) = nt11
        notes(12) = nt12

        ' The paint loop visits one more column than there are scale notes, so a 12-note scale
        ' reaches index 13; these slots keep notes() from running past its filled entries.
        notes(13) = Label3
        notes(14) = Label3
        notes(15) = Label3

    End Sub

    Private Sub ChordstoScale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim k As Integer, myPen As Pen, notecut As String, s As String, printhight As Integer
        Dim i As Integer, BB As Integer, xcoor As Integer
        myPen = New Pen(Drawing.Color.Black, 1)
        Dim freakFont As New Font("freak", 10)

        notecut = ""
        s = ""
        BB = 1
        ' Runs number + 1 times, drawing the left edge of each column plus the right edge of the
        ' last.
        For xcoor = 20 To number * pictwidth + 20 Step pictwidth
            e.Graphics.DrawLine(myPen, xcoor, 40, xcoor, linelength * 20 + 140)
            ' degrees stops at 12, so only the extra column is skipped here.
            If BB <= 12 Then degrees(BB).Left = xcoor + 20
            notes(BB).Left = xcoor + 20
            printhight = 130
            Do While note_array(BB, k) <> ""
                k += 1
            Loop
            ' Each stored chord name is printed after the root note label, 20 pixels apart from y
            ' = 130 down.
            For i = 0 To 80
                notecut = notes(BB).Text
                s = note_array(BB, i)
                If s <> "" Then
                    notecut = notecut & s
                    e.Graphics.DrawString(notecut, freakFont, Brushes.Black, xcoor + 10, printhight)
                    printhight = printhight + 20
                End If
            Next i
            BB = BB + 1
        Next xcoor
        ' Horizontal rules at 40, 80 and 120 frame the degree and note label rows; the last closes
        ' the chord list 20 pixels per row below 140.
        e.Graphics.DrawLine(myPen, 20, 40, number * pictwidth + 20, 40)
        e.Graphics.DrawLine(myPen, 20, 40 + 40, number * pictwidth + 20, 40 + 40)
        e.Graphics.DrawLine(myPen, 20, 40 + 80, number * pictwidth + 20, 40 + 80)
        e.Graphics.DrawLine(myPen, 20, linelength * 20 + 140, number * pictwidth + 20, linelength * 20 + 140)
        ' The capture size is the form width by the drawn chart height plus a 20 pixel margin.
        photox = Width
        photoy = linelength * 20 + 140 + 20
        myPen.Dispose()
        freakFont.Dispose()
    End Sub

    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click
        ' The capture starts at client point (0, 20) converted to screen coordinates, so any
        ' window covering the form is copied too.
        Dim r2 As Rectangle = New Rectangle(PointToScreen(New Point(0, 20)), New Size(photox, photoy))
        ' build
        Dim bitmap As New Bitmap(r2.Width, r2.Height, PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bitmap)

        g.CopyFromScreen(r2.Location, New Point(0, 0), r2.Size) ' pull the picture
        g.Dispose()


        ' The bitmap and its size go into the next worksheet slot, which the shared worksheet
        ' counter tracks.
        worksheetnu = worksheetnu + 1
        WS(worksheetnu) = bitmap

        WSdim(worksheetnu, 0) = photox
        WSdim(worksheetnu, 1) = photoy

    End Sub
End Class
