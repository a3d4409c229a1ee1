' Records microphone audio into a 16 kHz, 16-bit mono WAV through NAudio, encodes it to MP3 with
' LameShell when recording stops, and plays the MP3 in the Windows Media Player control. The
' record button's handler toggles between starting a capture and calling StopRecording, while
' waveInStream and writer are non-null only during a capture. Each DataAvailable callback appends
' the captured bytes to the writer. The starterbar track bar seeks playback on a scale of 16 steps
' per second.
Imports System.IO
Imports NAudio.Wave

Public Class RecordUDevice
    Dim speedrate As Decimal
    Dim selection(100, 2) As String
    Private Declare Function waveOutGetNumDevs Lib "winmm.dll" () As Integer
    Private Declare Function waveInGetNumDevs Lib "winmm.dll" () As Integer
    ''' <summary>
    ''' These are ANSI entry points in winmm.dll for the MCI command string and its error text.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Private Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Integer, ByVal lpstrBuffer As String, ByVal uLength As Integer) As Integer
    Dim mitem(10) As ToolStripMenuItem, recentFiles(10, 1) As String
    Dim selpitch, dur, playMAMA, pitch As Integer
    Dim currant As String
    Dim done As Boolean
    Dim countdown As Integer
    Dim songtime As Integer
    Dim musicpath As String
    Dim melody(100, 2) As String

    Dim vol As Integer
    Dim audioPlaybackDevices As Integer, audioInputDevices As Integer
    Private mamajama As Microsoft.VisualBasic.Devices.Audio
    Private fileName As String = Nothing
    Dim retVal As Integer = 0, returnData As String = Space(128), errorString As String = Space(128), errorSuccess As Boolean
    Dim songLengthMS As Integer = 0, filename1 As String = Fappdata & "\data\Wave folders"
    Private waveInStream As WaveInStream
    Private writer As WaveFileWriter
    Private outputFilename As String

    Dim standard1 As ProcessStartInfo
    Private WithEvents _lameShell As New LameShell


    Private Sub InputerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputerLabel.Click
        ' Opens the Windows Sound control panel on the tab at index 1, so the user can choose the
        ' input device.
        Shell("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,1", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub RecordUDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RecPicture.Visible = False
     
    End Sub
    Private Sub Recorder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecorderBttn.Load
        ' ButtonFunction doubles as the toggle state: anything other than "Stop" means no capture
        ' is running, so this branch starts one.
        If Not (RecorderBttn.ButtonFunction = "Stop") Then
            PlayBttn.Visible = False
            PauseBttn.Visible = False
            RecorderBttn.ButtonFunction = "Stop"
            RecPicture.Visible = True
            WMplayer.URL = Nothing
            ' This guard keeps a second capture from opening while one is still active.
            If (waveInStream Is Nothing) Then

                If outputFilename Is Nothing Then
                    ' This default is the same fixed path that WAVtoMP3 reads from.
                    outputFilename = Fappdata & "\data\Wave folders\GFWRecordedFile.wav"
                End If

                ' At 16000 samples per second, 16 bits and one channel, the stream is 32000 bytes
                ' per second of audio.
                Dim waveFormat As New WaveFormat(16000, 16, 1)
                writer = New WaveFileWriter(outputFilename, waveFormat)


                Try
                    ' This opens device number 0. If opening fails, the writer is closed and reset
                    ' before rethrowing, so its file is not left open and writer is not left
                    ' pointing at it.
                    waveInStream = New WaveInStream(0, waveFormat, Me)
                Catch
                    writer.Close()
                    writer = Nothing
                    Throw
                End Try
                AddHandler waveInStream.DataAvailable, AddressOf waveInStream_DataAvailable
                waveInStream.StartRecording()
            End If
            Me.Select()

        Else
            RecorderBttn.ButtonFunction = "Record"
            PlayBttn.Visible = True
            PauseBttn.Visible = True
            RecPicture.Visible = False
            If Not (waveInStream Is Nothing) Then
                StopRecording()
            End If
            Me.Select()
        End If
    End Sub
    Private Sub StopRecording()
        ' Capture is stopped before the writer is closed, so no DataAvailable call writes to a
        ' closed writer. Closing the writer also finishes the WAV header before LAME reads the
        ' file.
        waveInStream.StopRecording()
        waveInStream.Dispose()
        waveInStream = Nothing
        writer.Close()
        writer = Nothing
        ' The old MP3 is deleted first, otherwise the check below would find the previous file.
        If File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") Then
            File.Delete(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3")
        End If
        WAVtoMP3()
        ' WAVtoMP3 returns once LAME has finished, so a missing MP3 means the encoding failed.
        If Not File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") Then
            MsgBox("The recording could not be converted to MP3, so there is no take to play.")
            Exit Sub
        End If
        checkuptimer.Interval = 10
        checkuptimer.Enabled = False
        WMplayer.URL = Nothing
        WMplayer.URL = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        Dim songtime As Integer = CInt(WMplayer.currentMedia.duration)
        WMplayer.Ctlcontrols.play()
        ' Example: a 95-second take gives a maximum of 95 × 16 = 1520. Setting Value to 0 on the
        ' next line raises ValueChanged, which seeks to the start.
        starterbar.Maximum = songtime * 16
        starterbar.Value = 0
        InitTimer.Interval = 2500
        ' Both timers are reconfigured here, but only InitTimer is left enabled, with a 2.5-second
        ' interval.
        checkuptimer.Interval = 2
        InitTimer.Enabled = True
        checkuptimer.Enabled = False


    End Sub
    Private Sub WAVtoMP3()
        _lameShell.InFile = Fappdata & "\data\Wave folders\GFWRecordedFile.wav"
        _lameShell.OutFile = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        ' In these LAME switches, -b 96 sets a 96 kbps bitrate, -f selects fast encoding and -m m
        ' writes mono output.
        _lameShell.Options = "-b 96 -f -m m"
        _lameShell.Start()



    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio1.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so the
        ' Checked test makes only the newly selected option set the rate.
        If SpeedRadio1.Checked Then
            speedrate = 1
        End If
    End Sub
    Private Sub waveInStream_DataAvailable(ByVal sender As Object, ByVal e As WaveInEventArgs)
        ' Only BytesRecorded bytes are written, because the buffer can be larger than the data it
        ' holds.
        writer.WriteData(e.Buffer, 0, e.BytesRecorded)

    End Sub

    Private Sub SpeedRadio3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio3.CheckedChanged
        If SpeedRadio3.Checked Then
            speedrate = 1.5D
        End If
    End Sub
    Private Sub SpeedRadio2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio2.CheckedChanged
        If SpeedRadio2.Checked Then
            speedrate = 0.5D
        End If
    End Sub
    Private Sub PauseBttn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseBttn.Load
        ' This acts as one toggle: it pauses while the player is playing, and resumes it in any
        ' other state.
        If (Not WMplayer.playState = WMPLib.WMPPlayState.wmppsPlaying) Then
            WMplayer.Ctlcontrols.play()
        Else
            WMplayer.Ctlcontrols.pause()
        End If
    End Sub
    Private Sub PlayBttn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBttn.Load
        If (PlayBttn.ButtonFunction = "Play") Then
            PlayBttn.ButtonFunction = "Stop"
            WMplayer.Ctlcontrols.play()
        Else
            PlayBttn.ButtonFunction = "Play"
            If (WMplayer.playState = WMPLib.WMPPlayState.wmppsPlaying) Then
                WMplayer.Ctlcontrols.pause()
            End If
        End If
    End Sub
    Private Sub starterbar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles starterbar.ValueChanged
        ' The position is in seconds, so the slider value is divided by 16; for example, a value
        ' of 160 seeks to 10 seconds. ToString turns the value into a string, which VB converts
        ' back to a number for the division.
        WMplayer.Ctlcontrols.currentPosition() = starterbar.Value.ToString / 16
    End Sub
    Private Sub WMplayer_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles WMplayer.PlayStateChange
        ' The duration is only known once the media is open and playing.
        If e.newState = WMPLib.WMPPlayState.wmppsPlaying AndAlso WMplayer.currentMedia IsNot Nothing Then
            ' CInt rounds the duration to whole seconds, so 95.4 seconds gives a maximum of 95 ×
            ' 16 = 1520.
            starterbar.Maximum = CInt(WMplayer.currentMedia.duration) * 16
        End If
        Me.Select()
    End Sub
End Class
