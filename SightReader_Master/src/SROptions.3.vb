' Keeps the option form's controls and captions in step, and draws the selected scale onto a
' 96-position fretboard. Each trackbar has a Scroll and a ValueChanged handler that map its
' position to a frequency word. Each of 29 checkboxes shows or hides a pair of combo boxes and
' their labels, and the bass play button flips its caption and copies it to SRWindow. Choosing a
' scale or pressing the all-strings button clears SightReader_Module.fretboardclick, then calls
' loadscale and then fretboardposition. loadscale first calls rootnote_change and then writes note
' names and circle images into the shared fretarray controls, using the scales, keys and keynames
' tables and the key shown in SRWindow.keybox.
Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unticks the group checkboxes SGroup(1) through SGroup(29) and clears the grouping name, so
    ''' SGroup must accept indexes up to 29. Index 0 is never touched here.
    ''' </summary>
    Private Sub NonegroupBttn_Click(sender As System.Object, e As System.EventArgs) Handles NonegroupBttn.Click
        Dim a As Integer
        For a = 1 To 29
            SGroup(a).Checked = False
        Next
        NameGroupingTBox.Text = ""
    End Sub


    ''' <summary>
    ''' Ticks all six string checkboxes, then redraws the fretboard the same way a new scale
    ''' selection does.
    ''' </summary>
    Private Sub Allstringsbttn_Click(sender As System.Object, e As System.EventArgs) Handles Allstringsbttn.Click
        EstringCB.Checked = True
        AstringCB.Checked = True
        DstringCB.Checked = True
        GstringCB.Checked = True
        BstringCB.Checked = True
        HEstringCB.Checked = True
        ' Cleared before the redraw, in the same order as ScaleListBox_SelectedIndexChanged, so
        ' both paths reach loadscale and fretboardposition with the flag in the same state.
        SightReader_Module.fretboardclick = False
        loadscale()
        fretboardposition()
    End Sub


    ''' <summary>
    ''' Scroll runs while the user drags the bar, and ValueChanged also runs when code sets Value,
    ''' so the label stays correct either way. Any value outside 0 to 3 leaves the label text as it
    ''' was.
    ''' </summary>
    Private Sub Acctrackbar_Scroll(sender As System.Object, e As System.EventArgs) Handles Acctrackbar.Scroll
        If Acctrackbar.Value = 0 Then AccLabel.Text = "Never"
        If Acctrackbar.Value = 1 Then AccLabel.Text = "Rarely"
        If Acctrackbar.Value = 2 Then AccLabel.Text = "Sometimes"
        If Acctrackbar.Value = 3 Then AccLabel.Text = "Often"
    End Sub


    Private Sub Acctrackbar_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Acctrackbar.ValueChanged
        If Acctrackbar.Value = 0 Then AccLabel.Text = "Never"
        If Acctrackbar.Value = 1 Then AccLabel.Text = "Rarely"
        If Acctrackbar.Value = 2 Then AccLabel.Text = "Sometimes"
        If Acctrackbar.Value = 3 Then AccLabel.Text = "Often"
    End Sub


    ''' <summary>
    ''' This bar has a fifth position: 4 means "Only Chords". After the label is set, the library
    ''' check runs on every scroll, even a scroll to 0. If ChordLibLabel still reads "None Loaded",
    ''' the bar snaps back to 0, the label is rewritten to "Never" directly, and the user is told to
    ''' load a library first.
    ''' </summary>
    Private Sub ChordTBar_Scroll(sender As System.Object, e As System.EventArgs) Handles ChordTBar.Scroll
        If ChordTBar.Value = 0 Then ChordLabel.Text = "Never"
        If ChordTBar.Value = 1 Then ChordLabel.Text = "Rarely"
        If ChordTBar.Value = 2 Then ChordLabel.Text = "Sometimes"
        If ChordTBar.Value = 3 Then ChordLabel.Text = "Often"
        If ChordTBar.Value = 4 Then ChordLabel.Text = "Only Chords"
        If ChordLibLabel.Text = "None Loaded" Then
            ChordTBar.Value = 0
            ChordLabel.Text = "Never"
            MsgBox("you need to load a chord library if you want to use the chords.  Do that now")
        End If

    End Sub

    ''' <summary>
    ''' The Handles clause wires this to ChordChartTbar.ValueChanged, so it runs whenever the chord
    ''' chart bar changes, next to ChordChartTbar_ValueChanged. It refreshes ChordLabel from
    ''' ChordTBar's current value.
    ''' </summary>
    Private Sub ChordTBar_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ChordChartTbar.ValueChanged
        If ChordTBar.Value = 0 Then ChordLabel.Text = "Never"
        If ChordTBar.Value = 1 Then ChordLabel.Text = "Rarely"
        If ChordTBar.Value = 2 Then ChordLabel.Text = "Sometimes"
        If ChordTBar.Value = 3 Then ChordLabel.Text = "Often"
        If ChordTBar.Value = 4 Then ChordLabel.Text = "Only Chords"
    End Sub

    ''' <summary>
    ''' Shows ChordLib1 without blocking this form and keeps it on top of other windows while the
    ''' user picks a library.
    ''' </summary>
    Private Sub LoadChordBttn_Click(sender As System.Object, e As System.EventArgs) Handles LoadChordBttn.Click
        ChordLib1.Show()
        ChordLib1.TopMost = True
    End Sub

    Private Sub ChordChartTbar_Scroll(sender As System.Object, e As System.EventArgs) Handles ChordChartTbar.Scroll
        If ChordChartTbar.Value = 0 Then ChordChartLabel.Text = "Never"
        If ChordChartTbar.Value = 1 Then ChordChartLabel.Text = "Rarely"
        If ChordChartTbar.Value = 2 Then ChordChartLabel.Text = "Sometimes"
        If ChordChartTbar.Value = 3 Then ChordChartLabel.Text = "Often"

    End Sub

    Private Sub ChordChartTbar_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ChordChartTbar.ValueChanged
        If ChordChartTbar.Value = 0 Then ChordChartLabel.Text = "Never"
        If ChordChartTbar.Value = 1 Then ChordChartLabel.Text = "Rarely"
        If ChordChartTbar.Value = 2 Then ChordChartLabel.Text = "Sometimes"
        If ChordChartTbar.Value = 3 Then ChordChartLabel.Text = "Often"

    End Sub

    ''' <summary>
    ''' The caption itself holds the on/off state. Any text other than "Bass Play On" switches to
    ''' "Bass Play On". Each branch writes the same caption to SRWindow's button so both windows
    ''' show the same state.
    ''' </summary>
    Private Sub ChordChartBttn_Click(sender As System.Object, e As System.EventArgs) Handles ChordChartBttn.Click
        If ChordChartBttn.Text = "Bass Play On" Then
            ChordChartBttn.Text = "Bass Play Off"
            SRWindow.ChordChartBttn.Text = "Bass Play Off"
        Else
            ChordChartBttn.Text = "Bass Play On"
            SRWindow.ChordChartBttn.Text = "Bass Play On"
        End If
    End Sub


    ''' <summary>
    ''' Same 0 to 3 mapping as the other frequency bars. Scroll covers user dragging and
    ''' ValueChanged covers changes made in code.
    ''' </summary>
    Private Sub TiedTBar_Scroll(sender As System.Object, e As System.EventArgs) Handles TiedTBar.Scroll
        If TiedTBar.Value = 0 Then TiedLabel.Text = "Never"
        If TiedTBar.Value = 1 Then TiedLabel.Text = "Rarely"
        If TiedTBar.Value = 2 Then TiedLabel.Text = "Sometimes"
        If TiedTBar.Value = 3 Then TiedLabel.Text = "Often"

    End Sub

    Private Sub TiedTBar_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TiedTBar.ValueChanged
        If TiedTBar.Value = 0 Then TiedLabel.Text = "Never"
        If TiedTBar.Value = 1 Then TiedLabel.Text = "Rarely"
        If TiedTBar.Value = 2 Then TiedLabel.Text = "Sometimes"
        If TiedTBar.Value = 3 Then TiedLabel.Text = "Often"

    End Sub

    ''' <summary>
    ''' Each CheckBoxN toggles ComboBox(2N-1), ComboBox(2N), Label(2N+2) and Label(2N+3) together.
    ''' For example, CheckBox5 controls ComboBox9, ComboBox10, Label12 and Label13. The handlers
    ''' that follow repeat this pattern up to N = 29.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ComboBox1.Visible = True
            ComboBox2.Visible = True
            Label4.Visible = True
            Label5.Visible = True
        Else
            ComboBox1.Visible = False
            ComboBox2.Visible = False
            Label4.Visible = False
            Label5.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' N = 2 in the pattern: ComboBox3/4 and Label6/7.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ComboBox3.Visible = True
            ComboBox4.Visible = True
            Label6.Visible = True
            Label7.Visible = True
        Else
            ComboBox3.Visible = False
            ComboBox4.Visible = False
            Label6.Visible = False
            Label7.Visible = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            ComboBox5.Visible = True
            ComboBox6.Visible = True
            Label8.Visible = True
            Label9.Visible = True
        Else
            ComboBox5.Visible = False
            ComboBox6.Visible = False
            Label8.Visible = False
            Label9.Visible = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ComboBox7.Visible = True
            ComboBox8.Visible = True
            Label10.Visible = True
            Label11.Visible = True
        Else
            ComboBox7.Visible = False
            ComboBox8.Visible = False
            Label10.Visible = False
            Label11.Visible = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            ComboBox9.Visible = True
            ComboBox10.Visible = True
            Label12.Visible = True
            Label13.Visible = True
        Else
            ComboBox9.Visible = False
            ComboBox10.Visible = False
            Label12.Visible = False
            Label13.Visible = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            ComboBox11.Visible = True
            ComboBox12.Visible = True
            Label14.Visible = True
            Label15.Visible = True
        Else
            ComboBox11.Visible = False
            ComboBox12.Visible = False
            Label14.Visible = False
            Label15.Visible = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            ComboBox13.Visible = True
            ComboBox14.Visible = True
            Label16.Visible = True
            Label17.Visible = True
        Else
            ComboBox13.Visible = False
            ComboBox14.Visible = False
            Label16.Visible = False
            Label17.Visible = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            ComboBox15.Visible = True
            ComboBox16.Visible = True
            Label18.Visible = True
            Label19.Visible = True
        Else
            ComboBox15.Visible = False
            ComboBox16.Visible = False
            Label18.Visible = False
            Label19.Visible = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            ComboBox17.Visible = True
            ComboBox18.Visible = True
            Label20.Visible = True
            Label21.Visible = True
        Else
            ComboBox17.Visible = False
            ComboBox18.Visible = False
            Label20.Visible = False
            Label21.Visible = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            ComboBox19.Visible = True
            ComboBox20.Visible = True
            Label22.Visible = True
            Label23.Visible = True
        Else
            ComboBox19.Visible = False
            ComboBox20.Visible = False
            Label22.Visible = False
            Label23.Visible = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            ComboBox21.Visible = True
            ComboBox22.Visible = True
            Label24.Visible = True
            Label25.Visible = True
        Else
            ComboBox21.Visible = False
            ComboBox22.Visible = False
            Label24.Visible = False
            Label25.Visible = False
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            ComboBox23.Visible = True
            ComboBox24.Visible = True
            Label26.Visible = True
            Label27.Visible = True
        Else
            ComboBox23.Visible = False
            ComboBox24.Visible = False
            Label26.Visible = False
            Label27.Visible = False
        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            ComboBox25.Visible = True
            ComboBox26.Visible = True
            Label28.Visible = True
            Label29.Visible = True
        Else
            ComboBox25.Visible = False
            ComboBox26.Visible = False
            Label28.Visible = False
            Label29.Visible = False
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then
            ComboBox27.Visible = True
            ComboBox28.Visible = True
            Label30.Visible = True
            Label31.Visible = True
        Else
            ComboBox27.Visible = False
            ComboBox28.Visible = False
            Label30.Visible = False
            Label31.Visible = False
        End If
    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked = True Then
            ComboBox29.Visible = True
            ComboBox30.Visible = True
            Label32.Visible = True
            Label33.Visible = True
        Else
            ComboBox29.Visible = False
            ComboBox30.Visible = False
            Label32.Visible = False
            Label33.Visible = False
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Checked = True Then
            ComboBox31.Visible = True
            ComboBox32.Visible = True
            Label34.Visible = True
            Label35.Visible = True
        Else
            ComboBox31.Visible = False
            ComboBox32.Visible = False
            Label34.Visible = False
            Label35.Visible = False
        End If
    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox17.CheckedChanged
        If CheckBox17.Checked = True Then
            ComboBox33.Visible = True
            ComboBox34.Visible = True
            Label36.Visible = True
            Label37.Visible = True
        Else
            ComboBox33.Visible = False
            ComboBox34.Visible = False
            Label36.Visible = False
            Label37.Visible = False
        End If
    End Sub

    Private Sub CheckBox18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox18.CheckedChanged
        If CheckBox18.Checked = True Then
            ComboBox35.Visible = True
            ComboBox36.Visible = True
            Label38.Visible = True
            Label39.Visible = True
        Else
            ComboBox35.Visible = False
            ComboBox36.Visible = False
            Label38.Visible = False
            Label39.Visible = False
        End If
    End Sub

    Private Sub CheckBox19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If CheckBox19.Checked = True Then
            ComboBox37.Visible = True
            ComboBox38.Visible = True
            Label40.Visible = True
            Label41.Visible = True
        Else
            ComboBox37.Visible = False
            ComboBox38.Visible = False
            Label40.Visible = False
            Label41.Visible = False
        End If
    End Sub

    Private Sub CheckBox20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Checked = True Then
            ComboBox39.Visible = True
            ComboBox40.Visible = True
            Label42.Visible = True
            Label43.Visible = True
        Else
            ComboBox39.Visible = False
            ComboBox40.Visible = False
            Label42.Visible = False
            Label43.Visible = False
        End If
    End Sub

    Private Sub CheckBox21_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox21.CheckedChanged
        If CheckBox21.Checked = True Then
            ComboBox41.Visible = True
            ComboBox42.Visible = True
            Label44.Visible = True
            Label45.Visible = True
        Else
            ComboBox41.Visible = False
            ComboBox42.Visible = False
            Label44.Visible = False
            Label45.Visible = False
        End If
    End Sub

    Private Sub CheckBox22_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox22.CheckedChanged
        If CheckBox22.Checked = True Then
            ComboBox43.Visible = True
            ComboBox44.Visible = True
            Label46.Visible = True
            Label47.Visible = True
        Else
            ComboBox43.Visible = False
            ComboBox44.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        End If
    End Sub

    Private Sub CheckBox23_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox23.CheckedChanged
        If CheckBox23.Checked = True Then
            ComboBox45.Visible = True
            ComboBox46.Visible = True
            Label48.Visible = True
            Label49.Visible = True
        Else
            ComboBox45.Visible = False
            ComboBox46.Visible = False
            Label48.Visible = False
            Label49.Visible = False
        End If
    End Sub

    Private Sub CheckBox24_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox24.CheckedChanged
        If CheckBox24.Checked = True Then
            ComboBox47.Visible = True
            ComboBox48.Visible = True
            Label50.Visible = True
            Label51.Visible = True
        Else
            ComboBox47.Visible = False
            ComboBox48.Visible = False
            Label50.Visible = False
            Label51.Visible = False
        End If
    End Sub

    Private Sub CheckBox25_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox25.CheckedChanged
        If CheckBox25.Checked = True Then
            ComboBox49.Visible = True
            ComboBox50.Visible = True
            Label52.Visible = True
            Label53.Visible = True
        Else
            ComboBox49.Visible = False
            ComboBox50.Visible = False
            Label52.Visible = False
            Label53.Visible = False
        End If
    End Sub

    Private Sub CheckBox26_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox26.CheckedChanged
        If CheckBox26.Checked = True Then
            ComboBox51.Visible = True
            ComboBox52.Visible = True
            Label54.Visible = True
            Label55.Visible = True
        Else
            ComboBox51.Visible = False
            ComboBox52.Visible = False
            Label54.Visible = False
            Label55.Visible = False
        End If
    End Sub

    Private Sub CheckBox27_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox27.CheckedChanged
        If CheckBox27.Checked = True Then
            ComboBox53.Visible = True
            ComboBox54.Visible = True
            Label56.Visible = True
            Label57.Visible = True
        Else
            ComboBox53.Visible = False
            ComboBox54.Visible = False
            Label56.Visible = False
            Label57.Visible = False
        End If
    End Sub

    Private Sub CheckBox28_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox28.CheckedChanged
        If CheckBox28.Checked = True Then
            ComboBox55.Visible = True
            ComboBox56.Visible = True
            Label58.Visible = True
            Label59.Visible = True
        Else
            ComboBox55.Visible = False
            ComboBox56.Visible = False
            Label58.Visible = False
            Label59.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The last handler in the pattern: N = 29 gives ComboBox57/58 and Label60/61.
    ''' </summary>
    Private Sub CheckBox29_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox29.CheckedChanged
        If CheckBox29.Checked = True Then
            ComboBox57.Visible = True
            ComboBox58.Visible = True
            Label60.Visible = True
            Label61.Visible = True
        Else
            ComboBox57.Visible = False
            ComboBox58.Visible = False
            Label60.Visible = False
            Label61.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any change of selected scale triggers a full redraw. The flag is cleared before loadscale
    ''' and fretboardposition run, as in Allstringsbttn_Click.
    ''' </summary>
    Private Sub ScaleListBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ScaleListBox.SelectedIndexChanged
        SightReader_Module.fretboardclick = False
        loadscale()
        fretboardposition()
    End Sub

    ''' <summary>
    ''' Rebuilds the fretboard labels for the scale named in ScaleListBox, in the key shown in
    ''' SRWindow.keybox. fretarray and Vfretboard1 are indexed 0 to 95, so each needs at least 96
    ''' entries. The order is: reset Vfretboard1, let rootnote_change mark the key's notes, clear
    ''' all labels and images, then place the scale degrees.
    ''' </summary>
    Private Sub loadscale()

        Dim note As String
        Dim selected As Integer = 1
        Dim increment As Integer
        Dim start As Integer = 2
        Dim Vcounter As Integer
        Dim counter As Integer
        Dim checked As String
        ' Zeroes all 96 fretboard entries before any other work. The same reset is repeated after
        ' the scale lookup.
        For Vcounter = 0 To 95 Step 1
            Vfretboard1(Vcounter) = 0 'Fretboard
        Next
        rootnote_change()
        For Vcounter = 0 To 95 Step 1
            fretarray(Vcounter).Text = ""
            fretarray(Vcounter).Image = Nothing
        Next
        selected = 0
        ' Linear search for the row whose column 0 equals the list box text. The loop has no upper
        ' bound, so ScaleListBox.Text must match the name of some row in scales.
        Do Until scales(selected, 0) = ScaleListBox.Text
            selected = selected + 1
        Loop
        For Vcounter = 0 To 95 Step 1
            Vfretboard1(Vcounter) = 0
        Next
        NameText.Text = scales(selected, 0)
        ' Column 1 holds the number of degrees as text. Val turns it into a number, and text that
        ' is not a number gives 0, so the placing loop below then does nothing. Layout for start =
        ' 7: columns 2 to 8 are the degrees. After the loop, increment is 8, so column 9 is
        ' compared with "none" and column 10 is read as the description.
        start = Val(scales(selected, 1))
        start = Val(scales(selected, 1))
        ' For each degree, all 96 positions are scanned, so the work is start × 96 calls to
        ' addscalefretboardnotes, Chord_degree and SameNote. Chord_degree spells the degree in the
        ' current key. Its third argument is "Y" when EnharmonicCheckbox is unticked and "N" when
        ' it is ticked.
        For increment = 1 To start
            For Vcounter = 0 To 95

                note = addscalefretboardnotes(Vcounter)
                ' The two conditions are exact opposites, so checked is always assigned before
                ' SameNote uses it.
                If EnharmonicCheckbox.Checked = False Then
                    checked = Chord_degree(SRWindow.keybox.Text, scales(selected, increment + 1), "Y")
                End If
                If EnharmonicCheckbox.Checked = True Then
                    checked = Chord_degree(SRWindow.keybox.Text, scales(selected, increment + 1), "N")
                End If
                ' A position is labelled only when its fretboard note and the spelled degree are
                ' the same note, as SameNote decides. Positions that match no degree stay blank
                ' from the earlier clear.
                If SameNote(note, checked) = "Y" Then

                    ' The root is shown in red only when the spelled degree equals the key box
                    ' text exactly. Every other matched note is set back to black, because
                    ' rootnote_change may have left it red.
                    If checked = SRWindow.keybox.Text Then
                        fretarray(Vcounter).ForeColor = Color.Red
                    Else
                        fretarray(Vcounter).ForeColor = Color.Black
                    End If

                    ' Both branches write the same text and image. The enharmonic option only
                    ' changes the flag passed to Chord_degree and the simplifynote pass below.
                    If EnharmonicCheckbox.Checked = False Then
                        fretarray(Vcounter).Text = checked
                        fretarray(Vcounter).Image = notecircle
                    End If
                    If EnharmonicCheckbox.Checked = True Then
                        fretarray(Vcounter).Text = checked
                        fretarray(Vcounter).Image = notecircle
                    End If

                End If

            Next


        Next

        If scales(selected, increment + 1) <> "none" Then
        End If
        ' Reads the column just after the "none" check. For a 7-degree scale this is column 10, as
        ' traced above.
        DescriptionText.Text = scales(selected, increment + 2)
        ' When enharmonic spelling is on, every control in Fretboard.Controls has its text passed
        ' through simplifynote, including blank positions and any control that is not part of
        ' fretarray.
        If EnharmonicCheckbox.Checked = True Then
            For Each PB As Control In Fretboard.Controls
                PB.Text = SightReader_Module.simplifynote(PB.Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Labels each of the 96 positions whose note belongs to the current key, then colours the key
    ''' note red. The key's seven notes come from row Counter2 of keys, columns 1 to 7.
    ''' </summary>
    Private Sub rootnote_change()
        Dim note As String
        Dim checknote As String
        Dim counter As Integer
        Dim Counter2 As Integer
        Dim keycounter As Integer
        Dim Notecounter As Integer
        Dim i As Integer
        For i = 0 To 95
            fretarray(i).Text = ""
            fretarray(i).Image = Nothing
        Next

        ' Finds the index of the key box text in keynames(1..20). No Exit For is used, so the last
        ' match wins. With no match, Counter2 stays 0 and row 0 of keys is used.
        For keycounter = 1 To 20

            If keynames(keycounter) = SRWindow.keybox.Text Then Counter2 = keycounter

        Next

        ' counter starts at 0 and goes up once per i, so fretarray(counter) is always the same
        ' control as fretarray(i).
        For i = 0 To 95
            ' checknote is the note at this position. Each of the key's seven notes is tested
            ' against it, and a later match overwrites an earlier one.
            checknote = addscalefretboardnotes(i)
            For Notecounter = 1 To 7
                note = keys(Counter2, Notecounter)
                If SameNote(note, checknote) = "Y" Then


                    fretarray(counter).Text = note
                    ' With enharmonic spelling on, a key note ending in "x" is shown using the
                    ' fretboard's own spelling, checknote, instead.
                    If EnharmonicCheckbox.Checked = True And Strings.Right(note, 1) = "x" Then
                        fretarray(counter).Text = checknote
                    End If

                End If

            Next
            counter = counter + 1
        Next
        ' Only exact matches of the key text turn red. ForeColor is not reset for other positions
        ' here; loadscale sets black on the notes it places.
        For i = 0 To 95

            If fretarray(i).Text = SRWindow.keybox.Text Then
                fretarray(i).ForeColor = Color.Red
            End If

        Next
    End Sub


End Class
