' Runs a bass fretboard window: a timer steps note playback, menu items switch the MIDI sound, and
' a hover tooltip names each fret's degree in the chosen key. Fretboard snapshots go into the
' shared WS bitmap list, with each slot's width and height stored in WSdim. A capture frame is
' drawn by dragging: MouseDown sets StartPoint and EndPoint and raises SizeRubberBand, MouseMove
' updates EndPoint and repaints, Paint draws the dashed frame, and MouseUp copies the framed
' screen area into WS. Capture mode is held only in captureButton's caption. The off switch hides
' the form one second after it is pressed.
Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form



    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 itself is passed along with the playback state, so nextnote can act on the timer
        ' while it plays the next note.
        nextnote(Timer1, PL1, PL2, PL3, PL4, PL5, note_player, Number_note, playing, upperscale, notespeed, tempo, transpose, 1)
    End Sub
    Private Sub AcousticBassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcousticBassToolStripMenuItem.Click
        Midi.ProgramChange(32, 1)
    End Sub

    Private Sub ElectricBassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElectricBassToolStripMenuItem.Click
        Midi.ProgramChange(33, 1)
    End Sub

    Private Sub FretlessBassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FretlessBassToolStripMenuItem.Click
        Midi.ProgramChange(35, 1)
    End Sub

    Private Sub SlapBassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlapBassToolStripMenuItem.Click
        Midi.ProgramChange(36, 1)
    End Sub

    Private Sub SynthBassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynthBassToolStripMenuItem.Click
        Midi.ProgramChange(38, 1)
    End Sub

    Private Sub OpenMetronomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMetronomeToolStripMenuItem.Click
        Metronome.Show()
    End Sub

    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click
        ' The counter goes up before the store, so the first snapshot lands in slot 1 of WS, not
        ' slot 0. WSdim column 0 holds the width and column 1 the height for the same slot.
        worksheetnu += 1
        WS(worksheetnu) = New Bitmap(Fretboard.Width, Fretboard.Height)
        ' DrawToBitmap renders the control itself, so windows covering the fretboard do not appear
        ' in the image, unlike the screen copy in Fretboard_MouseUp.
        Fretboard.DrawToBitmap(WS(worksheetnu), New Rectangle(0, 0, Fretboard.Width, Fretboard.Height))
        WSdim(worksheetnu, 0) = Fretboard.Width
        WSdim(worksheetnu, 1) = Fretboard.Height
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' create a gradien object
        Dim startPoint As New System.Drawing.Point(0, 0)
        Dim startPoint1 As System.Drawing.Point = startPoint
        ' The gradient runs left to right from white to lime green across the form's full outer
        ' width, while the fill covers only the client area.
        Dim endPoint As New System.Drawing.Point(Me.Width, 0)
        'add gradient object to actual control
        Dim backgroundBrush As New System.Drawing.Drawing2D.LinearGradientBrush(startPoint1, endPoint, Color.White, Color.LimeGreen)
        g.FillRectangle(backgroundBrush, Me.ClientRectangle)
        backgroundBrush.Dispose()
    End Sub
    Public Sub ToolTiper(ByVal sender As Object, ByVal e As EventArgs)
        Dim sendname As String
        Dim ctrl As Control
        ' Static, so a single ToolTip is created on the first hover and reused for every fret
        ' control.
        Static tpr As New ToolTip
        sendname = sender.Name
        For Each ctrl In Fretboard.Controls
            If ctrl.Name = sendname Then
                ' Fret controls with empty text get no tooltip. Otherwise the text comes from
                ' Deduce_degree, which is given the selected key and the fret's note text.
                If ctrl.Text <> "" Then tpr.SetToolTip(ctrl, Deduce_degree(Keylist.Text, ctrl.Text))
            End If
        Next
    End Sub
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        PictureBox7.BackgroundImage = My.Resources.offswtch
        PictureBox6.BackgroundImage = My.Resources.toggledown
        ' Timer2 acts as a one-shot delay. Its tick disables it at once, so the pressed-switch
        ' image shows for one second before the form hides and the images reset.
        Timer2.Interval = 1000
        Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Me.Hide()
        PictureBox7.BackgroundImage = My.Resources.onswitch
        PictureBox6.BackgroundImage = My.Resources.toggleup
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        Process.Start(Fappdata & "\data\Helpfiles\The Invertor.pdf")
    End Sub

    Private Sub captureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles captureButton.Click

        ' Other handlers compare against the exact caption "Capture On", so this text is the mode
        ' flag.
        If captureButton.Text = "Capture On" Then
            captureButton.Text = "Capture Off"

        Else
            captureButton.Text = "Capture On"
        End If
    End Sub

    Private Sub Fretboard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseUp
        ' The drag ends here even when capture is off, which stops MouseMove from redrawing.
        SizeRubberBand = False
        If captureButton.Text = "Capture On" Then

            ' Handles a drag down and to the right of more than 4 pixels each way. The size
            ' shrinks by 4 and the source shifts by 2, which leaves out the 2-pixel dashed border.
            ' For example, start (10,10) and end (110,60) copy a 96x46 area from fretboard point
            ' (12,12).
            If EndPoint.X > StartPoint.X + 4 And EndPoint.Y > StartPoint.Y + 4 Then
                Dim b As New Bitmap(EndPoint.X - StartPoint.X - 4, EndPoint.Y - StartPoint.Y - 4)
                Dim g As Graphics = Graphics.FromImage(b)
                g.CopyFromScreen(Fretboard.PointToScreen(New Point(StartPoint.X + 2, StartPoint.Y + 2)), New Point(0, 0), b.Size)
                g.Dispose()
                worksheetnu += 1

                WS(worksheetnu) = b
                WSdim(worksheetnu, 0) = b.Width
                WSdim(worksheetnu, 1) = b.Height

            End If

            ' Handles the mirrored up-left drag. Drags toward the other two diagonals, or of 4
            ' pixels or less, save nothing.
            If EndPoint.X < StartPoint.X - 4 And EndPoint.Y < StartPoint.Y - 4 Then
                Dim b As New Bitmap(StartPoint.X - 4 - EndPoint.X, StartPoint.Y - 4 - EndPoint.Y)
                Dim g As Graphics = Graphics.FromImage(b)
                g.CopyFromScreen(Fretboard.PointToScreen(New Point(EndPoint.X + 2, EndPoint.Y + 2)), New Point(0, 0), b.Size)
                g.Dispose()
                worksheetnu += 1
                WS(worksheetnu) = b
                WSdim(worksheetnu, 0) = b.Width
                WSdim(worksheetnu, 1) = b.Height
            End If

            ' SizeRubberBand is already False, so this repaint erases the frame.
            Fretboard.Refresh()
        End If
    End Sub


    Private Sub Fretboard_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Fretboard.Paint

        If captureButton.Text = "Capture On" And SizeRubberBand = True Then
            Dim p As New Pen(Color.Red, 2)

            p.DashStyle = Drawing2D.DashStyle.Dash

            ' Five points trace a closed rectangle back to the start corner, which works for any
            ' drag direction.
            Dim pnts() As Point = {StartPoint, New Point(EndPoint.X, StartPoint.Y), EndPoint, New Point(StartPoint.X, EndPoint.Y), StartPoint}
            e.Graphics.DrawLines(p, pnts)
            p.Dispose()
        End If

    End Sub
    Private Sub EnharmonicCheckbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnharmonicCheckbox.CheckedChanged

    End Sub

    Private Sub SpecialNoteCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialNoteCheckBox.CheckedChanged

    End Sub

    Private Sub CircleCheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CircleCheckBox1.CheckedChanged

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Tempo_label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempo_label.Click

    End Sub

    ''' <summary>
    ''' Sets up the board as Invertor_Load does and opens on the 4 string bass that the designer
    ''' shows (Button1_Click); setting Keylist then draws the key of C.
    ''' </summary>
    Private Sub BassInvertor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        notecircle = My.Resources.note_circle
        circleroot = My.Resources.circleroot
        circleselect = My.Resources.circle
        SetControlArray()
        Assignsounds()
        ' Needs fretArray to hold 138 controls, indexes 0 to 137. Each control's name goes into
        ' column 0 of FA2 and gets the hover tooltip handler.
        For x = 0 To 137
            FA2(x, 0) = fretArray(x).Name
            AddHandler fretArray(x).MouseHover, AddressOf ToolTiper
        Next
        ' Playback tempo starts from the trackbar's current position.
        tempo = TempoTrackBar.Value
        Notespeed_list.Text = "1/4 notes"
        populate_scalelist()
        For x = 1 To 20
            Keylist.Items.Add(keynames(x))
        Next
        Button1_Click(Button1, EventArgs.Empty)
        Keylist.Text = "C"
    End Sub

    ''' <summary>
    ''' Pressing starts the capture frame that Fretboard_Paint draws and Fretboard_MouseUp saves.
    ''' </summary>
    Private Sub Fretboard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseDown
        SizeRubberBand = True
        ' Both corners start at the press point, so a click without a drag gives a zero-size frame
        ' that MouseUp's 4-pixel tests reject.
        StartPoint = e.Location
        EndPoint = e.Location
    End Sub

    Private Sub Fretboard_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseMove
        If SizeRubberBand = True Then
            EndPoint = e.Location
            ' Refresh forces Fretboard_Paint on every move. The frame only appears there when
            ' capture is on.
            Fretboard.Refresh()
        End If
    End Sub
End Class
