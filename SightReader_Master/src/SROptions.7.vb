' Manages the options form's fretboard, instrument and preset controls. String boxes, position,
' key and instrument choices rebuild the fretboard through loadscale and fretboardposition, and
' the up buttons limit the marked frets to those below a chosen fret. The 96 fret labels in
' fretarray form six strings of sixteen frets (index = string × 16 + fret), and noteclicker,
' ToolTiper and showinstrument all use that layout. Presets are stored in settings.swc as records
' of 3336 fields, a name followed by 3335 values. btnSaveSetup appends them, load_settings lists
' them, CBSettings_TextChanged recalls them by position and BTNdeletesetting_Click removes them,
' so the write order and the read offsets must change together.
Imports System.Drawing.Drawing2D

Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' helplbl shows the chosen position's SelectedValue, and newrange is raised only after the
    ''' fretboard has been rebuilt for the new position.
    ''' </summary>
    Private Sub Fretposition_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Fretposition.SelectedIndexChanged
        fretboardclick = False
        helplbl.Visible = True
        helplbl.Text = Fretposition.SelectedValue
        loadscale()
        fretboardposition()
        newrange = True
    End Sub
    ''' <summary>
    ''' Each string box click clears fretboardclick before rebuilding; this file sets that flag to
    ''' True only in Npicker_Click. The five handlers below repeat the same three steps.
    ''' </summary>
    Private Sub HEstringCB_Click(sender As System.Object, e As System.EventArgs) Handles HEstringCB.Click
        fretboardclick = False
        loadscale()
        fretboardposition()
    End Sub

    Private Sub BstringCB_Click(sender As System.Object, e As System.EventArgs) Handles BstringCB.Click
        fretboardclick = False

        loadscale()
        fretboardposition()
    End Sub

    Private Sub GstringCB_Click(sender As System.Object, e As System.EventArgs) Handles GstringCB.Click
        fretboardclick = False

        loadscale()
        fretboardposition()
    End Sub

    Private Sub DstringCB_Click(sender As System.Object, e As System.EventArgs) Handles DstringCB.Click
        fretboardclick = False

        loadscale()
        fretboardposition()
    End Sub
    Private Sub AstringCB_Click(sender As System.Object, e As System.EventArgs) Handles AstringCB.Click
        fretboardclick = False

        loadscale()
        fretboardposition()
    End Sub

    Private Sub EstringCB_Click(sender As System.Object, e As System.EventArgs) Handles EstringCB.Click
        fretboardclick = False

        loadscale()
        fretboardposition()
    End Sub

    ''' <summary>
    ''' Limits the marked frets to those below the picked fret. extender keeps the picked number as
    ''' given, while Index is moved one up and becomes highnote. Nothing happens unless Index is
    ''' above the lowest fret that has a mark on any string.
    ''' </summary>
    Private Sub Npicker_Click(ByVal Index As Integer)

        extender = Index.ToString
        Index = Index + 1
        Dim highestfret As Integer = 15
        Dim c As Integer
        ' Walking down from fret 15 and overwriting highestfret leaves it at the lowest marked
        ' fret. For example, marks at frets 2 and 9 give 2, so up2 (Index 3) proceeds and up1
        ' (Index 2) does nothing.
        For c = 15 To 0 Step -1
            If fretarray(c).Image IsNot Nothing Then
                highestfret = c
            End If
            ' The offsets 16, 32, 48, 64 and 80 reach the same fret on the other five strings.
            If fretarray(c + 16).Image IsNot Nothing Then
                highestfret = c
            End If
            If fretarray(c + 32).Image IsNot Nothing Then
                highestfret = c
            End If
            If fretarray(c + 48).Image IsNot Nothing Then
                highestfret = c
            End If
            If fretarray(c + 64).Image IsNot Nothing Then
                highestfret = c
            End If
            If fretarray(c + 80).Image IsNot Nothing Then
                highestfret = c
            End If
        Next
        ' With nothing marked, highestfret stays 15, so only up15 (Index 16) gets past this test.
        If Index <= highestfret Then
        Else
            ' The fretboard is rebuilt with fretboardclick set before any clearing, so the
            ' clearing below works on the rebuilt marks.
            loadscale()
            highnote = Index
            fretboardclick = True
            fretboardposition()

            ' Clears frets highnote to 15 on all six strings. For example, up3 gives highnote 4,
            ' leaving marks only on frets 0 to 3.
            For n As Integer = 15 To highnote Step -1
                fretarray(n).Image = Nothing
                fretarray(n + 16).Image = Nothing
                fretarray(n + 32).Image = Nothing
                fretarray(n + 48).Image = Nothing
                fretarray(n + 64).Image = Nothing
                fretarray(n + 80).Image = Nothing
            Next


            ' srfret ends as the lowest index of a visible fret label, and srfret1 ends as the
            ' highest index across 0 to 95.
            Dim t As Boolean = False
            srfret = -1
            For n As Integer = 0 To 95
                If fretarray(n).Visible = True And t = False Then
                    srfret = n
                    t = True

                End If
                If fretarray(n).Visible = True And t = True Then
                    srfret1 = n
                End If
            Next
            t = True
            For n As Integer = 95 To 0 Step -1
                If fretarray(n).Visible = True And t = True Then
                    srfret1 = n
                    t = False
                End If
            Next
            ' With no visible label, srfret falls back to 0, while srfret1 keeps whatever it held
            ' before.
            If srfret = -1 Then
                srfret = 0
            End If
        End If
    End Sub

    Private Sub handbuttn_Click(sender As System.Object, e As System.EventArgs) Handles handbuttn.Click
        ' handbuttn does the same rebuild with fretboardclick cleared.
        fretboardclick = False
        loadscale()
        fretboardposition()
    End Sub
    Private Sub up1_Click(sender As System.Object, e As System.EventArgs) Handles up1.Click
        ' Each up button passes its own number, 1 to 15, to Npicker_Click.
        Npicker_Click(1)
    End Sub

    Private Sub up2_Click(sender As System.Object, e As System.EventArgs) Handles up2.Click
        Npicker_Click(2)
    End Sub

    Private Sub up3_Click(sender As System.Object, e As System.EventArgs) Handles up3.Click
        Npicker_Click(3)
    End Sub

    Private Sub up4_Click(sender As System.Object, e As System.EventArgs) Handles up4.Click
        Npicker_Click(4)
    End Sub

    Private Sub up5_Click(sender As System.Object, e As System.EventArgs) Handles up5.Click
        Npicker_Click(5)
    End Sub

    Private Sub up6_Click(sender As System.Object, e As System.EventArgs) Handles up6.Click
        Npicker_Click(6)
    End Sub

    Private Sub up7_Click(sender As System.Object, e As System.EventArgs) Handles up7.Click
        Npicker_Click(7)
    End Sub

    Private Sub up8_Click(sender As System.Object, e As System.EventArgs) Handles up8.Click
        Npicker_Click(8)
    End Sub

    Private Sub up9_Click(sender As System.Object, e As System.EventArgs) Handles up9.Click
        Npicker_Click(9)
    End Sub

    Private Sub up10_Click(sender As System.Object, e As System.EventArgs) Handles up10.Click
        Npicker_Click(10)
    End Sub

    Private Sub up11_Click(sender As System.Object, e As System.EventArgs) Handles up11.Click
        Npicker_Click(11)
    End Sub

    Private Sub up12_Click(sender As System.Object, e As System.EventArgs) Handles up12.Click
        Npicker_Click(12)
    End Sub

    Private Sub up13_Click(sender As System.Object, e As System.EventArgs) Handles up13.Click
        Npicker_Click(13)
    End Sub

    Private Sub up14_Click(sender As System.Object, e As System.EventArgs) Handles up14.Click
        Npicker_Click(14)
    End Sub

    Private Sub up15_Click(sender As System.Object, e As System.EventArgs) Handles up15.Click
        Npicker_Click(15)
    End Sub

    ''' <summary>
    ''' Builds availgroups as a weighted list of the checked groups 1 to 29. A group gets more rows
    ''' the more often it should appear, and each row carries the group number in columns 0 and 2
    ''' and a rest value in column 1.
    ''' </summary>
    Private Sub GetAvailableGroups()

        Dim grouplength As Integer
        ' Only rows 0 to 29 are reset here.
        For z As Integer = 0 To 29
            availgroups(z, 0) = 0 'group number
            availgroups(z, 1) = 0 'frequency
            availgroups(z, 2) = 0 'group number
        Next
        Dim xx As Integer = 0
        For n As Integer = 1 To 29

            If SGroup(n).Checked = True Then

                ' Never leaves a group out even when it is checked.
                If ChanceComB(n).Text = "Never" Then
                    Continue For
                Else
                    ' When the text is none of the three below, grouplength keeps its value from
                    ' the previous group (0 before any group), so such a group still gets rows.
                    If ChanceComB(n).Text = "Rarely" Then
                        grouplength = 1
                    End If
                    If ChanceComB(n).Text = "Sometimes" Then
                        grouplength = 2
                    End If
                    If ChanceComB(n).Text = "Often" Then
                        grouplength = 6
                    End If
                    ' The loop runs grouplength + 1 times: Rarely gives 2 rows, Sometimes 3 and
                    ' Often 7.
                    For y As Integer = 0 To grouplength
                        availgroups(xx, 0) = n
                        availgroups(xx, 2) = n
                        ' Column 1 maps the rest choice to 0, 20, 5 or 2; any other text leaves
                        ' the column as it was.
                        If RestsComB(n).Text = "Never" Then
                            availgroups(xx, 1) = 0
                        End If
                        If RestsComB(n).Text = "Rarely" Then
                            availgroups(xx, 1) = 20
                        End If
                        If RestsComB(n).Text = "Sometimes" Then
                            availgroups(xx, 1) = 5
                        End If
                        If RestsComB(n).Text = "Often" Then
                            availgroups(xx, 1) = 2
                        End If
                        xx = xx + 1
                    Next

                End If
            End If
        Next
        ' avg is the last filled row. For example, group 3 Often and group 5 Rarely fill rows 0 to
        ' 8 and give 8, and no qualifying group gives -1.
        avg = xx - 1

    End Sub
    ''' <summary>
    ''' Returns the first index characters. An empty str leaves the result Nothing, and an index
    ''' beyond the length throws from Substring.
    ''' </summary>
    Public Function Leftstringer(ByVal str As String, ByVal index As Integer) As String
        If str <> "" Then
            Leftstringer = str.Substring(0, index)
        End If
    End Function

    ''' <summary>
    ''' Returns the last index characters, so ("abcd", 1) gives "d". An empty str leaves the result
    ''' Nothing.
    ''' </summary>
    Public Function Rightstringer(ByVal str As String, ByVal index As Integer) As String
        If str <> "" Then
            Rightstringer = str.Substring(str.Length - index)
        End If
    End Function
    Private Sub CCbttn_Click(sender As System.Object, e As System.EventArgs) Handles CCbttn.Click
        ' TopMost is set again after Show, keeping the chart above other windows once it is
        ' visible.
        ChordChart.TopMost = True
        ChordChart.Show()
        ChordChart.TopMost = True

    End Sub
    Private Sub Camerabttn_Click(sender As System.Object, e As System.EventArgs) Handles Camerabttn.Click
        ' The counter is advanced before use, so each snapshot fills the next slot of WS. WSdim
        ' records that snapshot's width in column 0 and height in column 1 under the same number.
        worksheetnu = worksheetnu + 1
        WS(worksheetnu) = New Bitmap(Me.Fretboard.Width, Me.Fretboard.Height)
        ' DrawToBitmap renders the Fretboard control with its child labels into the bitmap at full
        ' size.
        Me.Fretboard.DrawToBitmap(WS(worksheetnu), New Rectangle(0, 0, Me.Fretboard.Width, Me.Fretboard.Height))
        WSdim(worksheetnu, 0) = Me.Fretboard.Width
        WSdim(worksheetnu, 1) = Me.Fretboard.Height
    End Sub
    Private Sub ChordChartCB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChordChartCB.CheckedChanged

        ' The chord chart and chord options exclude each other: checking this box unchecks
        ' ChordCB, whose own handler then disables ChordGB.
        If ChordChartCB.Checked = True Then
            ChordCB.Checked = False

            ChordChartGB.Enabled = True
            SRWindow.ChordChartBttn.Visible = True
        Else
            SRWindow.ChordChartBttn.Visible = False
            ChordChartGB.Enabled = False
        End If
    End Sub
    Private Sub SlashCB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SlashCB.CheckedChanged
        ' Only checking the box acts; unchecking leaves slasher, shownames and the SRWindow menu
        ' items as they are.
        If SlashCB.Checked = True Then
            SRWindow.SlashNotesToolStripMenuItem.Checked = True
            SRWindow.ShowNoteNamesToolStripMenuItem.Checked = False
            slasher = True
            shownames = False

        End If
    End Sub
    ''' <summary>
    ''' Paints a white to light blue gradient from left to right over the client area.
    ''' MyBase.OnPaint then raises the Paint event, so SROptions_Paint runs after the background is
    ''' drawn.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g = e.Graphics
        Using brush As New LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), _
                  Color.White, Color.LightBlue)
            g.FillRectangle(brush, Me.ClientRectangle)
        End Using
        MyBase.OnPaint(e)
    End Sub
    Private fretToolTip As New ToolTip
    Sub ToolTiper(sender As Object, e As EventArgs)
        Dim xx As String = DirectCast(sender, Control).Name
        ' One ToolTip is shared by all calls, and the text shown is the scale degree of the
        ' note in the current key.
        Dim MyToolTip As ToolTip = fretToolTip
        ' The sender is matched by name among the Fretboard's controls, and a label with empty
        ' text gets no tooltip.
        For Each ctl As Control In Fretboard.Controls
            If ctl.Name = xx Then
                If ctl.Text <> "" Then
                    MyToolTip.SetToolTip(ctl, Deduce_degree(Keyshow.Text, ctl.Text))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Toggles the note circle on the clicked fret label and then rebuilds the fretboard. The index
    ''' comes from the name: FB37 gives 37, the fifth fret of the third string (37 = 2 × 16 + 5).
    ''' </summary>
    Private Sub noteclicker(sender As Object, e As EventArgs)
        Dim Cname As String = DirectCast(sender, Control).Name
        Dim xx As Integer = Val(Cname.Replace("FB", ""))
        If fretarray(xx).Image IsNot Nothing Then
            fretarray(xx).Image = Nothing
        Else

            fretarray(xx).Image = notecircle

        End If
        fretboardposition()
    End Sub
    Private Sub ChordCB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChordCB.CheckedChanged
        If ChordCB.Checked = True Then
            ChordGB.Enabled = True
            ChordChartCB.Checked = False

        Else
            ChordGB.Enabled = False
        End If
    End Sub
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Tester.Show()
    End Sub

    Private Sub SROptions_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The width is 4.86% of the form width, truncated, so a 1000-pixel form gives 48.
        PictureBox23.Width = Int(0.0486 * Me.Width)
        PictureBox24.Width = PictureBox23.Width
    End Sub

    Private Sub SROptions_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' The same sizing runs on resize, so the boxes follow the form before any repaint.
        PictureBox23.Width = Int(0.0486 * Me.Width)
        PictureBox24.Width = PictureBox23.Width
    End Sub
    Private Sub ToolStripTextBox1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripTextBox1.Click
        ' TopMost is cleared so the help document's window can come in front of this form.
        Me.TopMost = False
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\SightReader Master Extreme Options Page.pdf")
    End Sub

    ''' <summary>
    ''' Appends one preset record: the name, then 3335 values in a fixed order that
    ''' CBSettings_TextChanged reads by position. The instrument is at 1, the strings at 2 to 7, key
    ''' 8, scale 9, position 10, PVCL from 25 and the tempo at 3335.
    ''' </summary>
    Private Sub btnSaveSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveSetup.Click
        Dim xxx(24, 200) As String
        Dim setname As String
        Dim y, x As Integer
        Me.TopMost = False
        setname = InputBox("What would you like to call this setting?")
        ' An empty name, which Cancel also returns, writes nothing.
        If setname = "" Then
            Exit Sub
        End If
        ' Append mode adds the record after the existing ones. A repeated name is not checked, and
        ' a later recall takes the first record with that name.
        FileOpen(1, Fappdata & "\data\settings.swc", OpenMode.Append)
        Write(1, setname)
        Write(1, instrumentname)
        If EstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If AstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If DstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If GstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If BstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If HEstringCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, Keyshow.Text)
        Write(1, ScaleListBox.Text)
        Write(1, Fretposition.Text)
        Write(1, extender)
        If InterRadio1.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, IntervalCombo.Text)
        If AccidentalCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        If SimpleAccRB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, Acctrackbar.Value.ToString)
        If TiedCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, TiedTBar.Value.ToString)
        If SlashCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, Swingbttn.Text)
        Write(1, ChordLibLabel.Text)
        If ChordenharmonicCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, ChordTBar.Value.ToString)
        If ChordCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If

        ' Writes 201 × 15 = 3015 fields row by row, matching the read offset 25 + x × 15 + y. An
        ' empty string compares equal to Nothing, so empty and unset entries both write an empty
        ' field and the count stays fixed.
        For x = 0 To 200
            For y = 0 To 14
                If PVCL(x, y) <> Nothing Then
                    Write(1, PVCL(x, y))
                Else : Write(1, "")
                End If

            Next
        Next
        Write(1, peevclist)
        If ChordChartCB.Checked = True Then
            Write(1, "T")
        Else : Write(1, "F")
        End If
        Write(1, ChordChartCombo.Text)
        Write(1, ChordChartTbar.Value.ToString)

        Write(1, ChordChartBttn.Text)
        ' Writes 101 pairs as fields 3045 to 3246. An empty or unset first item writes both fields
        ' empty.
        For x = 0 To 100
            If compchordslist(x, 0) <> Nothing Then

                Write(1, compchordslist(x, 0))
                Write(1, compchordslist(x, 1))
            Else

                Write(1, "")
                Write(1, "")
            End If
        Next
        Write(1, cclist)
        y = 0
        ' Group states are written as "true" or "false", unlike the "T" and "F" of the other
        ' boxes, and recall compares against these exact words.
        For x = 1 To 29
            If SGroup(x).Checked = True Then

                Write(1, "true")
            Else
                Write(1, "false")
            End If
        Next
        For x = 1 To 29
            Write(1, RestsComB(x).Text)
        Next
        For x = 1 To 29
            Write(1, ChanceComB(x).Text)
        Next
        Write(1, SRWindow.TempoLabel.Text)
        ' The new name is added to the list without being selected, so nothing is recalled.
        FileClose(1)
        CBSettings.Items.Add(setname)
    End Sub
    ''' <summary>
    ''' Lists preset names by reading each record's first field and skipping its other 3335 fields.
    ''' The file must therefore hold whole records, or Input fails past the end of the file.
    ''' </summary>
    Private Sub load_settings()
        CBSettings.Items.Clear()
        Dim y As Integer = 0
        Dim c As String = ""
        FileOpen(1, Fappdata & "\data\settings.swc", OpenMode.Input)
        While Not EOF(1)
            Input(1, c)
            CBSettings.Items.Add(c)
            For x = 1 To 3335
                Input(1, c)
            Next

        End While
        CBSettings.Text = "Preset Settings"
        FileClose(1)
    End Sub

    Private Sub ChordTBar_ValueChanged1(sender As System.Object, e As System.EventArgs) Handles ChordTBar.ValueChanged
        ' Trackbar positions 0 to 4 map to the label words; no other value changes the label.
        If ChordTBar.Value = 0 Then
            ChordLabel.Text = "Never"
        End If
        If ChordTBar.Value = 1 Then
            ChordLabel.Text = "Rarely"
        End If
        If ChordTBar.Value = 2 Then
            ChordLabel.Text = "Sometimes"
        End If
        If ChordTBar.Value = 3 Then
            ChordLabel.Text = "Often"
        End If
        If ChordTBar.Value = 4 Then
            ChordLabel.Text = "Only Chords"
        End If
    End Sub
    ''' <summary>
    ''' The key goes to SRWindow's key box and the root note before the scale and fretboard are
    ''' rebuilt, and fretboardclick is left as it is.
    ''' </summary>
    Private Sub Keyshow_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Keyshow.SelectedIndexChanged
        SRWindow.keybox.Text = Keyshow.Text
        rootnote_change()
        loadscale()
        fretboardposition()
    End Sub

    ''' <summary>
    ''' Typing a key, or setting Keyshow.Text in code as the load and recall do, runs this handler.
    ''' Choosing from the list can run both handlers and rebuild twice.
    ''' </summary>
    Private Sub Keyshow_TextChanged(sender As System.Object, e As System.EventArgs) Handles Keyshow.TextChanged
        SRWindow.keybox.Text = Keyshow.Text
        rootnote_change()
        loadscale()
        fretboardposition()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Switches to the second tab page.
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Takes the fret names from the fret labels, joins the labels to noteclicker and ToolTiper, fills
    ''' the scale, grouping and preset lists and shows the key that SRWindow is in with its Major scale.
    ''' </summary>
    Private Sub SROptions_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' SetControlArray must run first because the loop reads fretarray. Each label's text
        ' becomes its starting note name in addscalefretboardnotes.
        SetControlArray()
        For n As Integer = 0 To 95
            addscalefretboardnotes(n) = fretarray(n).Text
            AddHandler fretarray(n).Click, AddressOf noteclicker
            AddHandler fretarray(n).MouseHover, AddressOf ToolTiper
        Next
        populate_scalelist()
        listnames(ScaleListBox.Items, scales)
        populate_savedgroup()
        load_settings()
        ' Setting the key text runs Keyshow_TextChanged when the text actually changes, and that
        ' handler rebuilds the fretboard.
        Keyshow.Text = SRWindow.keybox.Text
        ScaleListBox.Text = "Major"
    End Sub

    ''' <summary>
    ''' The instrument items: Normal Register is the guitar, the Bass items name the bass that
    ''' fretboardposition reads, e.g. "4 String" gives "4 String Bass".
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click, ToolStripMenuItem7.Click
        ' Only the clicked item stays checked, and Bassguitar is checked whenever that item is not
        ' Normal Register.
        ToolStripMenuItem2.Checked = sender Is ToolStripMenuItem2
        ToolStripMenuItem5.Checked = sender Is ToolStripMenuItem5
        ToolStripMenuItem6.Checked = sender Is ToolStripMenuItem6
        ToolStripMenuItem7.Checked = sender Is ToolStripMenuItem7
        Bassguitar.Checked = Not ToolStripMenuItem2.Checked
        instrumentname = "Guitar"
        ' sender.Text is read late-bound. showinstrument later uses its first character for the
        ' file name, so "5 String Bass" opens Bass5Notenames.swc.
        If Bassguitar.Checked Then instrumentname = sender.Text & " Bass"
        showinstrument()
        fretboardclick = False
        loadscale()
        fretboardposition()
    End Sub

    ''' <summary>
    ''' Shows the fretboard of the instrument in instrumentname: each fret label takes its note from
    ''' the instrument's names file (one name a fret, "-" where the instrument has no string, whose
    ''' labels are disabled and string box hidden), a bass's string boxes are named by their open
    ''' notes, SRWindow takes the instrument's view and clef, and the note names and tones it draws
    ''' and plays are loaded, a bass's 20 above its pitch since SRWindow lowers them.
    ''' </summary>
    Friend Sub showinstrument()
        Dim n As String = ""
        ' FreeFile gives an unused file number rather than the fixed 1 used by btnSaveSetup and
        ' load_settings.
        Dim f As Integer = FreeFile()
        Dim strings() As CheckBox = {EstringCB, AstringCB, DstringCB, GstringCB, BstringCB, HEstringCB}
        ' Static, so the guitar box labels are captured once at the first call, before a bass has
        ' renamed them. They are restored from here when switching back.
        Static guitarstrings() As String = Array.ConvertAll(strings, Function(c) c.Text)
        ' A guitar reads Notenames.swc; a bass prefixes "Bass" and the first character of
        ' instrumentname.
        FileOpen(f, Fappdata & "\data\" & If(Bassguitar.Checked, "Bass" & Mid(instrumentname, 1, 1), "") & "Notenames.swc", OpenMode.Input)
        ' Reads exactly 96 names, one for each fret label, string by string.
        For i = 0 To 95
            Input(f, n)
            fretarray(i).Enabled = (n <> "-")
            ' Visibility is set for every fret, so the string's last entry (fret 15) decides it.
            strings(i \ 16).Visible = (n <> "-")
            ' Each name loses its last character before it is kept, and "-" stores an empty name.
            addscalefretboardnotes(i) = If(n = "-", "", Mid(n, 1, Len(n) - 1))
            ' At fret 0 a bass box takes the open note just stored, while a guitar box goes back
            ' to its saved label.
            If i Mod 16 = 0 Then strings(i \ 16).Text = If(Bassguitar.Checked, addscalefretboardnotes(i), guitarstrings(i \ 16))
        Next
        FileClose(f)
        If Bassguitar.Checked Then
            get_bassnotenames(instrumentname, 20)
        Else
            get_notenames()
        End If
        Select Case instrumentname
            Case "4 String Bass" : SRWindow.Bass4String.PerformClick()
            Case "5 String Bass" : SRWindow.Bass5String.PerformClick()
            Case "6 String Bass" : SRWindow.Bass6String.PerformClick()
            ' The guitar case clicks Gatnormal only when the concert view is not already checked,
            ' leaving that view in place.
            Case Else : If Not SRWindow.GatConcert.Checked Then SRWindow.Gatnormal.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Recalls the preset named in CBSettings, reading the fields in the order btnSaveSetup wrote them.
    ''' A text that is not in the list, such as the "Preset Settings" that load_settings sets while it
    ''' still holds the file, changes nothing.
    ''' </summary>
    Private Sub CBSettings_TextChanged(sender As Object, e As System.EventArgs) Handles CBSettings.TextChanged
        Dim c As String = ""
        Dim fn As Integer = FreeFile()
        Dim f(3335) As String
        If Not CBSettings.Items.Contains(CBSettings.Text) Then Exit Sub
        settingsrecall = False
        FileOpen(fn, Fappdata & "\data\settings.swc", OpenMode.Input)
        ' Whole records are read until the name matches, so f holds the first record with that
        ' name. With no match the last record is read but then discarded.
        While Not EOF(fn) And Not settingsrecall
            Input(fn, c)
            For x = 1 To 3335
                Input(fn, f(x))
            Next
            settingsrecall = (c = CBSettings.Text)
        End While
        FileClose(fn)
        If Not settingsrecall Then Exit Sub
        ' The instrument is restored and drawn before the string boxes, because showinstrument
        ' resets their labels and visibility.
        instrumentname = f(1)
        Bassguitar.Checked = (f(1) <> "Guitar")
        ToolStripMenuItem2.Checked = Not Bassguitar.Checked
        ToolStripMenuItem5.Checked = (f(1) = "4 String Bass")
        ToolStripMenuItem6.Checked = (f(1) = "5 String Bass")
        ToolStripMenuItem7.Checked = (f(1) = "6 String Bass")
        showinstrument()
        EstringCB.Checked = (f(2) = "T")
        AstringCB.Checked = (f(3) = "T")
        DstringCB.Checked = (f(4) = "T")
        GstringCB.Checked = (f(5) = "T")
        BstringCB.Checked = (f(6) = "T")
        HEstringCB.Checked = (f(7) = "T")
        extender = f(11)
        InterRadio1.Checked = (f(12) = "T")
        InterRadio2.Checked = Not InterRadio1.Checked
        IntervalCombo.Text = f(13)
        AccidentalCB.Checked = (f(14) = "T")
        SimpleAccRB.Checked = (f(15) = "T")
        RadioButton2.Checked = Not SimpleAccRB.Checked
        ' Val turns an empty field into 0, and a value outside a trackbar's range throws.
        Acctrackbar.Value = Val(f(16))
        TiedCB.Checked = (f(17) = "T")
        TiedTBar.Value = Val(f(18))
        SlashCB.Checked = (f(19) = "T")
        Swingbttn.Text = f(20)
        ChordLibLabel.Text = f(21)
        ChordenharmonicCB.Checked = (f(22) = "T")
        ChordTBar.Value = Val(f(23))
        ChordCB.Checked = (f(24) = "T")
        ' Reads PVCL back in the same row-by-row order that btnSaveSetup wrote it.
        For x = 0 To 200
            For y = 0 To 14
                PVCL(x, y) = f(25 + x * 15 + y)
            Next
        Next
        peevclist = Val(f(3040))
        ChordChartCB.Checked = (f(3041) = "T")
        ChordChartCombo.Text = f(3042)
        ChordChartTbar.Value = Val(f(3043))
        ChordChartBttn.Text = f(3044)
        SRWindow.ChordChartBttn.Text = f(3044)
        For x = 0 To 100
            compchordslist(x, 0) = f(3045 + 2 * x)
            compchordslist(x, 1) = f(3046 + 2 * x)
        Next
        cclist = Val(f(3247))
        For x = 1 To 29
            ' Group states, rest choices and chance choices sit in three runs of 29 fields: 3248
            ' to 3276, 3277 to 3305 and 3306 to 3334.
            SGroup(x).Checked = (f(3247 + x) = "true")
            RestsComB(x).Text = f(3276 + x)
            ChanceComB(x).Text = f(3305 + x)
        Next
        SRWindow.TempoLabel.Text = f(3335)
        ' The key, position and scale go last: each rebuilds the fretboard with the strings above.
        Keyshow.Text = f(8)
        Fretposition.Text = f(10)
        ScaleListBox.Text = f(9)
        fretboardclick = False
        loadscale()
        fretboardposition()
        ' settingsrecall is True from the match until here, covering every control change made
        ' during the restore.
        settingsrecall = False
    End Sub

    ''' <summary>
    ''' Rewrites settings.swc without the preset named in CBSettings and reloads the preset list.
    ''' </summary>
    Private Sub BTNdeletesetting_Click(sender As System.Object, e As System.EventArgs) Handles BTNdeletesetting.Click
        Dim c As String = ""
        Dim keep As New List(Of String)
        Dim fn As Integer = FreeFile()
        Dim skip As Boolean
        FileOpen(fn, Fappdata & "\data\settings.swc", OpenMode.Input)
        While Not EOF(fn)
            Input(fn, c)
            ' Every record whose name matches is dropped with all its 3335 fields, repeats of the
            ' name included. All other records are kept field by field in order.
            skip = (c = CBSettings.Text)
            If Not skip Then keep.Add(c)
            For x = 1 To 3335
                Input(fn, c)
                If Not skip Then keep.Add(c)
            Next
        End While
        FileClose(fn)
        ' Output mode truncates the file, and each kept field is written back with Write, so the
        ' remaining records keep their layout. With no match the file is rewritten unchanged.
        FileOpen(fn, Fappdata & "\data\settings.swc", OpenMode.Output)
        For Each c In keep
            Write(fn, c)
        Next
        FileClose(fn)
        ' Reloading rebuilds the name list and resets the box text to the placeholder.
        load_settings()
    End Sub

End Class
