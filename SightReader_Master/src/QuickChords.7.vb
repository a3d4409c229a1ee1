' Handles the menus, printing and small controls of the QuickChords form, working on fields and
' controls the class shares across its parts. The instrument menu items behave as one exclusive
' group, each sending Midi.ProgramChange, and the note speed list sets notespeed. Printing runs
' through printit, which Form1_Shown attaches once to the PrintPage event that the preview and
' page setup handlers then use. printit draws a header chosen by playmode, then fifteen picture
' boxes and fifteen labels at fixed page positions. The camera button stores a screen capture in
' the next worksheet slot, and the switch picture hides the form after a one-second timer.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports AxWMPLib

Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the list's text to notespeed, and each step to a shorter note halves the value (60000,
    ''' 30000, 15000, 7500). Text that matches none of the four strings leaves notespeed at its
    ''' previous value.
    ''' </summary>
    Private Sub Notespeed_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notespeed_list.SelectedIndexChanged
        If Notespeed_list.Text = "1/4 notes" Then notespeed = 60000
        If Notespeed_list.Text = "1/8 notes" Then notespeed = 30000
        If Notespeed_list.Text = "1/16 notes" Then notespeed = 15000
        If Notespeed_list.Text = "1/32 notes" Then notespeed = 7500
    End Sub

    Private Sub OpenMetronomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMetronomeToolStripMenuItem.Click
        Metronome.Show()
    End Sub

    ''' <summary>
    ''' The seven instrument handlers share one pattern: checking an item clears the other six and
    ''' sends that item's program number to Midi on the same second argument, 1. Clicking an item
    ''' that is already checked only unchecks it and sends nothing, so the instrument last sent
    ''' stays in effect while no item shows a check.
    ''' </summary>
    Private Sub AcousticSteelStringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcousticSteelStringToolStripMenuItem.Click
        If AcousticSteelStringToolStripMenuItem.Checked = False Then
            AcousticSteelStringToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            ' Any new instrument item must also be cleared in each of the other handlers, or two
            ' items can show as checked at once.
            Midi.ProgramChange(25, 1)
        Else
            AcousticSteelStringToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub JazzGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JazzGuitarToolStripMenuItem.Click
        If JazzGuitarToolStripMenuItem.Checked = False Then
            JazzGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(26, 1)
        Else
            JazzGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub CleanGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanGuitarToolStripMenuItem.Click
        If CleanGuitarToolStripMenuItem.Checked = False Then
            CleanGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(27, 1)
        Else
            CleanGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub OverdrivenGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverdrivenGuitarToolStripMenuItem.Click
        If OverdrivenGuitarToolStripMenuItem.Checked = False Then
            OverdrivenGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(29, 1)
        Else
            OverdrivenGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub KeyboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboardToolStripMenuItem.Click
        If KeyboardToolStripMenuItem.Checked = False Then
            KeyboardToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(16, 1)
        Else
            KeyboardToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub PianoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PianoToolStripMenuItem.Click
        If PianoToolStripMenuItem.Checked = False Then
            PianoToolStripMenuItem.Checked = True
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(0, 1)
        Else
            PianoToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub GuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuitarToolStripMenuItem.Click
        If GuitarToolStripMenuItem.Checked = False Then
            GuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(24, 1)
        Else
            GuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The two tests are independent, so a click can open both ScaleNotes and ChordNotes, or
    ''' neither when all four texts are empty.
    ''' </summary>
    Private Sub MainPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainPicture.Click
        If chordplaybttn.Text <> "" Or ScalestoChordsCombo.Text <> "" Then
            ScaleNotes.Show()
        End If
        If Chordslistbox.Text <> "" Or ChordstoScalesCombo.Text <> "" Then
            ChordNotes.Show()
        End If
    End Sub

    ''' <summary>
    ''' The preview renders its pages by raising PrintPage, which runs printit only because
    ''' Form1_Shown has already attached it.
    ''' </summary>
    Private Sub PrintChordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintChordsToolStripMenuItem.Click
        Dim Printprew As New PrintPreviewDialog
        ' The preview opens only when PrintWin returns OK. Printprew is disposed on every path,
        ' including Cancel and a caught exception.
        If (PrintWin.ShowDialog()) = DialogResult.OK Then
            Try
                Printprew.Document = pd
                Printprew.WindowState = FormWindowState.Maximized
                Printprew.ShowDialog()
            Catch ex As Exception

                ' Any exception from the preview is shown as a message instead of leaving the
                ' handler.
                MsgBox(ex.Message)

            End Try
        End If
        Printprew.Dispose()
    End Sub


    ''' <summary>
    ''' The dialog edits PrintPageSettings, and the result is copied to the default page settings
    ''' whatever button closes the dialog. That makes the next preview use those margins and that
    ''' orientation.
    ''' </summary>
    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        Try
            SetupPage.PageSettings = PrintPageSettings
            SetupPage.ShowDialog()
            pd.DefaultPageSettings = PrintPageSettings
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps both boxes at a fixed share of the form width. For a form 1000 pixels wide, 0.0486 *
    ''' 1000 = 48.6, and Int cuts it to 48.
    ''' </summary>
    Private Sub QuickChords_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PictureBox16.Width = Int(0.0486 * Me.Width)
        PictureBox17.Width = PictureBox16.Width

    End Sub

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so hiding and showing it again
    ''' does not attach printit a second time. A second attachment would draw every page twice.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        AddHandler pd.PrintPage, AddressOf printit
    End Sub

    ''' <summary>
    ''' Builds one printed page in three layers: header text chosen by playmode, a grid of fifteen
    ''' picture box images, then fifteen label texts at fixed coordinates. All positions are in page
    ''' units from the top-left corner.
    ''' </summary>
    Private Sub printit(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim bmp As Bitmap
        Dim reg As Rectangle
        Dim PictureBox As PictureBox
        PictureBox = PictureBox1
        Dim imagePositionX As Integer
        Dim imagePositionY As Integer
        If playmode = 1 Then

            e.Graphics.DrawString(Keylist.Text + ChordNametextbox.Text, New Font("freak", 35, FontStyle.Bold), Brushes.Black, 50, 100)

        End If
        If playmode = 2 Then

            e.Graphics.DrawString(Keylist.Text + " " + ScaleNametextbox.Text, New Font("Arial", 35, FontStyle.Bold), Brushes.Black, 50, 50)

        End If
        If playmode = 4 Then

            e.Graphics.DrawString("The " + qkey + ChordNametextbox.Text + " chord over the", New Font("freak", 35, FontStyle.Bold), Brushes.Black, 50, 50)
            e.Graphics.DrawString(Keylist.Text + " " + ScaleNametextbox.Text + " Scale", New Font("Arial", 35, FontStyle.Bold), Brushes.Black, 50, 120)
        End If
        If playmode = 3 Then

            e.Graphics.DrawString(Keylist.Text + " " + ScaleNametextbox.Text + " Scale", New Font("Arial", 35, FontStyle.Bold), Brushes.Black, 50, 50)
            e.Graphics.DrawString(Keylist.Text + ChordNametextbox.Text + " chord", New Font("freak", 35, FontStyle.Bold), Brushes.Black, 50, 120)
        End If
        ' The grid has rows of 5, 3, 3 and 4 boxes. x is 80 plus 150 per column and y is 250 plus
        ' 200 per row. Box 8, for example, is the third box of the second row, so it lands at x =
        ' 380, y = 450.
        For i As Integer = 1 To 15
            If i = 1 Then
                PictureBox = PictureBox1
                imagePositionX = 80
                imagePositionY = 250
            End If
            If i = 2 Then
                PictureBox = PictureBox2
                imagePositionX = 80 + 150
                imagePositionY = 250
            End If
            If i = 3 Then
                PictureBox = PictureBox3
                imagePositionX = 80 + 150 + 150
                imagePositionY = 250
            End If
            If i = 4 Then
                PictureBox = PictureBox4
                imagePositionX = 80 + 150 + 150 + 150
                imagePositionY = 250
            End If
            If i = 5 Then
                PictureBox = PictureBox5
                imagePositionX = 80 + 150 + 150 + 150 + 150
                imagePositionY = 250
            End If
            If i = 6 Then
                PictureBox = PictureBox6
                imagePositionX = 80
                imagePositionY = 250 + 200
            End If
            If i = 7 Then
                PictureBox = PictureBox7
                imagePositionX = 80 + 150
                imagePositionY = 250 + 200
            End If
            If i = 8 Then
                PictureBox = PictureBox8
                imagePositionX = 80 + 150 + 150
                imagePositionY = 250 + 200
            End If
            If i = 9 Then
                PictureBox = PictureBox9
                imagePositionX = 80
                imagePositionY = 250 + 200 + 200
            End If
            If i = 10 Then
                PictureBox = PictureBox10
                imagePositionX = 80 + 150
                imagePositionY = 250 + 200 + 200
            End If
            If i = 11 Then
                PictureBox = PictureBox11
                imagePositionX = 80 + 150 + 150
                imagePositionY = 250 + 200 + 200
            End If
            If i = 12 Then
                PictureBox = PictureBox12
                imagePositionX = 80
                imagePositionY = 250 + 200 + 200 + 200
            End If
            If i = 13 Then
                PictureBox = PictureBox13
                imagePositionX = 80 + 150
                imagePositionY = 250 + 200 + 200 + 200
            End If
            If i = 14 Then
                PictureBox = PictureBox14
                imagePositionX = 80 + 150 + 150
                imagePositionY = 250 + 200 + 200 + 200
            End If
            If i = 15 Then
                PictureBox = PictureBox15
                imagePositionX = 80 + 150 + 150 + 150
                imagePositionY = 250 + 200 + 200 + 200
            End If
            '=========================================
            bmp = New Bitmap(PictureBox.Width, PictureBox.Height)
            ' The copy rectangle and the drawn size are 30 larger than the box each way, while the
            ' bitmap is only box-sized. DrawImage therefore stretches the box image into a
            ' (Width+30) x (Height+30) area.
            reg = New Rectangle(0, 0, PictureBox.Width + 30, PictureBox.Height + 30)
            PictureBox.DrawToBitmap(bmp, reg)
            e.Graphics.DrawImage(bmp, imagePositionX, imagePositionY, PictureBox.Width + 30, PictureBox.Height + 30)
            ' A bitmap is created on each pass, so each one is disposed before the next is made.
            bmp.Dispose()
        Next

        ' centrespace moves a label 8 units to the right when its text is one character. A "C" for
        ' Label1 prints at x = 213, while "C#" prints at x = 205, which roughly centres both. The
        ' value is reset to -5 before each label so that one label's length does not carry over to
        ' the next.
        Dim centrespace As Integer = -5
        Dim labelFont As New Font("Arial", 12, FontStyle.Bold)
        If Len(Label15.Text) = 1 Then
            centrespace = 3
        End If
        ' Label15 is drawn first and Label14 last, each at its own hand-placed x and y. Moving a
        ' picture box in the grid does not move its label, so both sets of coordinates must be
        ' changed together.
        e.Graphics.DrawString(Label15.Text, labelFont, Brushes.Black, 60 + centrespace, 300)
        centrespace = -5
        If Len(Label1.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label1.Text, labelFont, Brushes.Black, 210 + centrespace, 253)
        centrespace = -5
        If Len(Label2.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label2.Text, labelFont, Brushes.Black, 360 + centrespace, 300)
        centrespace = -5
        If Len(Label3.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label3.Text, labelFont, Brushes.Black, 510 + centrespace, 349)
        centrespace = -5
        If Len(Label4.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label4.Text, labelFont, Brushes.Black, 660 + centrespace, 300)
        centrespace = -5
        If Len(Label5.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label5.Text, labelFont, Brushes.Black, 60 + centrespace, 453)
        centrespace = -5
        If Len(Label6.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label6.Text, labelFont, Brushes.Black, 210 + centrespace, 522)
        centrespace = -5
        If Len(Label7.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label7.Text, labelFont, Brushes.Black, 360 + centrespace, 453)
        centrespace = -5
        If Len(Label8.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label8.Text, labelFont, Brushes.Black, 60 + centrespace, 676)
        centrespace = -5
        If Len(Label9.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label9.Text, labelFont, Brushes.Black, 210 + centrespace, 722)
        centrespace = -5
        If Len(Label10.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label10.Text, labelFont, Brushes.Black, 360 + centrespace, 676)
        centrespace = -5
        If Len(Label11.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label11.Text, labelFont, Brushes.Black, 60 + centrespace, 900)
        centrespace = -5
        If Len(Label12.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label12.Text, labelFont, Brushes.Black, 210 + centrespace, 874)
        centrespace = -5
        If Len(Label13.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label13.Text, labelFont, Brushes.Black, 360 + centrespace, 900)
        centrespace = -5
        If Len(Label14.Text) = 1 Then
            centrespace = 3
        End If
        e.Graphics.DrawString(Label14.Text, labelFont, Brushes.Black, 510 + centrespace, 900)
        labelFont.Dispose()
    End Sub

    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click
        ' CopyFromScreen reads screen coordinates, not form coordinates, so this 173 x 176 area
        ' is offset by the form's position on screen.
        Dim bounds As Rectangle = New Rectangle(Me.Left + 275, Me.Top + 251, 173, 176)

        ' A 32-bit ARGB bitmap of the same 173 x 176 size, so the copy fills it exactly with no
        ' scaling.
        Dim bmp As Bitmap = New Bitmap(bounds.Width, bounds.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim g As System.Drawing.Graphics
        g = Graphics.FromImage(bmp)
        g.CopyFromScreen(bounds.Location, New Point(0, 0), bounds.Size)
        ' Only the Graphics is disposed. The bitmap stays alive because it is stored below and
        ' used after this handler returns.
        g.Dispose()
        ' The index is increased before the store, so each capture takes the slot after the last
        ' one used. The WSdim row with the same index records its width (column 0) and height
        ' (column 1), matching the bounds above.
        worksheetnu = worksheetnu + 1
        ' The slot holds the screen capture itself.
        WS(worksheetnu) = bmp
        WSdim(worksheetnu, 0) = 173
        WSdim(worksheetnu, 1) = 176
    End Sub

    ''' <summary>
    ''' Paints the form background as a horizontal gradient from white at the left edge to orange at
    ''' x = Width. The gradient ends use the outer form width, while the fill covers only the client
    ''' rectangle.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)


        Dim g As Graphics = e.Graphics
        Dim lineGradientBrush As _
        New System.Drawing.Drawing2D.LinearGradientBrush( _
            New Point(0, 0), New Point(Width, 0), _
            Color.White, Color.Orange)
        g.FillRectangle(lineGradientBrush, ClientRectangle)
        ' The brush is disposed after the fill, since a new one is built on every paint.
        lineGradientBrush.Dispose()


    End Sub


    ''' <summary>
    ''' Disabling the timer first makes the one-second delay fire only once. The switch images are
    ''' reset to their on state after hiding, so the form shows the switch on the next time it
    ''' appears.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        Me.Hide()
        PictureBox20.BackgroundImage = My.Resources.onswitch
        PictureBox21.BackgroundImage = My.Resources.toggleup

    End Sub


    ''' <summary>
    ''' Shows the off images at once, then Timer4 hides the form a second later, so the user sees
    ''' the switch move before the window goes. A second click within that second resets the same
    ''' one-shot timer.
    ''' </summary>
    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox21.Click
        PictureBox20.BackgroundImage = My.Resources.offswtch
        PictureBox21.BackgroundImage = My.Resources.toggledown
        Timer4.Interval = 1000
        Timer4.Enabled = True

    End Sub
End Class
