' Sets up and drives the theory-testing form. On load it counts the filled rows of the chord and
' scale tables, fills the chooser list with chord names, reads answer-button captions from a notes
' file and wires each button's click to checkanswer, and builds twelve clickable answer labels
' plus twelve reference labels. Menu handlers switch between chords and scales, note names and
' degrees, and treble and bass clef, reloading captions from data files and renumbering degrees to
' suit the mode. The counts set on load are reused whenever the chooser list is refilled, so Load
' must run first.
Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    Private Sub TheoryTesting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Double buffering with user painting cuts flicker when the staff is redrawn, and
        ' ResizeRedraw repaints on every resize.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Me.Icon = My.Resources.GFW
        ' Keeps PictureBox8 at 4.86% of the form width, truncated. For example, a 1000 px form
        ' gives Int(48.6) = 48. Resize repeats this.
        Me.PictureBox8.Width = Int(0.0486 * Me.Width)
        Me.PictureBox4.Width = Me.PictureBox8.Width
        SRWindow.ShowNoteNamesToolStripMenuItem.Checked = True
        slasher = False
        get_notenames()
        CheckedListBox1.SetItemChecked(0, True)

        chordnumber = 1

        ' Counting starts at row 1 and stops at the first row whose name column is empty. The
        ' decrement below turns that into the number of filled rows. For example, if rows 1 to 3
        ' are filled, the loop stops at 4 and chordnumber becomes 3.
        Do Until chords(chordnumber, 0) = ""
            chordnumber = chordnumber + 1
        Loop

        scalenumber = 1
        Do Until scales(scalenumber, 0) = ""
            scalenumber = scalenumber + 1
        Loop
        scalenumber = scalenumber - 1
        chordnumber = chordnumber - 1
        chooserListBox.Items.Clear()
        For i = 1 To chordnumber
            chooserListBox.Items.Add(chords(i, 0))

        Next

        ' Reads one value per control in the order GroupBox1 enumerates its controls, so the
        ' file's order must match that control order.
        FileOpen(1, fappdata & "\data\choicenotes.txt", OpenMode.Input)
        For Each dude As Control In Me.GroupBox1.Controls
            Input(1, dude.Text)
            ' Click handlers are attached only here. The later menu reloads change only the text,
            ' so clicks are never wired twice.
            AddHandler dude.Click, AddressOf checkanswer
        Next
        FileClose(1)
        FlowLayoutPanel1.Controls.Clear()
        For i = 1 To 12
            FLanswer(i) = New Label
            FlowLayoutPanel1.Controls.Add(FLanswer(i))
            FLanswer(i).Font = New Font("freak", 14, FontStyle.Bold)
            FLanswer(i).AutoSize = True
            FLanswer(i).Name = "flans" & i
            ' Only the answer labels react to clicks. The reference labels built below get no
            ' handler.
            AddHandler FLanswer(i).Click, AddressOf Hilightanswerchange
        Next

        FlowLayoutPanel2.Controls.Clear()
        For i = 1 To 12
            flreal(i) = New Label
            FlowLayoutPanel2.Controls.Add(flreal(i))
            flreal(i).Font = New Font("freak", 14, FontStyle.Bold)
            flreal(i).AutoSize = True
            flreal(i).Name = "flaFLreal" & i

        Next

        ' Hides any button whose first or second character is "x" or "^". This runs only on load,
        ' and later caption reloads do not unhide them.
        For Each lele As Control In Me.GroupBox1.Controls
            If Mid(lele.Text, 1, 1) = "x" Then lele.Visible = False
            If Mid(lele.Text, 1, 1) = "^" Then lele.Visible = False
            If Mid(lele.Text, 2, 1) = "x" Then lele.Visible = False
            If Mid(lele.Text, 2, 1) = "^" Then lele.Visible = False

        Next

        Call populate_savedbox()
    End Sub

    Private Sub TheoryTesting_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.PictureBox8.Width = Int(0.0486 * Me.Width)
        Me.PictureBox4.Width = Me.PictureBox8.Width
    End Sub

    Private Sub ScalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScalesToolStripMenuItem.Click

        ChordsToolStripMenuItem.Checked = False

        MusicalNoteRecognitionToolStripMenuItem.Checked = False

        IntervalRecognitionToolStripMenuItem.Checked = False
        Panel1.Visible = True
        Intervalstaff.Refresh()

        scalestrue = True

        ' In scales mode, 9 and 13 are shown as 2 and 6. Because Chords was unchecked above, the
        ' chord branch cannot run in this handler.
        For Each dude As Control In Me.GroupBox1.Controls
            If ScalesToolStripMenuItem.Checked = True Then
                dude.Text = dude.Text.Replace("9", "2")
                dude.Text = dude.Text.Replace("13", "6")
            End If

            If ChordsToolStripMenuItem.Checked = True Then dude.Text = dude.Text.Replace("2", "9")


        Next

        Choicelistbox.Items.Clear()
        chooserListBox.Items.Clear()
        For i = 1 To scalenumber
            chooserListBox.Items.Add(scales(i, 0))
        Next
    End Sub


    Private Sub ChordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChordsToolStripMenuItem.Click
        ScalesToolStripMenuItem.Checked = False

        MusicalNoteRecognitionToolStripMenuItem.Checked = False

        IntervalRecognitionToolStripMenuItem.Checked = False
        Panel1.Visible = True
        Intervalstaff.Refresh()
        scalestrue = False
        ' Degree captions are reloaded and renumbered only in degree mode. In note-name mode the
        ' captions are left as they are.
        If DegreesToolStripMenuItem.Checked = True Then
            FileOpen(1, fappdata & "\data\choicedegree.txt", OpenMode.Input)
            For Each dude As Control In Me.GroupBox1.Controls
                Input(1, dude.Text)
            Next
            FileClose(1)
            For Each dude As Control In Me.GroupBox1.Controls
                If ScalesToolStripMenuItem.Checked = True Then
                    dude.Text = dude.Text.Replace("9", "2")
                    dude.Text = dude.Text.Replace("13", "6")
                End If

                If ChordsToolStripMenuItem.Checked = True Then dude.Text = dude.Text.Replace("2", "9")


            Next
        End If
        Choicelistbox.Items.Clear()
        chooserListBox.Items.Clear()
        For i = 1 To chordnumber
            chooserListBox.Items.Add(chords(i, 0))
        Next
    End Sub

    Private Sub NotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem.Click
        DegreesToolStripMenuItem.Checked = False
        ' Restores note-name captions whatever the chord or scale mode is, so no degree
        ' renumbering is needed.
        FileOpen(1, fappdata & "\data\choicenotes.txt", OpenMode.Input)
        For Each dude As Control In Me.GroupBox1.Controls
            Input(1, dude.Text)
        Next
        FileClose(1)
    End Sub

    Private Sub DegreesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DegreesToolStripMenuItem.Click
        NotesToolStripMenuItem.Checked = False
        FileOpen(1, fappdata & "\data\choicedegree.txt", OpenMode.Input)
        For Each dude As Control In Me.GroupBox1.Controls
            Input(1, dude.Text)
        Next
        ' Renumbering runs after every caption has been read, so 9, 13 and 2 are mapped for the
        ' current chord or scale mode.
        For Each dude As Control In Me.GroupBox1.Controls
            If ScalesToolStripMenuItem.Checked = True Then
                dude.Text = dude.Text.Replace("9", "2")
                dude.Text = dude.Text.Replace("13", "6")
            End If

            If ChordsToolStripMenuItem.Checked = True Then dude.Text = dude.Text.Replace("2", "9")


        Next
        FileClose(1)
    End Sub

    Private Sub TrebleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrebleToolStripMenuItem.Click
        BassToolStripMenuItem.Checked = False
        ' The clef image and the note-name table change together, so the displayed clef matches
        ' the names used.
        cleftop.Image = My.Resources.trebleclef

        get_notenames()

    End Sub

    Private Sub BassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BassToolStripMenuItem.Click
        TrebleToolStripMenuItem.Checked = False

        cleftop.Image = My.Resources.basscleff
        get_bassnotenames()
    End Sub

End Class
