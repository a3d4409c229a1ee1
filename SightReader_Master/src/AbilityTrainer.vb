' Runs a practice player around a Windows Media Player control. A click on Panel1 records from
' input device 0 into a WAV file through NAudio. A second click stops the take half a second
' later, and the take is encoded to MP3 with LameShell and loaded into the player. Playback speed
' can be set between 50 and 250 percent, and a section between two trackbars, which count in
' sixteenths of a second, can be looped by checkuptimer. speedrate is the shared rate that every
' speed control writes and the player event handlers reapply. Most handlers end by selecting the
' form or player so focus returns to where the KeyDown shortcuts are handled.
Imports System
Imports System.ComponentModel
Imports WMPLib
Imports AxWMPLib
Imports System.IO
Imports System.Diagnostics

Imports NAudio
Imports NAudio.Wave
Imports NAudio.CoreAudioApi


Imports System.Media


Public Class AbilityTrainer
    ''' <summary>
    ''' True from the Panel1 click that starts a take until the next click, so it decides whether a
    ''' click starts or ends recording; StopRecording also clears it.
    ''' </summary>
    Dim recordpanel As Boolean = False
    Dim durmp3 As Double

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Rate the form wants as a fraction, where 1 is normal speed. The speed buttons, MoveRate and
    ''' StopRecording write it, and the player event handlers and checkuptimer copy it back into
    ''' Player.settings.rate.
    ''' </summary>
    Dim speedrate As Decimal

    Dim selection(100, 2) As String
    Dim mitem(10) As ToolStripMenuItem
    Dim recentFiles(10, 1) As String
    Dim selpitch As Integer
    Dim dur As Integer
    Dim count As Integer
    Dim transcriptionmarker(100, 2) As String
    Dim play As Integer
    Dim pitch As Integer
    Dim currant As String
    Dim done As Boolean
    Dim countdown As Integer
    Dim songtime As Integer
    Dim musicpath As String
    Dim songtitle As String
    Dim songpath As String
    Dim songcomment As String
    Dim melody(100, 2) As String
    Dim audioPlaybackDevices As Integer
    Dim audioInputDevices As Integer
    Dim mamajama As Microsoft.VisualBasic.Devices.Audio

    ''' <summary>
    ''' sped is the current rate in percent. Comma or divide steps down only while above 50, so 55
    ''' becomes 50 and 50 stays put. Period or multiply steps up only while below 250.
    ''' </summary>
    Private Sub AbilityTrainer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim sped As Integer = Player.settings.rate * 100
        If (e.KeyValue = Windows.Forms.Keys.Divide Or e.KeyValue = Windows.Forms.Keys.OemComma) And sped > 50 Then
            MoveRate(-5)
        End If

        If (e.KeyValue = Windows.Forms.Keys.Multiply Or e.KeyValue = Windows.Forms.Keys.OemPeriod) And sped < 250 Then
            MoveRate(5)
        End If

        If e.KeyValue = Windows.Forms.Keys.P Then
            If Player.playState <> WMPPlayState.wmppsPlaying Then
                Player.Ctlcontrols.play()
                If Player.currentMedia IsNot Nothing Then
                    ' The finish bar counts sixteenths of a second, so a 180 second track gives a
                    ' maximum of 2880.
                    FinishBar.Maximum = Player.currentMedia.duration * 16
                End If
            Else
                Player.Ctlcontrols.pause()
            End If
        End If

        ' Space resumes a paused track from the start mark rather than from where it paused, and
        ' pauses a playing one.
        If e.KeyValue = Windows.Forms.Keys.Space Then
            If Player.playState = WMPPlayState.wmppsPaused Then
                Player.Ctlcontrols.stop()
                ' VB converts the string to Double for the division, so a Startbar value of 80
                ' seeks to 5 seconds.
                Player.Ctlcontrols.currentPosition = Startbar.Value.ToString / 16
                Player.Ctlcontrols.play()
                FinishBar.Maximum = Player.currentMedia.duration * 16
            Else
                If Player.playState = WMPPlayState.wmppsPlaying Then
                    Player.Ctlcontrols.pause()
                End If
            End If
        End If

        ' The LoopBtn caption is the loop flag itself: "Turn off Loop" means looping is on, and
        ' checkuptimer tests that exact text.
        If e.KeyValue = Windows.Forms.Keys.L Then
            If LoopBtn.Text = "Turn on Loop" Then
                LoopBtn.Text = "Turn off Loop"
            Else
                LoopBtn.Text = "Turn on Loop"
            End If
        End If
        Player.Select()
    End Sub
    Private Sub AbilityTrainer_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.GFW
        Player.settings.volume = 100
        ' FinishBar starts at 0; checkuptimer only looks for the end mark once FinishLabel shows
        ' something other than "0".
        FinishBar.Value = 0
        Me.Select()

    End Sub
    ''' <summary>
    ''' Stops a take that is still recording when the form closes and closes the writer so the WAV
    ''' file is finished and released; unlike StopRecording, no MP3 is made here.
    ''' </summary>
    Private Sub AbilityTrainer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If waveInStream IsNot Nothing Then
            waveInStream.StopRecording()
            waveInStream.Dispose()
            waveInStream = Nothing
            writer.Close()
            writer = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each preset button from Button2 to Button9 sets the player rate, speedrate, speedBar and the
    ''' label to one value. The label must keep the "Playing at N % of speed" form, because MoveRate
    ''' parses its number back out.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Player.settings.rate = 0.5
        speedrate = 0.5
        speedBar.Value = 50
        Label10.Text = "Playing at 50 % of speed"
        Me.Select()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Player.settings.rate = 0.75
        speedrate = 0.75
        speedBar.Value = 75
        Label10.Text = "Playing at 75 % of speed"
        Me.Select()
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Player.settings.rate = 1
        speedrate = 1
        speedBar.Value = 100
        Label10.Text = "Playing at 100 % of speed"

        Me.Select()
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Player.settings.rate = 1.25
        speedrate = 1.25
        speedBar.Value = 125
        Label10.Text = "Playing at 125 % of speed"

        Me.Select()
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Player.settings.rate = 1.5
        speedrate = 1.5
        speedBar.Value = 150
        Label10.Text = "Playing at 150 % of speed"

        Me.Select()
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        Player.settings.rate = 1.75
        speedrate = 1.75
        speedBar.Value = 175
        Label10.Text = "Playing at 175 % of speed"

        Me.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        Player.settings.rate = 2
        speedrate = 2
        speedBar.Value = 200
        Label10.Text = "Playing at 200 % of speed"

        Me.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Player.settings.rate = 2.5
        speedrate = 2.5
        speedBar.Value = 250
        Label10.Text = "Playing at 250 % of speed"
        Me.Select()
    End Sub

    ''' <summary>
    ''' Playback stops while the start bar is dragged; MouseUp resumes from the new start mark.
    ''' </summary>
    Private Sub Startbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Startbar.MouseDown
        Player.Ctlcontrols.stop()
        Me.Select()
    End Sub

    ''' <summary>
    ''' Keeps start at or before finish, then seeks the player to the start mark in seconds (value /
    ''' 16).
    ''' </summary>
    Private Sub Startbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Startbar.ValueChanged
        If Startbar.Value > FinishBar.Value Then
            Startbar.Value = FinishBar.Value
        End If
        startlabel.Text = Startbar.Value.ToString / 16
        Player.Ctlcontrols.currentPosition = Startbar.Value.ToString / 16

        ' A 2 ms interval makes the loop check run about as often as the timer allows.
        checkuptimer.Interval = 2
        checkuptimer.Enabled = True
        Me.Select()
    End Sub

    Private Sub FinishBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinishBar.ValueChanged
        ' Mirror of the start bar clamp, so finish never falls before start.
        If FinishBar.Value < Startbar.Value Then
            FinishBar.Value = Startbar.Value
        End If
        FinishLabel.Text = FinishBar.Value.ToString / 16
        Me.Select()
    End Sub

    Private Sub Startbar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Startbar.MouseUp
        Player.Ctlcontrols.play()
        checkuptimer.Interval = 2
        checkuptimer.Enabled = True
        Me.Select()
    End Sub

    ''' <summary>
    ''' Polls the position against the end mark. With the finish bar at 320, once playback passes 20
    ''' seconds and loop is on, it jumps back to Startbar / 16, restarts playback by pausing and
    ''' playing, and reapplies speedrate.
    ''' </summary>
    Private Sub checkuptimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkuptimer.Tick
        If FinishLabel.Text <> "0" Then
            If Player.Ctlcontrols.currentPosition > Val(FinishBar.Value) / 16 Then
                If LoopBtn.Text = "Turn off Loop" Then
                    Player.Ctlcontrols.currentPosition = Val(Startbar.Value) / 16
                    Player.Ctlcontrols.pause()
                    Player.Ctlcontrols.play()
                    Player.settings.rate = speedrate
                End If

            End If
        End If
        Me.Select()
    End Sub


    Private Sub LoopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopBtn.Click
        If LoopBtn.Text = "Turn on Loop" Then
            LoopBtn.Text = "Turn off Loop"
        Else : LoopBtn.Text = "Turn on Loop"
        End If
        Me.Select()
    End Sub

    ''' <summary>
    ''' Uses a save dialog to copy the last recorded WAV to a place the user picks.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        With SaveFileDialog1
            .InitialDirectory = Fappdata & "\Wave folders"
            .FileName = ""
            .Filter = "Wave Files(*.wav)|*.wav|All files (*.wav)|*.wav"
            .FilterIndex = 1
            .OverwritePrompt = False
            .Title = "Save your file"
        End With

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fullname As String = SaveFileDialog1.FileName
            Dim directory As String = SaveFileDialog1.InitialDirectory
            Dim onlyfile As String = System.IO.Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName)
            fullname = SaveFileDialog1.FileName
            ' Strips the file name and keeps the folder with its trailing separator, so
            ' "C:\x\take.mp3" gives "C:\x\" and onlyfile "take", and the copy is always written as
            ' "C:\x\take.wav".
            fullname = fullname.Substring(0, fullname.Length - System.IO.Path.GetFileName(fullname).Length)

            If System.IO.File.Exists(Fappdata & "\data\Wave folders\" & "GFWRecordedFile.wav") = True Then
                ' File.Copy without the overwrite flag throws if the target exists, so any
                ' existing file of that name is deleted first.
                If System.IO.File.Exists(fullname & onlyfile & ".wav") = True Then
                    System.IO.File.Delete(fullname & onlyfile & ".wav")
                End If
                System.IO.File.Copy(Fappdata & "\data\Wave folders\" & "GFWRecordedFile.wav", fullname & onlyfile & ".wav")
            Else
                MsgBox("You have to record something first before you can save it")
            End If

        Else


        End If


    End Sub

    Private Sub SundcontrolsBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SundcontrolsBTN.Click
        ' Opens the Windows Sound control panel at its second tab, where the recording devices can
        ' be checked.
        Shell("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,1", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub StopRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopRec.Click
        Me.Select()
        ' Guards against a click when no take is being recorded, since StopRecording uses
        ' waveInStream without checking.
        If waveInStream IsNot Nothing Then
            StopRecording()
        End If
        Me.Select()
    End Sub

    Private Sub waveInStream_DataAvailable(ByVal sender As Object, ByVal e As WaveInEventArgs)
        ' Only BytesRecorded bytes are written, because the buffer can be larger than the part
        ' filled by this callback.
        writer.WriteData(e.Buffer, 0, e.BytesRecorded)
        Me.Select()
    End Sub

    Private writer As WaveFileWriter
    Private waveInStream As WaveInStream
    Private outputFilename As String
    ''' <summary>
    ''' Ends a take: stops and disposes the capture, closes the writer that DataAvailable fills,
    ''' re-enables RecBttn, and converts the WAV to MP3. If that works, it loads the MP3 with the
    ''' loop range set to the whole take and the rate reset to 100 percent.
    ''' </summary>
    Private Sub StopRecording()
        waveInStream.StopRecording()
        waveInStream.Dispose()
        waveInStream = Nothing
        writer.Close()
        writer = Nothing
        recordpanel = False
        RecBttn.Enabled = True
        If System.IO.File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") = True Then
            System.IO.File.Delete(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3")
        End If

        WAVtoMP3()

        ' WAVtoMP3 returns once LAME has finished, so a missing MP3 means the encoding failed. The
        ' old MP3 was deleted above so that a stale file cannot pass for this take.
        If System.IO.File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") = False Then
            Panel1.BackgroundImage = My.Resources.Recordnormal
            MsgBox("The recording could not be converted to MP3, so there is no take to play.")
            Exit Sub
        End If

        checkuptimer.Interval = 10
        ' The loop timer is off while the new media loads, so it cannot seek against the old
        ' range.
        checkuptimer.Enabled = False
        ' With autoStart off, loading the take does not start playback.
        Player.settings.autoStart = False
        Player.URL = Nothing
        Dim diggy As IWMPMedia = Player.newMedia(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3")
        Player.URL = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        Dim newdew As Double = diggy.duration
        Player.currentMedia = diggy
        Dim durmp3 As Double = Player.currentMedia.duration
        Panel1.BackgroundImage = My.Resources.Recordnormal
        Player.settings.rate = 1
        speedrate = Player.settings.rate
        Dim durationdouble As Double = durmp3
        ' Both bars span the take in sixteenths of a second, so a 12.5 second take gives 200, with
        ' start at 0 and finish at 200.
        Startbar.Maximum = durationdouble * 16
        FinishBar.Maximum = durationdouble * 16
        Startbar.Value = 0
        FinishBar.Value = durationdouble * 16


        checkuptimer.Interval = 2
        checkuptimer.Enabled = True
        Me.Select()
    End Sub

    Private Sub HowToUseAbilityTrainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToUseAbilityTrainerToolStripMenuItem.Click
        Process.Start(Fappdata & "\data\Helpfiles\The Ability Trainer.pdf")
    End Sub

    Dim fileName As String = Nothing
    Dim retVal As Integer = 0
    Dim returnData As String = Space$(128)
    Dim errorString As String = Space$(128)
    Dim errorSuccess As Boolean
    Dim songLengthMS As Integer = 0

    Dim filename1 As String = Fappdata & "\data\Wave folders"
    Dim standard1 As ProcessStartInfo

    Private WithEvents _lameShell As New LameShell
    Private Sub WAVtoMP3()
        _lameShell.InFile = Fappdata & "\data\Wave folders\GFWRecordedFile.wav"
        _lameShell.OutFile = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        ' These are LAME switches: a 96 kbps bitrate (-b 96), fast encoding (-f) and mono output
        ' (-m m).
        _lameShell.Options = "-b 96 -f -m m"
        _lameShell.Start()
    End Sub

    ''' <summary>
    ''' Steps the rate by 0.05 with no bound and keeps speedrate in step.
    ''' </summary>
    Private Sub minus1()
        Player.settings.rate = Player.settings.rate - 0.05
        speedrate = Player.settings.rate
    End Sub
    Private Sub plus1()
        Player.settings.rate = Player.settings.rate + 0.05
        speedrate = Player.settings.rate
    End Sub

    ''' <summary>
    ''' Whatever the earlier branches do, the last assignment applies speedrate on every state
    ''' change, so speedrate is the rate that sticks.
    ''' </summary>
    Private Sub Player_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Player.PlayStateChange
        If Player.Ctlcontrols.currentPosition - Player.currentMedia.duration <> 0 Then
            Player.settings.rate = speedrate
        End If
        If Player.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Player.settings.rate = speedrate
        End If
        Player.settings.rate = speedrate
        Me.Select()
    End Sub

    ''' <summary>
    ''' Seeking also reapplies speedrate.
    ''' </summary>
    Private Sub Player_PositionChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PositionChangeEvent) Handles Player.PositionChange
        Player.settings.rate = speedrate
        Me.Select()
    End Sub

    Private Sub AbilityTrainer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Me.Select()
    End Sub
    ''' <summary>
    ''' Moves the rate by j percent. From rate 1 with j = -5, rays goes from 100 to 95, the label
    ''' reads "Playing at 95 % of speed", and the rate becomes 95 / 100 = 0.95. Callers enforce the
    ''' 50 to 250 bounds.
    ''' </summary>
    Private Sub MoveRate(ByVal j As Integer)
        Dim rays As Integer
        ' Assigning a Double to an Integer rounds it, so small floating error in the rate does not
        ' shift the percent.
        rays = Player.settings.rate * 100
        rays = rays + j
        Label10.Text = "Playing at " & rays & " % of speed"
        speedBar.Value = rays

        Dim stray As String

        stray = Label10.Text
        stray = stray.Replace("Playing at ", "")
        stray = stray.Replace(" % of speed", "")
        ' The rate is read back from the label text, which is why the label format matters.
        Player.settings.rate = Val(stray) / 100
        speedrate = Val(stray) / 100
        Player.Select()
    End Sub

    Private Sub minusbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minusbttn.Click
        ' CInt rounds the rate in percent before the bound check, matching the KeyDown limits.
        If CInt(Player.settings.rate * 100) > 50 Then
            MoveRate(-5)
        End If
    End Sub

    Private Sub plusbuttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plusbuttn.Click
        If CInt(Player.settings.rate * 100) < 250 Then
            MoveRate(+5)
        End If
    End Sub

    Dim vol As Integer
    ''' <summary>
    ''' The first click starts a take and shows the stop image. A later click asks pausetimer to end
    ''' it, so a take spans from the first click to half a second after the second.
    ''' </summary>
    Private Sub Panel1_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel1.MouseClick
        Dim waveFormat As WaveFormat

        If recordpanel = False Then
            recordpanel = True
            Panel1.BackgroundImage = My.Resources.Stopnormal
            speedBar.Value = 100
            vol = Player.settings.volume
            ' Unloads the current media before the new take is captured.
            Player.URL = Nothing
            ' A take only starts when none is already running, so a second writer is never opened
            ' over the same file.
            If waveInStream Is Nothing Then

                If outputFilename Is Nothing Then
                    outputFilename = Fappdata & "\data\Wave folders" & "\" & "GFWRecordedFile.wav"
                End If

                ' 16 kHz, 16-bit mono is 32000 bytes of audio per second written to the WAV.
                waveFormat = New WaveFormat(16000, 16, 1)
                writer = New WaveFileWriter(outputFilename, waveFormat)
                Try
                    waveInStream = New WaveInStream(0, waveFormat, Me)
                Catch
                    writer.Close()
                    writer = Nothing
                    Throw
                End Try
                AddHandler waveInStream.DataAvailable, AddressOf waveInStream_DataAvailable
                waveInStream.StartRecording()
                RecBttn.Enabled = False

            End If
            Me.Select()
        Else
            Me.Select()
            If waveInStream IsNot Nothing Then
                ' Recording goes on for another 500 ms before StopRecording runs.
                pausetimer.Interval = 500
                pausetimer.Enabled = True
            End If
            Me.Select()
            recordpanel = False
        End If
    End Sub
    ''' <summary>
    ''' Works as a one-shot timer: it stops the take if one is still running, then disables itself.
    ''' </summary>
    Private Sub pausetimer_Tick(sender As Object, e As EventArgs) Handles pausetimer.Tick
        If waveInStream IsNot Nothing Then
            StopRecording()
        End If
        pausetimer.Enabled = False
    End Sub


   
End Class
