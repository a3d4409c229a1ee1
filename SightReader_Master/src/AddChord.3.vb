' Handles the chord-entry form's controls. Each degree checkbox passes its degree string to
' surffretboard when checked, unless fretclicker is True, and to cleannote when unchecked. The
' clear controls call cleannote for a degree and its compound partner. Other handlers silence MIDI
' notes, save fretboard snapshots into the shared WS and WSdim arrays, set fret tooltips through
' Deduce_degree, hide the form after a one-second switch animation and keep the instrument menu
' items exclusive.
Imports SightReader_Master.Module1

Partial Public Class AddChord
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls Midi.Note_Off with 0 and every note number from 0 to 127, so no note number is left
    ''' out, then stops Timer1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        For i = 0 To 127
            ' CByte cannot overflow here because i never exceeds 127.
            Midi.Note_Off(0, CByte(i))
        Next
        Timer1.Enabled = False
    End Sub


    ''' <summary>
    ''' Despite its name, this handler is wired to Three, and it follows the same pattern as the
    ''' other degree boxes.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Three.CheckedChanged
        If Three.Checked Then

            If fretclicker = False Then

                surffretboard("3")
            End If
        Else
            cleannote("3")
        End If
    End Sub

    Private Sub SevenBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seven.CheckedChanged

        If Seven.Checked Then
            If fretclicker = False Then
                surffretboard("7")
            End If
        Else
            cleannote("7")
        End If

    End Sub

    Private Sub twobox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles twobox.CheckedChanged
        If twobox.Checked Then
            If fretclicker = False Then

                surffretboard("2")

            End If
        Else
            cleannote("2")
        End If

    End Sub

    ''' <summary>
    ''' Clears degree 2 together with 9, its compound form an octave higher. Nothing runs when
    ''' clear2 becomes unchecked.
    ''' </summary>
    Private Sub clear2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear2.CheckedChanged
        If clear2.Checked Then
            cleannote("2")
            cleannote("9")
        End If
    End Sub

    Private Sub Four_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Four.CheckedChanged
        If Four.Checked Then
            If fretclicker = False Then


                surffretboard("4")
            End If
        Else
            cleannote("4")
        End If

    End Sub

    Private Sub eleven_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eleven.CheckedChanged

        If (eleven.Checked) Then

            If fretclicker = False Then
                surffretboard("11")


            End If

        Else
            cleannote("11")
        End If

    End Sub

    ''' <summary>
    ''' Clears 4 together with 11, its compound form.
    ''' </summary>
    Private Sub Clear4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear4.CheckedChanged
        If (Clear4.Checked) Then
            cleannote("4")
            cleannote("11")
        End If
    End Sub

    Private Sub Five_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Five.CheckedChanged
        If (Five.Checked) Then
            If fretclicker = False Then


                surffretboard("5")
            End If
        Else
            cleannote("5")
        End If
    End Sub

    ''' <summary>
    ''' Clears 6 together with 13, its compound form.
    ''' </summary>
    Private Sub Clear6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear6.CheckedChanged
        If Clear6.Checked Then
            cleannote("6")
            cleannote("13")
        End If
    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter

    End Sub

    Private Sub nine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nine.CheckedChanged
        If nine.Checked Then
            If fretclicker = False Then


                surffretboard("9")
            End If
        Else
            cleannote("9")
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other clear controls, this one clears a single degree, b9.
    ''' </summary>
    Private Sub Clearb9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clearb9.CheckedChanged
        If Clearb9.Checked Then
            cleannote("b9")
        End If

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Tempo_label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempo_label.Click

    End Sub

    Private Sub OpenMetronomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMetronomeToolStripMenuItem.Click
        Metronome.Show()

    End Sub

    Private Sub Camerabttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camerabttn.Click


        ' The counter is advanced before it is used, so each snapshot gets a new index and
        ' worksheetnu always names the latest one. Starting from 0, the first snapshot lands in
        ' slot 1.
        worksheetnu += 1

        WS(worksheetnu) = New Bitmap(Fretboard.Width, Fretboard.Height)
        Fretboard.DrawToBitmap(WS(worksheetnu), New Rectangle(0, 0, Fretboard.Width, Fretboard.Height))


        ' Column 0 of WSdim holds the snapshot width and column 1 holds its height, both at the
        ' fretboard's size when the snapshot was taken.
        WSdim(worksheetnu, 0) = Fretboard.Width

        WSdim(worksheetnu, 1) = Fretboard.Height


    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        Dim g As Graphics = e.Graphics
        ' The gradient runs horizontally from white at x 0 to SeaShell at the form width. Using
        ' disposes the brush after every paint.
        Using BlueBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), Color.White, Color.SeaShell)
            g.FillRectangle(BlueBrush, Me.ClientRectangle)
        End Using
    End Sub

    ''' <summary>
    ''' One ToolTip instance serves every fret control and is disposed together with the form.
    ''' </summary>
    Private fret_tool_tip As New ToolTip()

    Private Sub AddChord_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        fret_tool_tip.Dispose()
    End Sub

    ''' <summary>
    ''' Matches the sender's Name against the Fretboard's child controls and gives any match with
    ''' non-empty text a tooltip from Deduce_degree, using the key in Keylist and the control's
    ''' text.
    ''' </summary>
    Sub ToolTiper(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim temp As String = DirectCast(sender, Windows.Forms.Control).Name

        Dim tool_tip As ToolTip = fret_tool_tip

        For Each cntrl As Control In Fretboard.Controls
            If cntrl.Name = temp Then
                If cntrl.Text <> "" Then

                    tool_tip.SetToolTip(cntrl, Deduce_degree(Keylist.Text, cntrl.Text))

                End If

            End If
        Next


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The timer is disabled first so the tick runs only once per click. It then restores the
        ' on-switch images so the form looks switched on the next time it is shown.
        Timer2.Enabled = False
        Me.Hide()
        PictureBox7.BackgroundImage = My.Resources.onswitch
        PictureBox6.BackgroundImage = My.Resources.toggleup

    End Sub

    ''' <summary>
    ''' Shows the off and toggle-down images, then hides the form through Timer2 after 1000 ms.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        PictureBox7.BackgroundImage = My.Resources.offswtch
        PictureBox6.BackgroundImage = My.Resources.toggledown
        Timer2.Interval = 1000
        Timer2.Enabled = True

    End Sub

    Private Sub AddChord_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps PictureBox4 at 4.86% of the form width, and PictureBox8 copies that width. For
        ' example, a 1000-pixel form gives Int(48.6), which is 48.
        PictureBox4.Width = Int(0.0486 * Me.Width)
        PictureBox8.Width = PictureBox4.Width

    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        ' Starts the help PDF under Fappdata by its path, which leaves the viewer choice to the
        ' shell's file association.
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Adding Chords and Scales.pdf")

    End Sub

    ''' <summary>
    ''' The instrument items act as one radio group, as on SRWindow: only the clicked item stays
    ''' checked and the dropdown shows the guitar or the bass.
    ''' </summary>
    Private Sub Instrument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gatnormal.Click, Bass4String.Click, Bass5String.Click, Bass6String.Click
        ' Each item is compared with sender by reference, so exactly one item ends up checked, and
        ' clicking an item that is already checked keeps it checked.
        Gatnormal.Checked = sender Is Gatnormal
        Bass4String.Checked = sender Is Bass4String
        Bass5String.Checked = sender Is Bass5String
        Bass6String.Checked = sender Is Bass6String
        If sender Is Gatnormal Then
            ToolStripDropDownButton1.Image = My.Resources.guitarsmall
        Else
            ToolStripDropDownButton1.Image = My.Resources.basssmall
        End If
    End Sub
End Class
