' Plays a chosen music file in a Windows Media Player control, limits playback to a start–finish
' range, changes speed, and keeps named ranges ("markers") for each song. Opening a file or a
' Recent Files item sets songtitle and musicpath, starts muted playback and arms InitTimer. Once
' the media reports a duration, InitTimer_Tick sizes Startbar and FinishBar in quarter-second
' steps and arms checkuptimer, which stops, rewinds or loops at the finish. Markers live in
' transcriptionmarker; Timer1_Tick saves them to a file named after songtitle, and loadmarkers
' reads them back. The recent list lives in recentFiles with the newest at row 0 and is rewritten
' by RecentfilesAdd.
Imports System.Windows.Forms
Imports System.IO

Public Class Transcriber
    Dim selection(100, 2) As String
    Dim position As Integer
    Dim mitem(10) As ToolStripMenuItem
    ''' <summary>
    ''' Rows 0 to 10 hold a title in column 0 and a full music path in column 1, filled from row 0
    ''' with no gaps.
    ''' </summary>
    Dim recentFiles(10, 1) As String
    Dim selpitch As Integer
    ''' <summary>
    ''' dur is the media length in whole seconds; loading code sets it to 0 and InitTimer_Tick sets
    ''' it once the player reports a length.
    ''' </summary>
    Dim dur, count As Integer
    ''' <summary>
    ''' Rows 0 to 100 hold a marker name, start seconds and finish seconds as text. The start and
    ''' finish are the label texts, so "12.5" means twelve and a half seconds.
    ''' </summary>
    Dim transcriptionmarker(100, 2) As String
    Dim play, pitch As Integer
    Dim currant As String
    Dim done As Boolean
    Dim countdown As Integer
    Dim songtime As Integer
    Dim musicpath As String
    Dim songtitle As String
    Dim songpath As String
    Dim songcomment As String
    Dim melody(100, 2) As String
    ''' <summary>
    ''' Holds the player volume from before a muted load; InitTimer_Tick puts it back.
    ''' </summary>
    Dim vol As Integer

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Transcriber_Load
    End Sub

    ''' <summary>
    ''' Reads the recent-files list that RecentfilesAdd writes (title, path per row) and lists it.
    ''' </summary>
    Private Sub Transcriber_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If IO.File.Exists(Fappdata + "\data\RecentTranscription.swc") Then
            FileOpen(1, Fappdata + "\data\RecentTranscription.swc", OpenMode.Input)
            Dim y As Integer = 0
            ' Reads at most 11 title/path pairs (rows 0 to 10), so a longer file cannot overrun
            ' recentFiles.
            Do Until EOF(1) Or y > 10
                Input(1, recentFiles(y, 0))
                Input(1, recentFiles(y, 1))
                y = y + 1
            Loop
            FileClose(1)
        End If
        PopulateRecentFiles()
    End Sub

    ''' <summary>
    ''' One item under Recent Files per titled row of recentFiles; its Tag holds the row for recentfile.
    ''' </summary>
    Private Sub PopulateRecentFiles()
        RecentFilesToolStripMenuItem.DropDownItems.Clear()
        For y As Integer = 0 To 10
            If recentFiles(y, 0) <> "" Then
                mitem(y) = New ToolStripMenuItem(recentFiles(y, 0))
                mitem(y).Tag = y
                AddHandler mitem(y).Click, AddressOf recentfile
                RecentFilesToolStripMenuItem.DropDownItems.Add(mitem(y))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the song's bookmark file (name, start, finish per row, as Timer1_Tick writes it) into
    ''' transcriptionmarker from row 0, so each ListBox1 index is its row.
    ''' </summary>
    Private Sub loadmarkers()
        ReDim transcriptionmarker(100, 2)
        ListBox1.Items.Clear()
        If IO.File.Exists(Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc") Then
            FileOpen(2, Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc", OpenMode.Input)
            Dim y As Integer = 0
            ' Stops after row 100, the last row transcriptionmarker holds.
            Do Until EOF(2) Or y > 100
                Input(2, transcriptionmarker(y, 0))
                Input(2, transcriptionmarker(y, 1))
                Input(2, transcriptionmarker(y, 2))
                ListBox1.Items.Add(transcriptionmarker(y, 0) & "  " & transcriptionmarker(y, 1) & " to " & transcriptionmarker(y, 2))
                y = y + 1
            Loop
            FileClose(2)
        End If
        ListBox1.Visible = ListBox1.Items.Count > 0
    End Sub

    Dim splash As Form
    ''' <summary>
    ''' The small window shown while a song loads; Close disposes it, so the next Show makes a new one.
    ''' </summary>
    ReadOnly Property smallsplash() As Form
        Get
            If splash Is Nothing OrElse splash.IsDisposed Then
                splash = New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(240, 60), .ShowInTaskbar = False, .TopMost = True}
                splash.Controls.Add(New Label With {.Text = "Loading " & songtitle & " ...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            End If
            Return splash
        End Get
    End Property

    Private Sub Transcriber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim rate As Integer

        ' The rate is a whole percent, e.g. 1.25 becomes 125. Together with the bounds below, a
        ' key can only move it inside 50 to 250.
        rate = Player.settings.rate * 100
        If (e.KeyValue = Windows.Forms.Keys.Divide Or e.KeyValue = Windows.Forms.Keys.Oemcomma) And rate > 50 Then
            MoveRate(-5)

        End If
        If (e.KeyValue = Windows.Forms.Keys.Multiply Or e.KeyValue = Windows.Forms.Keys.OemPeriod) And rate < 250 Then

            MoveRate(5)

        End If
        ' P is ignored while the marker name box has focus, so the letter can be typed there.
        If e.KeyValue = Windows.Forms.Keys.P And TextBox1.Focused = False Then
            If Player.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
                Player.Ctlcontrols.play()
            Else
                Player.Ctlcontrols.pause()
            End If

    End If

    ' From stopped, Space plays from the start position; while playing, it stops and rewinds
    ' there. In any other state, such as paused, it does nothing.
    If e.KeyValue = Windows.Forms.Keys.Space Then
        If TextBox1.Focused = False Then

            If Player.playState = WMPLib.WMPPlayState.wmppsStopped Then
                Player.Ctlcontrols.stop()
                ' Startbar counts quarter seconds, so a value of 10 seeks to 2.5 s.
                Player.Ctlcontrols.currentPosition = Startbar.Value.ToString / 4
                Player.Ctlcontrols.play()


            ElseIf Player.playState = WMPLib.WMPPlayState.wmppsPlaying Then


                Player.Ctlcontrols.stop()
                Player.Ctlcontrols.currentPosition = Startbar.Value.ToString / 4


            End If

        End If
        End If
        ' The button text is the loop state that checkuptimer_Tick reads: "Turn on Loop" means
        ' looping is off.
        If e.KeyValue = Windows.Forms.Keys.L Then
            If LoopBtn.Text = "Turn on Loop" Then
                LoopBtn.Text = "Turn off Loop"
            Else
                LoopBtn.Text = "Turn on Loop"
            End If

        End If
        ' Focus goes back to the player after every key unless the name box holds it.
        If TextBox1.ContainsFocus = False Then
            Player.Select()
        End If
    End Sub
    ''' <summary>
    ''' Sizes both bars from the media duration right after setting the URL, with no wait or retry,
    ''' unlike the InitTimer path.
    ''' </summary>
    Private Sub play_music()
        checkuptimer.Interval = 10
        checkuptimer.Enabled = True
        Player.settings.autoStart = False
        Player.URL = musicpath
        Player.settings.rate = 1
        Dim duration As Integer = CInt(Player.currentMedia.duration)
        Player.Ctlcontrols.stop()
        Startbar.Maximum = duration * 4
        FinishBar.Maximum = duration * 4
        Startbar.Value = 0
        FinishBar.Value = duration * 4
        checkuptimer.Interval = 10
        checkuptimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the label changes here. The player's rate is set by the preset buttons and MoveRate.
    ''' </summary>
    Private Sub Speedbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Label10.Text = "Playing at " & speedBar.Value & " % of speed"
        Dim rate As New Decimal(speedBar.Value / 100)
    End Sub

    ''' <summary>
    ''' Each preset button sets the player rate, the slider and the label to one value; for example,
    ''' 0.5 becomes 50 on the slider.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Player.settings.rate = 0.5
        speedBar.Value = 50
        Label10.Text = "Playing at 50 % of speed"


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Player.settings.rate = 0.75
        speedBar.Value = 75
        Label10.Text = "Playing at 75 % of speed"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Player.settings.rate = 1
        speedBar.Value = 100
        Label10.Text = "Playing at 100 % of speed"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Player.settings.rate = 1.25
        speedBar.Value = 125
        Label10.Text = "Playing at 125 % of speed"
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Player.settings.rate = 1.5
        speedBar.Value = 150
        Label10.Text = "Playing at 150 % of speed"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Player.settings.rate = 1.75
        speedBar.Value = 175
        Label10.Text = "Playing at 175 % of speed"
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Player.settings.rate = 2
        speedBar.Value = 200
        Label10.Text = "Playing at 200 % of speed"
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Player.settings.rate = 2.5
        speedBar.Value = 250
        Label10.Text = "Playing at 250 % of speed"
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    ''' <summary>
    ''' Fires first 2500 ms after a load starts, with the song muted. It retries every 200 ms until
    ''' the player reports a nonzero duration.
    ''' </summary>
    Private Sub InitTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitTimer.Tick

        smallsplash.Close()
        InitTimer.Enabled = False
        ' Assigning the Double duration to an Integer rounds it. For example, 180.6 s gives 181,
        ' so both bars get a maximum of 724.
        dur = Player.currentMedia.duration
        If dur <> 0 Then
            Player.Ctlcontrols.stop()
            ' Restores the volume saved before the muted load.
            Player.settings.volume = vol
            Startbar.Maximum = dur * 4
            FinishBar.Maximum = dur * 4
            Startbar.Value = 0
            FinishBar.Value = dur * 4
            ' Shows the finish in seconds, e.g. 724 / 4 = 181.
            FinishLabel.Text = FinishBar.Value / 4
            checkuptimer.Interval = 10
            checkuptimer.Enabled = True
            smallsplash.Close()
        Else
            InitTimer.Interval = 200
            InitTimer.Enabled = True
        End If
        ' Copies the range into the labels next to the marker name box. The TextChanged handlers
        ' do the same on later changes.
        Label13.Text = startlabel.Text
        Label14.Text = FinishLabel.Text

    End Sub

    ''' <summary>
    ''' Playback stops while the start slider is held and restarts from the new start on release.
    ''' </summary>
    Private Sub Startbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Startbar.MouseDown
        Player.Ctlcontrols.stop()
    End Sub

    Private Sub Startbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Startbar.ValueChanged
        ' Keeps start at or before finish; the FinishBar handler keeps finish at or after start.
        If Startbar.Value > FinishBar.Value Then
            Startbar.Value = FinishBar.Value
        End If
        startlabel.Text = Startbar.Value.ToString / 4
        ' Each move of the start slider also seeks the player there, in seconds.
        Player.Ctlcontrols.currentPosition = Startbar.Value.ToString / 4
        checkuptimer.Interval = 10
        checkuptimer.Enabled = True
    End Sub

    Private Sub FinishBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinishBar.ValueChanged
        If FinishBar.Value < Startbar.Value Then
            FinishBar.Value = Startbar.Value
        End If
        FinishLabel.Text = FinishBar.Value.ToString / 4

    End Sub

    Private Sub Startbar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Startbar.MouseUp
        Player.Ctlcontrols.play()
        checkuptimer.Interval = 10
        checkuptimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every 10 ms once armed. When the position passes the finish (FinishBar value / 4
    ''' seconds, e.g. 80 gives 20 s), it returns to the start.
    ''' </summary>
    Private Sub checkuptimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkuptimer.Tick


        ' No stop is applied while the finish label reads "0".
        If FinishLabel.Text <> "0" Then
            If Player.Ctlcontrols.currentPosition > Val(FinishBar.Value) / 4 Then
                Player.Ctlcontrols.stop()
                ' With looping off, playback waits paused at the start; with looping on, it plays
                ' the range again.
                If LoopBtn.Text = "Turn on Loop" Then
                    Player.Ctlcontrols.currentPosition = Val(Startbar.Value) / 4
                    Player.Ctlcontrols.pause()

                Else
                    Player.Ctlcontrols.currentPosition = Val(Startbar.Value) / 4
                    Player.Ctlcontrols.play()
                End If

            End If
        End If


    End Sub

    Private Sub LoopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopBtn.Click
        If LoopBtn.Text = "Turn on Loop" Then
            LoopBtn.Text = "Turn off Loop"
        Else
            LoopBtn.Text = "Turn on Loop"
        End If
        ' Moves focus back to the form after the click.
        Me.Focus()

    End Sub
    ''' <summary>
    ''' Puts songtitle and musicpath at the top of the recent list, saves the list and rebuilds the
    ''' menu.
    ''' </summary>
    Private Sub RecentfilesAdd()
        Dim count As Integer = 0
        ' A title already in the list, matched by title only, ends the method at once. The entry
        ' keeps its place, the file is not rewritten and the speed slider is not reset.
        Do

            If recentFiles(count, 0) = songtitle Then
                Exit Sub
            End If
            count = count + 1
        Loop Until count > 10

        ' Copies from the bottom up so each row moves before it is overwritten. Row 10's old entry
        ' is lost and row 0 is freed.
        For count = 10 To 1 Step -1
            If recentFiles(count - 1, 0) <> "" Then

                recentFiles(count, 0) = recentFiles(count - 1, 0)
                recentFiles(count, 1) = recentFiles(count - 1, 1)
            End If
        Next

        recentFiles(0, 0) = songtitle
        recentFiles(0, 1) = musicpath
        speedBar.Value = 100
        ' Write quotes each string and separates fields, which is the form Input reads back in
        ' Transcriber_Load. Empty rows are skipped.
        FileOpen(1, Fappdata + "\data\RecentTranscription.swc", OpenMode.Output)
        Dim y As Integer = 0
        Do
            If recentFiles(y, 0) <> "" Then
                Write(1, recentFiles(y, 0))
                Write(1, recentFiles(y, 1))
            End If
            y = y + 1
        Loop Until y > 10
        FileClose(1)
        PopulateRecentFiles()

    End Sub
    ''' <summary>
    ''' The Tag set in PopulateRecentFiles gives the row of the clicked item.
    ''' </summary>
    Private Sub recentfile(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim mitm As ToolStripMenuItem = sender
        Dim pos As Integer = mitm.Tag
        songtitle = recentFiles(pos, 0)
        musicpath = recentFiles(pos, 1)
        loadmarkers()

        Label9.Text = songtitle

        ' The title is already listed, so this call returns at its duplicate check and the list
        ' order stays as it was.
        RecentfilesAdd()
        Player.settings.autoStart = False
        ' Playback starts muted so the media loads while the splash shows. InitTimer_Tick later
        ' stops it and restores the volume.
        Player.URL = musicpath
        Player.Ctlcontrols.play()
        Player.settings.rate = 1
        smallsplash.Show()
        InitTimer.Interval = 2500
        vol = Player.settings.volume
        Player.settings.volume = 0

        dur = 0

        InitTimer.Enabled = True
        ' The finish check is off until InitTimer_Tick has sized the bars for the new song.
        checkuptimer.Enabled = False

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        With OpenFileDialog1

            .Filter = "Music Files (*.MP3;*.WMA;*.FLAC) |*.MP3;*.WMA;*.FLAC"

            .FilterIndex = 1
            .Multiselect = False
            .Title = "Locate Your Chosen Music File"


        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName = "" Then
                Exit Sub
            End If

            songtitle = OpenFileDialog1.SafeFileName
            ' Replace is case-sensitive, so only lowercase extensions are removed. The resulting
            ' title names the marker file and is the key for the recent list.
            songtitle = songtitle.Replace(".mp3", "")
            songtitle = songtitle.Replace(".wma", "")
            songtitle = songtitle.Replace(".flac", "")
            Try


                songpath = OpenFileDialog1.FileName
                musicpath = songpath

            Catch ex As Exception
                Throw ex
            End Try
            ListBox1.Items.Clear()
            Label9.Text = songtitle
            Player.settings.autoStart = False
            Player.URL = musicpath
            Player.Ctlcontrols.play()
            Player.settings.rate = 1
            smallsplash.Show()
            InitTimer.Interval = 2500
            vol = Player.settings.volume
            Player.settings.volume = 0
            dur = 0
            ' Both calls read songtitle and musicpath, so they must come after those are set.
            RecentfilesAdd()
            loadmarkers()

            InitTimer.Enabled = True
            checkuptimer.Enabled = False
        End If

    End Sub

    Private Sub startlabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startlabel.TextChanged
        Label13.Text = startlabel.Text
    End Sub

    Private Sub FinishLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishLabel.TextChanged
        Label14.Text = FinishLabel.Text

    End Sub

    ''' <summary>
    ''' Shows the marker name box, the range labels and the save button (Button10). Button10 does
    ''' nothing while the box is hidden.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Visible = True
        Label13.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        Button10.Visible = True
        TextBox1.Select()
    End Sub
    ''' <summary>
    ''' Adds a marker at row 0 and schedules Timer1_Tick to save the whole array.
    ''' </summary>
    Private Sub Addmarkers()

        ListBox1.Visible = True

        ' Shifts every row down one, bottom first. Row 100's old marker is lost.
        For count As Integer = 100 To 1 Step -1
            If transcriptionmarker(count - 1, 0) <> "" Then

                transcriptionmarker(count, 0) = transcriptionmarker(count - 1, 0)
                transcriptionmarker(count, 1) = transcriptionmarker(count - 1, 1)
                transcriptionmarker(count, 2) = transcriptionmarker(count - 1, 2)
            End If
        Next
        ' A blank name falls back to the song title.
        If TextBox1.Text = "" Then
            TextBox1.Text = songtitle
        End If
        transcriptionmarker(0, 0) = TextBox1.Text
        ' Label13 and Label14 mirror the start and finish labels, so the marker stores seconds as
        ' text.
        transcriptionmarker(0, 1) = Label13.Text
        transcriptionmarker(0, 2) = Label14.Text

        ' Saves after 10 ms if the marker file exists. Otherwise it creates the file and saves
        ' after 4000 ms.
        If IO.File.Exists(Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc") Then
            Timer1.Interval = 10
        Else
            ' Close releases the handle File.Create returns, so FileOpen can open the file later.
            IO.File.Create(Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc").Close()
            Timer1.Interval = 4000
        End If

        Timer1.Enabled = True
        Player.Select()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If TextBox1.Visible = False Then
            Exit Sub
        End If
        Addmarkers()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turns itself off so each arming saves exactly once.
        Timer1.Enabled = False
        FileOpen(2, Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc", OpenMode.Output)
        For count As Integer = 0 To 100


            If transcriptionmarker(count, 0) <> "" Then

                Write(2, transcriptionmarker(count, 0))
                Write(2, transcriptionmarker(count, 1))
                Write(2, transcriptionmarker(count, 2))

            End If

        Next
        FileClose(2)
        ' Reloading renumbers the markers from row 0, so ListBox1 indexes again match rows.
        loadmarkers()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim pos As Integer = ListBox1.SelectedIndex
        If pos = -1 Then
            Exit Sub
        End If
        Player.Ctlcontrols.stop()
        ' Shows the marker's seconds at once; the bar changes below set these labels again through
        ' their ValueChanged handlers.
        startlabel.Text = transcriptionmarker(pos, 1)
        FinishLabel.Text = transcriptionmarker(pos, 2)
        ' The finish is let go first so the old finish cannot clamp the new start.
        FinishBar.Value = FinishBar.Maximum
        ' Seconds become quarter-second steps, e.g. "12.5" gives 50. Setting Startbar also
        ' triggers the seek in Startbar_ValueChanged.
        Startbar.Value = Val(transcriptionmarker(pos, 1)) * 4
        Player.Ctlcontrols.currentPosition = Val(transcriptionmarker(pos, 1))
        FinishBar.Value = Val(transcriptionmarker(pos, 2)) * 4


    End Sub

    ''' <summary>
    ''' Deletes the selected marker by blanking its name and rewriting the file without that row.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ListBox1.SelectedIndex > -1 Then
            transcriptionmarker(ListBox1.SelectedIndex, 0) = ""
            ' Cancels any pending Timer1 save so it cannot write the array back over this
            ' deletion.
            Timer1.Enabled = False

            FileOpen(2, Fappdata + "\data\Transcriptionmarkers\" + songtitle + ".swc", OpenMode.Output)
            For count As Integer = 0 To 100

                If transcriptionmarker(count, 0) <> "" Then


                    If transcriptionmarker(count, 0) <> Nothing Then


                        If count <> ListBox1.SelectedIndex Then
                            Write(2, transcriptionmarker(count, 0))
                            Write(2, transcriptionmarker(count, 1))
                            Write(2, transcriptionmarker(count, 2))

                        End If
                    End If
                End If
            Next
            FileClose(2)
            ' Reloading closes the gap the deleted row left, so list indexes match rows again.
            loadmarkers()

        End If

        Player.Select()
    End Sub

    Private Sub HelpTranscribe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTranscribe.Click
        ' Process.Start opens the PDF with the program Windows has associated with it.
        System.Diagnostics.Process.Start(Fappdata + "\data\Helpfiles\Transcriber.pdf")
    End Sub

    Private Sub plusbuttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plusbuttn.Click
        MoveRate(5)
    End Sub

    Private Sub minusbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minusbttn.Click
        MoveRate(-5)
    End Sub
    ''' <summary>
    ''' j is a step in percent points. speedBar accepts only 50 to 250, so a step past either end
    ''' does nothing.
    ''' </summary>
    Private Sub MoveRate(ByVal j As Integer)


        ' Works in whole percent. For example, a rate of 1.25 plus a step of 5 gives 130, and the
        ' player gets 1.3.
        Dim rate As Integer = Player.settings.rate * 100
        rate = rate + j
        If rate < 50 Or rate > 250 Then Exit Sub
        Label10.Text = "Playing at " & rate & " % of speed"
        speedBar.Value = rate

        ' The rate given to the player is parsed back from the label text, so the label wording
        ' and these Replace strings must stay identical.
        Dim findrate As String = Label10.Text
        findrate = findrate.Replace("Playing at ", "")
        findrate = findrate.Replace(" % of speed", "")

        Player.settings.rate = Val(findrate) / 100
        Player.Select()
    End Sub

    Private Sub Startbar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Startbar.Scroll

    End Sub

    Private Sub FinishBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishBar.Scroll

    End Sub
End Class
