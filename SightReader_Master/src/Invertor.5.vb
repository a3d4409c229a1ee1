' Handles the Invertor form's menus, snapshots and rubber-band capture of the Fretboard panel,
' along with fret tooltips, a delayed hide and first-time setup. Instrument menu clicks send a
' MIDI program change and keep one instrument item checked. The camera button and a finished drag
' both add a bitmap at the next worksheetnu index of WS and record its size in WSdim. The drag
' uses shared StartPoint, EndPoint and SizeRubberBand state: MouseDown sets it, MouseMove updates
' it, Paint draws from it and MouseUp ends it and saves the image. The captureButton caption acts
' as the capture switch.
Imports VB = Microsoft.VisualBasic
Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

    Private Sub PianoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PianoToolStripMenuItem.Click
        ' Selecting an unchecked item checks it, clears the six other instrument items and sends
        ' program 0. Clicking the item when it is already checked only unchecks it, so no program
        ' change is sent.
        If Not PianoToolStripMenuItem.Checked Then
            PianoToolStripMenuItem.Checked = True
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(0, 0)
        Else
            PianoToolStripMenuItem.Checked = False
        End If
    End Sub
    Private Sub GuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuitarToolStripMenuItem.Click
        ' Same pattern as the Piano item, but it sends program 24.
        If Not GuitarToolStripMenuItem.Checked Then
            GuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(24, 0)
        Else
            GuitarToolStripMenuItem.Checked = False
        End If
    End Sub
    Private Sub KeyboardToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboardToolStripMenuItem.Click
        ' Same pattern as the Piano item, but it sends program 16.
        If Not KeyboardToolStripMenuItem.Checked Then
            KeyboardToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(16, 0)
        Else
            KeyboardToolStripMenuItem.Checked = False
        End If
    End Sub
    Private Sub OpenMetronomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMetronomeToolStripMenuItem.Click
        Metronome.Show()
    End Sub
    Private Sub PrintItToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ppPreview As New PrintPreviewDialog
    End Sub
    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click
        ' worksheetnu is advanced before the store, so it always indexes the newest image.
        worksheetnu = worksheetnu + 1
        WS(worksheetnu) = New Bitmap(Fretboard.Width, Fretboard.Height)
        ' DrawToBitmap renders the whole panel from its origin, even where the panel is covered on
        ' screen.
        Me.Fretboard.DrawToBitmap(WS(worksheetnu), New Rectangle(0, 0, Fretboard.Width, Fretboard.Height))
        ' Column 0 holds the width and column 1 the height, matching what Fretboard_MouseUp
        ' records.
        WSdim(worksheetnu, 0) = Fretboard.Width
        WSdim(worksheetnu, 1) = Fretboard.Height

    End Sub

    Sub ToolTiper(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every fret label is hooked to this handler, so the sender's Name finds its label among
        ' Fretboard.Controls.
        Dim mm As String = CType(sender, Control).Name
        Dim ddif As Control
        ' Static keeps a single ToolTip across all calls, and all frets share it.
        Static tt As New ToolTip
        For Each ddif In Fretboard.Controls
            If ddif.Name = mm Then
                ' A label with no text gets no tooltip, because a degree needs a note.
                If Not ddif.Text = "" Then
                    ' The tip is the degree of the label's note in the key currently shown in
                    ' Keylist.
                    tt.SetToolTip(ddif, Deduce_degree(Keylist.Text, ddif.Text))
                End If
            End If
        Next
    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        PictureBox7.BackgroundImage = My.Resources.offswtch
        PictureBox6.BackgroundImage = My.Resources.toggledown
        ' The one-second delay lets the toggled switch images show before the form hides.
        Timer2.Interval = 1000
        Timer2.Enabled = True
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling the timer first makes the tick run only once per click.
        Timer2.Enabled = False
        Me.Hide()

        ' The images are restored while the form is hidden, so it reappears with the switch up.
        PictureBox7.BackgroundImage = My.Resources.onswitch
        PictureBox6.BackgroundImage = My.Resources.toggleup
    End Sub
    Private Sub OpenHelpForTheInvertorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenHelpForTheInvertorToolStripMenuItem.Click
        ' Process.Start opens the PDF with whatever program the system associates with it.
        System.Diagnostics.Process.Start(Fappdata + "\data\Helpfiles\The Invertor.pdf")
    End Sub
    Private Sub captureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles captureButton.Click
        ' The caption is the capture state that Fretboard_MouseUp and Fretboard_Paint test.
        If captureButton.Text = "Capture On" Then
            captureButton.Text = "Capture Off"
        Else
            captureButton.Text = "Capture On"
        End If

    End Sub

    Private Sub Fretboard_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseUp
        '-- End rubberband drawing
        SizeRubberBand = False

        ' With SizeRubberBand now False, MouseMove stops updating EndPoint and Paint stops drawing
        ' the frame.
        If captureButton.Text = "Capture On" Then

            ' A down-right drag needs more than 4 pixels on both axes. For example, (20,30) to
            ' (70,90) gives a 46x56 image read from (22,32). A drag that is down-left or up-right
            ' matches neither branch, so nothing is captured.
            If EndPoint.X > StartPoint.X + 4 And EndPoint.Y > StartPoint.Y + 4 Then
                Dim bit As Bitmap = New Bitmap(EndPoint.X - StartPoint.X - 4, EndPoint.Y - StartPoint.Y - 4)
                Dim graphic As Graphics = Graphics.FromImage(bit)

                '' The + 2 keeps the red frame out of the capture
                graphic.CopyFromScreen(Fretboard.PointToScreen(New Point(StartPoint.X + 2, StartPoint.Y + 2)), New Point(0, 0), bit.Size)
                graphic.Dispose()
                worksheetnu = worksheetnu + 1
                WS(worksheetnu) = bit
                WSdim(worksheetnu, 0) = bit.Width
                WSdim(worksheetnu, 1) = bit.Height

            End If

            ' An up-left drag is also sized at the drag extent minus 4, and it is copied from
            ' EndPoint plus 2. For example, a drag from (110,60) to (10,10) gives a 96x46 image read from
            ' (12,12).
            If EndPoint.X < StartPoint.X - 4 And EndPoint.Y < StartPoint.Y - 4 Then
                Dim bit As Bitmap = New Bitmap(StartPoint.X - 4 - EndPoint.X, StartPoint.Y - 4 - EndPoint.Y)
                Dim graphic As Graphics = Graphics.FromImage(bit)

                graphic.CopyFromScreen(Fretboard.PointToScreen(New Point(EndPoint.X + 2, EndPoint.Y + 2)), New Point(0, 0), bit.Size)
                graphic.Dispose()
                worksheetnu = worksheetnu + 1
                WS(worksheetnu) = bit
                WSdim(worksheetnu, 0) = bit.Width
                WSdim(worksheetnu, 1) = bit.Height
            End If

            ' This repaint runs with SizeRubberBand False, which erases the red frame.
            Fretboard.Refresh()
        End If
    End Sub

    Private Sub Fretboard_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Fretboard.Paint
        If captureButton.Text = "Capture On" And SizeRubberBand = True Then
            Dim pe As New Pen(Color.Red, 2)
            pe.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            ' The five points go round the corners and back to the start, giving a closed frame
            ' for any drag direction.
            Dim strtpnt() As Point = New Point() {StartPoint, New Point(EndPoint.X, StartPoint.Y), EndPoint, New Point(StartPoint.X, EndPoint.Y), StartPoint}
            e.Graphics.DrawLines(pe, strtpnt)
            pe.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Sets up the board: the control arrays, the fret names from the designer labels (the notes
    ''' rootnote_change spells by key), the marker names add_marker matches, and the key and scale
    ''' lists, the tempo, note length and saved patterns. Setting Keylist draws the key of C.
    ''' </summary>
    Private Sub Invertor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        notecircle = My.Resources.note_circle
        circleroot = My.Resources.circleroot
        circleselect = My.Resources.circle
        ' SetControlArray must run first, because the loop below reads fretArray.
        SetControlArray()
        ' The loop covers indices 0 to 137, which is 138 fret controls.
        For x = 0 To 137
            addscalefretboardnotes(x) = fretArray(x).Text
            FA(x, 0) = fretArray(x).Name
            ' Each FA entry starts at "0" next to its fret name.
            FA(x, 1) = "0"
            ' The hover handler is attached in code, so the labels need no Handles clause.
            AddHandler fretArray(x).MouseHover, AddressOf ToolTiper
        Next
        tempo = TempoTrackBar.Value
        Notespeed_list.Text = "1/4 notes"
        populate_savedlist()
        populate_scalelist()
        ' Key names are taken from indices 1 to 20, so keynames(0) is not listed.
        For x = 1 To 20
            Keylist.Items.Add(keynames(x))
        Next
        ' The key is set after the lists and fret names are filled, so the draw it triggers finds
        ' them ready.
        Keylist.Text = "C"
    End Sub

    Private Sub Invertor_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Int truncates the width, so a form 1000 pixels wide gives Int(48.6) = 48.
        PictureBox4.Width = Int(0.0486 * Me.Width)
        PictureBox8.Width = PictureBox4.Width
    End Sub

    ''' <summary>
    ''' Pressing starts the capture frame that Fretboard_Paint draws and Fretboard_MouseUp saves.
    ''' </summary>
    Private Sub Fretboard_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseDown
        SizeRubberBand = True
        StartPoint = e.Location
        ' Starting EndPoint at the press point keeps an earlier drag's corner out of the first
        ' frame drawn.
        EndPoint = e.Location
    End Sub

    Private Sub Fretboard_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fretboard.MouseMove
        If SizeRubberBand = True Then
            EndPoint = e.Location
            ' Refresh forces an immediate repaint, so the frame follows the pointer on each move.
            Fretboard.Refresh()
        End If
    End Sub
End Class
