''' <summary>
''' Shows the notes of one scale in the key picked on QuickChords, under a ruled grid drawn on the
''' form. Load finds the Module1.scales row whose first column equals the scale name and reads its
''' note count from column 1 and its degree strings from column 2 onward. It fills the degree and
''' note labels from that row and stores the count in number, which Paint reads to size the grid.
''' </summary>
Public Class ScaleNotes

    Dim degrees(12) As Label
    Dim notes(15) As Label
    Dim number As Integer
    Dim note_array(15, 80) As String
    Dim temp_chord(12) As String
    Dim temp_scale(12) As String
    Dim linelength As Integer
    Private Sub ChordstoScale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim graphic = Me.CreateGraphics
        graphic.Dispose()
        Dim j As Integer, F As Integer
        ' Must run before the loops below, since degrees and notes hold no labels until it does.
        load_control_arrays()
        ' Scans rows from index 0 and stops at the first exact match.
        Do Until Module1.scales(j, 0) = QuickChords.ScaleNametextbox.Text
            j = j + 1
        Loop
        ' Clears all twelve label pairs so that slots past the scale's length stay blank; each
        ' load also moves every note label one pixel right.
        For F = 1 To 12
            degrees(F).Text = ""
            notes(F).Text = ""
            notes(F).Left = notes(F).Left + 1
        Next
        Label2.Text = QuickChords.Keylist.Text + " " + QuickChords.ScaleNametextbox.Text + " scale"
        number = CInt(Val(Module1.scales(j, 1)))
        Me.AutoScroll = True
        For F = 1 To CInt(Module1.scales(j, 1))
            temp_scale(F) = CStr(Module1.Chord_degree(QuickChords.Keylist.Text, Module1.scales(j, F + 1), "Y"))
            ' A degree string not listed here leaves its label empty.
            Select Case Module1.scales(j, F + 1)
                Case "1"
                    degrees(F).Text = "I"
                Case "b2"
                    degrees(F).Text = "bII"
                Case "2"
                    degrees(F).Text = "II"
                Case "#2"
                    degrees(F).Text = "#II"
                Case "b3"
                    degrees(F).Text = "bIII"
                Case "3"
                    degrees(F).Text = "III"
                Case "4"
                    degrees(F).Text = "IV"
                Case "#4"
                    degrees(F).Text = "#IV"
                Case "b5"
                    degrees(F).Text = "bV"
                Case "5"
                    degrees(F).Text = "V"
                Case "#5"
                    degrees(F).Text = "#V"
                Case "b6"
                    degrees(F).Text = "bVI"
                Case "6"
                    degrees(F).Text = "VI"
                Case "b7"
                    degrees(F).Text = "bVII"
                Case "7"
                    degrees(F).Text = "VII"

            End Select


            notes(F).Text = temp_scale(F)

        Next F
        ' Forces a repaint so the grid matches the new number.
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Fills only indexes 1 to 12, matching the 1-based loops in Load.
    ''' </summary>
    Private Sub load_control_arrays()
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
    End Sub

    Private Sub ScaleNotes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim hypen As String
        Dim pitch As String
        Dim underline1 As Integer
        Dim Bar As Integer
        Dim notebar As New Pen(Color.Black, 1)
        hypen = ""
        pitch = ""
        underline1 = 1
        ' With number = 7, bars fall at x = 54, 108 … 378; the +30 slack keeps 378 (7 × 54) inside
        ' the range so the last bar meets the ends of the horizontal lines.
        For Bar = 54 To (number * 54) + 30 Step 54
            e.Graphics.DrawLine(notebar, Bar, 40, Bar, 120)
        Next Bar
        ' Top, middle and bottom rules at y = 40, 75 and 120 close the boxes.
        e.Graphics.DrawLine(notebar, 0, 40, (number * 54), 40)
        e.Graphics.DrawLine(notebar, 0, 120, (number * 54), 120)
        e.Graphics.DrawLine(notebar, 0, 75, (number * 54), 75)
        notebar.Dispose()
    End Sub

End Class
