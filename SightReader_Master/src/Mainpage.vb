Partial Public Class Mainpage

    ''' <summary>
    ''' Internetupdate compares this against the first line it downloads. The test is plain string
    ''' inequality, not version ordering, so a fetched "6.2.9" shows the update button just as
    ''' "6.3.1" would.
    ''' </summary>
    Dim GFWversion As String = "6.3.0" 'check this and change whether the file's been updated and the version differes then notify the update button to turn on.
    ''' <summary>
    ''' Runs when the form instance is constructed, before Load, and calls Midi.MidiOpen with device
    ''' index 0, independently of the port the user later picks in ComboBox1.
    ''' </summary>
    Dim MidiCaps As Midi.MIDIOUTCAPS = Midi.MidiOpen(0)
    Dim ko As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Win32 GDI call that adds a font from a memory block to the current process. pcFonts receives
    ''' how many fonts were installed, and Auto lets the runtime pick the ANSI or Unicode entry
    ''' point.
    ''' </summary>
    Private Declare Auto Function AddFontMemResourceEx Lib "Gdi32.dll" (ByVal pbFont As IntPtr, ByVal cbFont As Integer, ByVal pdv As Integer, ByRef pcFonts As Integer) As IntPtr

    Public Sub New()
        InitializeComponent()
        ' Mainpage_Load has no Handles clause, so this AddHandler is what makes it run. Without it
        ' the scale tables, the MIDI port list, the screen saver change and Timer1 would never
        ' start.
        AddHandler Me.Load, AddressOf Mainpage_Load
    End Sub

    Private Sub Mainpage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        populate_scalelist() 'loads the key, scale and chord tables that the tools list
        ' Fills ComboBox1 in device order, so a selected index can later be passed straight to
        ' Midi.MidiOpenOutPort as a device number.
        InitOutPortsList()
        'Disable the screen saver while the program runs, Mainpage_FormClosed re-activates it
        Dim RegEditKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
        ' CreateSubKey opens the existing key writable, or creates it. The value is stored as the
        ' string "0", which Mainpage_FormClosed later reads back and compares.
        RegEditKey.SetValue("ScreenSaveActive", "0")
        RegEditKey.Close()
        ' gateopen is not called directly here. Timer1 fires after Load returns and the message
        ' loop is running, and Timer1_Tick disables the timer first so the licence pass runs once
        ' per session.
        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Speedo.Show()
    End Sub


    ''' <summary>
    ''' Each button handler shows the default instance of another form. Show is modeless, so the
    ''' main window stays usable while tools are open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SRWindow.Show()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Addscale.Show()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        AddChord.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Invertor.Show()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        QuickChords.Show()
    End Sub
    ''' <summary>
    ''' Restores the screen saver setting changed in Load and ends the 1 ms timer period before
    ''' terminating the process.
    ''' </summary>
    Private Sub Mainpage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Check if the screen saver is already disabled as it could have been enabled by user
        Dim RegEditKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
        'Read Current Value of Screensaver")
        Dim ScreensaverValue As String
        ' GetValue returns an Object, so it is converted to String here. A value written by
        ' Mainpage_Load comes back as "0".
        ScreensaverValue = RegEditKey.GetValue("ScreenSaveActive")
        ' Comparing a String with the number 0 makes VB convert the string to a number. So "0"
        ' matches and the setting is set back to "1", while "1" is left as it is.
        If ScreensaverValue = 0 Then
            'Screensaver is already disabled, re-activate it
            RegEditKey.SetValue("ScreenSaveActive", "1")
        End If
        RegEditKey.Close()
        ' Releases a 1 ms multimedia timer resolution request. Windows expects each
        ' timeBeginPeriod to be matched by a timeEndPeriod with the same value.
        TimerClass.timeEndPeriod(1)
        End
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ProgCreator.Show()
    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        BassInvertor.Show()
    End Sub
    ''' <summary>
    ''' Lists every MIDI output device by name in ComboBox1, stopping at the first device whose
    ''' capabilities cannot be read.
    ''' </summary>
    Private Sub InitOutPortsList()

        Dim iNumDevs As Integer
        Dim iDevice As Integer
        Dim iMMRESULT As Integer

        ' winmm returns the number of MIDI output devices. With 0 devices the loop body never runs
        ' and ComboBox1 stays empty.
        iNumDevs = Midi.midiOutGetNumDevs
        With ComboBox1
            .BeginUpdate()


            For iDevice = 0 To iNumDevs - 1
                ' Fills the shared Midi.OutCaps structure for device iDevice. Len passes the
                ' structure size the API needs, and a nonzero return is an MMRESULT error code.
                iMMRESULT = Midi.midiOutGetDevCaps(iDevice, Midi.OutCaps,
                                              Len(Midi.OutCaps))

                If iMMRESULT <> 0 Then
                    MsgBox("midiOutGetDevCaps Error: " & iMMRESULT)
                    ' Stopping here means only devices before the failing one are listed. Those
                    ' keep index equal to device id, because items are added from device 0 upward
                    ' with none skipped.
                    Exit For
                End If

                ' Each pass overwrites the same Midi.OutCaps, so the label is read right after the
                ' call that filled it.
                .Items.Add(Midi.OutCaps.Label)
            Next

            ' Width is set inside BeginUpdate/EndUpdate, so the list redraws once rather than once
            ' per item.
            .Width = 600
            .EndUpdate()
        End With
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Metronome.Show()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ProgPlayer.Show()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ETMovement.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ChordLib1.Show()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PerfectPitch.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        WorkSheet.Show()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Resourcesform.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ETScalesandChords.Show()
    End Sub

    Private Sub CheckUpdatesAndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdatesAndToolStripMenuItem1.Click
        Browser.Show()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Tuner.Show()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SelectedIndex doubles as the winmm device id because of the ordering kept in
        ' InitOutPortsList.
        Midi.MidiOpenOutPort(ComboBox1.SelectedIndex)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the tick one-shot, so gateopen, with its file writes and message
        ' boxes, runs only once.
        Timer1.Enabled = False
        gateopen()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The button caption holds the toggle state. Changing the caption strings elsewhere would
        ' break the test, which needs exactly "Midi Output".
        If Button18.Text = "Midi Output" Then
            ComboBox1.visible = True
            Button18.text = "Close Midi Output"
        Else
            Button18.text = "Midi Output"
            ComboBox1.Visible = False
        End If
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        'This will turn off all midi notes that may be stuck on!
        Dim I As Integer

        ' Sends note-off for notes 1 through 127 on channels 0 to 4. That is 127 × 5 = 635
        ' messages, silencing any note left sounding on those channels.
        For I = 1 To 127  'Turn off every note just in case there's one still on
            Midi.Note_Off(0, I)
            Midi.Note_Off(1, I)
            Midi.Note_Off(2, I)
            Midi.Note_Off(3, I)
            Midi.Note_Off(4, I)
        Next
    End Sub

    ''' <summary>
    ''' Reads a state code from popup.swc, lets up to three licence tools judge it, enables or
    ''' disables features to match, rewrites the code for the next launch, then checks online for a
    ''' newer version.
    ''' </summary>
    Private Sub gateopen()

        Dim tria As Integer
        Dim politic As Integer
        Dim UPGRADE As Integer
        Dim LAXXRIS As Boolean = False
        ' Hidden at the start so that only Internetupdate, reached at the end of this method, can
        ' show it.
        updatebutton.Visible = False
        Dim casfinal As String = ""

        ' Input reads back one value that Write stored quoted, without the quotes. "10" or "1"
        ' selects the first block, "5", "2" or "3" the second, and "3" or "4" the third, so "3"
        ' runs both of the last two blocks.
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Input) : Input(1, casfinal) : FileClose(1)
        If casfinal = "10" Or casfinal = "1" Then
            'Do update on GFWtool
            GFWTool.SetPath(Fappdata1 & "\Licenses\GFW\")
            ' Status 1 or 3 writes "0" and ends the program, 2 ends it, and 4, 6 or -1 unlock the
            ' tools. Any other value leaves the buttons in their designer state.
            tria = GFWTool.GetTrialStatus
            If tria = 1 Or tria = 3 Then
                MsgBox("Please purchase Guitar Freak Workshop to use it!")
                FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "0") : FileClose(1)
                End
            ElseIf tria = 2 Then
                MsgBox("Please don't try to abuse my software - I don't do this because I'm rich!")
                End
            ElseIf tria = 4 Or tria = 6 Or tria = -1 Then
                'Trial able to be used
                If Not tria = -1 Then
                    ' Statuses 4 and 6 store "10", so the next launch takes this same block.
                    ' Status -1 skips the file write, HideScreen and the menu blanking, but still
                    ' unlocks the buttons below.
                    FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output)
                    If tria = 4 Or tria = 6 Then
                        Write(1, "10")
                    Else
                        Write(1, "0")
                    End If
                    FileClose(1)
                    GFWTool.HideScreen(True)
                    RegisterGuitarFreakWorkshopToolStripMenuItem1.Text = " "
                    RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.Text = " "
                End If
                ' Unlocks the tool buttons and hides the upgrade button. Buttons 12, 15, 17, 24
                ' and 26 are not touched, so they keep whatever state the designer gave them.
                UpgradeBttn.Visible = False
                Button16.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True
                Button6.Enabled = True
                Button7.Enabled = True
                Button8.Enabled = True
                Button9.Enabled = True
                Button10.Enabled = True
                Button11.Enabled = True
                Button13.Enabled = True
                Button14.Enabled = True
                Button21.Enabled = True
                Button22.Enabled = True
                Button23.Enabled = True
                Button25.Enabled = True

                ' The e-book boxes and Mainebook are opened only for 4 or 6, so status -1 leaves
                ' them as they were.
                If tria = 4 Or tria = 6 Then
                    Ebooks.TextBox1.Visible = True
                    Ebooks.TextBox2.Visible = True
                    Ebooks.TextBox3.Visible = True
                    Ebooks.TextBox4.Visible = True
                    Ebooks.LinkLabel1.Enabled = True
                    Ebooks.LinkLabel2.Enabled = True
                    Ebooks.LinkLabel3.Enabled = True
                    Ebooks.LinkLabel4.Enabled = True
                    Mainebook.Enabled = True
                End If

                LAX = True 'this is for the file imports!

                'RESET SR OPTIONS:
                SROptions.HEstringCB.Checked = True
                SROptions.HEstringCB.Enabled = True
                SROptions.BstringCB.Checked = True
                SROptions.BstringCB.Enabled = True
                SROptions.GstringCB.Checked = True
                SROptions.GstringCB.Enabled = True
                SROptions.DstringCB.Checked = True
                SROptions.DstringCB.Enabled = True
                SROptions.AstringCB.Checked = True
                SROptions.AstringCB.Enabled = True
                SROptions.EstringCB.Checked = True
                SROptions.EstringCB.Enabled = True
                SROptions.Allstringsbttn.Enabled = True
                SROptions.ScaleListBox.Enabled = True
                SROptions.ChordChartCB.Enabled = True
                SRWindow.TempoTrackBar.Enabled = True


                ' Only 6 gets the activation message; 4 unlocks silently.
                If tria = 6 Then
                    MsgBox("Guitar Freak Workstation fully Activated!")
                    updatebutton.Visible = False
                End If
            End If
        End If


        'then do update on SRTool
        If casfinal = "5" Or casfinal = "2" Or casfinal = "3" Then
            ' Status 4 or 6 is the only one that continues. Statuses 0, 1, 2, 3 and 5 all write
            ' "0" and end the program.
            SRTool.SetPath(Fappdata1 & "\Licenses\SR\")
            politic = SRTool.GetTrialStatus
            If politic = 5 Then SRTool.Show()
            SRTool.Show()
            If politic = 1 Or politic = 3 Or politic = 0 Or politic = 2 Or politic = 5 Then
                MsgBox("Please purchase SightReader Master Extreme to use it!")
                FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "0") : FileClose(1)
                End
            ElseIf politic = 4 Or politic = 6 Then
                MsgBox(politic)
                LAXXRIS = True
                ' A "3" session is rewritten to "5", so the next launch runs only this block. The
                ' UP block below still runs now, because casfinal in memory is unchanged, and it
                ' may overwrite the file again.
                If casfinal = "3" Then
                    GFWTool.HideScreen(True)
                    FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "5") : FileClose(1)
                End If
                RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.Text = " "
                ' This is the restricted mode. Of the tool buttons only Button2 stays enabled, and
                ' the upgrade button is shown so the user can move to the full set.
                UpgradeBttn.Visible = True
                Button16.Enabled = False
                Button1.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = False
                Button4.Enabled = False
                Button5.Enabled = False
                Button6.Enabled = False
                Button7.Enabled = False
                Button8.Enabled = False
                Button9.Enabled = False
                Button10.Enabled = False
                Button11.Enabled = False
                Button13.Enabled = False
                Button14.Enabled = False
                Button21.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False
                Button25.Enabled = False

                ' Only three of the four e-book boxes and links are opened here. TextBox4,
                ' LinkLabel4 and Mainebook are not touched in this block.
                Ebooks.TextBox1.Visible = True
                Ebooks.TextBox2.Visible = True
                Ebooks.TextBox3.Visible = True
                Ebooks.LinkLabel1.Enabled = True
                Ebooks.LinkLabel2.Enabled = True
                Ebooks.LinkLabel3.Enabled = True
                LAX = True 'this is for the file imports!

                'RESET SR OPTIONS:
                SROptions.HEstringCB.Checked = True
                SROptions.HEstringCB.Enabled = True
                SROptions.BstringCB.Checked = True
                SROptions.BstringCB.Enabled = True
                SROptions.GstringCB.Checked = True
                SROptions.GstringCB.Enabled = True
                SROptions.DstringCB.Checked = True
                SROptions.DstringCB.Enabled = True
                SROptions.AstringCB.Checked = True
                SROptions.AstringCB.Enabled = True
                SROptions.EstringCB.Checked = True
                SROptions.EstringCB.Enabled = True
                SROptions.ScaleListBox.Enabled = True
                SROptions.ChordChartCB.Enabled = True
                SRWindow.keybox.Enabled = True
                SROptions.Allstringsbttn.Enabled = True
                SRWindow.TempoTrackBar.Enabled = True

                If politic = 6 Then
                    MsgBox("SightReader Master Extreme fully Activated!")
                    UpgradeBttn.Visible = True
                End If
            End If
        End If

        ' Example: casfinal "3" with SR status 4 and UP status 4. The SR block writes "5" and
        ' disables most buttons, then this block writes "4" and enables them all again. The file
        ' ends at "4" with full access, because this block runs last.
        If casfinal = "3" Or casfinal = "4" Then
            'Run update on UPTOOL file
            UPTool.SetPath(Fappdata1 & "\Licenses\Up\")
            UPGRADE = UPTool.GetTrialStatus
            ' Status 1 or 3 warns and falls through, while 2 ends the program. Both warned cases
            ' then write "0", show the upgrade button, and leave through Exit Sub, which skips
            ' Internetupdate.
            If UPGRADE = 1 Or UPGRADE = 3 Or UPGRADE = 2 Then
                If UPGRADE = 1 Or UPGRADE = 3 Then
                    MsgBox("Please purchase The extra price online to upgrade!")
                End If
                If UPGRADE = 2 Then
                    MsgBox("Please don't try to tamper with the software!")
                    End
                End If
                FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "0") : FileClose(1)
                UpgradeBttn.Visible = True
                RegisterGuitarFreakWorkshopToolStripMenuItem1.Text = "Upgrade up to Guitar Freak Workstation"
                Exit Sub
            ElseIf UPGRADE = 4 Or UPGRADE = 6 Then
                ' Writing "4" makes the next launch skip the SR block and go straight to this one.
                FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "4") : FileClose(1)
                UPTool.HideScreen(True)
                UpgradeBttn.Visible = False
                RegisterGuitarFreakWorkshopToolStripMenuItem1.Text = " "
                RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.Text = " "
                Button16.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True
                Button6.Enabled = True
                Button7.Enabled = True
                Button8.Enabled = True
                Button9.Enabled = True
                Button10.Enabled = True
                Button11.Enabled = True
                Button13.Enabled = True
                Button14.Enabled = True
                Button21.Enabled = True
                Button22.Enabled = True
                Button23.Enabled = True
                Button25.Enabled = True

                LAX = True 'this is for the file imports!

                'RESET SR OPTIONS:
                SROptions.HEstringCB.Checked = True
                SROptions.HEstringCB.Enabled = True
                SROptions.BstringCB.Checked = True
                SROptions.BstringCB.Enabled = True
                SROptions.GstringCB.Checked = True
                SROptions.GstringCB.Enabled = True
                SROptions.DstringCB.Checked = True
                SROptions.DstringCB.Enabled = True
                SROptions.AstringCB.Checked = True
                SROptions.AstringCB.Enabled = True
                SROptions.EstringCB.Checked = True
                SROptions.EstringCB.Enabled = True
                SROptions.Allstringsbttn.Enabled = True
                Ebooks.TextBox1.Visible = True
                Ebooks.TextBox2.Visible = True
                Ebooks.TextBox3.Visible = True
                Ebooks.TextBox4.Visible = True
                Ebooks.LinkLabel1.Enabled = True
                Ebooks.LinkLabel2.Enabled = True
                Ebooks.LinkLabel3.Enabled = True
                Ebooks.LinkLabel4.Enabled = True
                Button25.Enabled = True
                SROptions.ScaleListBox.Enabled = True
                SROptions.ChordChartCB.Enabled = True
                SRWindow.keybox.Enabled = True
                SRWindow.TempoTrackBar.Enabled = True

                If UPGRADE = 6 Then
                    MsgBox("Guitar Freak Workstation fully Activated!")
                End If

                ' Repeats the assignments made just above. They only set fixed values, so running
                ' them twice ends in the same state.
                UpgradeBttn.Visible = False
                Button16.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True
                Button6.Enabled = True
                Button7.Enabled = True
                Button8.Enabled = True
                Button9.Enabled = True
                Button10.Enabled = True
                Button11.Enabled = True
                Button13.Enabled = True
                Button14.Enabled = True
                Button21.Enabled = True
                Button22.Enabled = True
                Button23.Enabled = True
                Button25.Enabled = True

                Ebooks.TextBox1.Visible = True
                Ebooks.TextBox2.Visible = True
                Ebooks.TextBox3.Visible = True
                Ebooks.TextBox4.Visible = True
                Ebooks.LinkLabel1.Enabled = True
                Ebooks.LinkLabel2.Enabled = True
                Ebooks.LinkLabel3.Enabled = True
                Ebooks.LinkLabel4.Enabled = True
                Mainebook.Enabled = True
                LAX = True 'this is for the file imports!

                'RESET SR OPTIONS:
                SROptions.HEstringCB.Checked = True
                SROptions.HEstringCB.Enabled = True
                SROptions.BstringCB.Checked = True
                SROptions.BstringCB.Enabled = True
                SROptions.GstringCB.Checked = True
                SROptions.GstringCB.Enabled = True
                SROptions.DstringCB.Checked = True
                SROptions.DstringCB.Enabled = True
                SROptions.AstringCB.Checked = True
                SROptions.AstringCB.Enabled = True
                SROptions.EstringCB.Checked = True
                SROptions.EstringCB.Enabled = True
                SROptions.Allstringsbttn.Enabled = True
                SROptions.ScaleListBox.Enabled = True
                SROptions.ChordChartCB.Enabled = True
                SRWindow.keybox.Enabled = True
                SRWindow.TempoTrackBar.Enabled = True
            Else
                ' Any status other than 1, 2, 3, 4 or 6 writes "5", which sends the next launch to
                ' the SR block.
                FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "5") : FileClose(1)
            End If

        End If
        ' Reached only when no branch above called End or Exit Sub.
        Internetupdate()
    End Sub


    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem3.Click
        AboutBox1.Show()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' gatpitch is a shared setting: 1 for the tuned-down option this button's hover text
        ' describes, 0 for standard pitch. CheckedChanged also fires on uncheck, and these
        ' handlers do not test Checked.
        gatpitch = 1
    End Sub

    Private Sub RadioButton2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.MouseHover
        Label1.Text = "Artists such as Jimi Hendrix, Eddie Van Halen, Yngwie Malmsteen all tuned down to Eb."
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        gatpitch = 0
    End Sub
    Private Sub RadioButton1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseHover
        Label1.Text = "Tuned normally (A=440 hz) as for jazz, country and blues."
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ' Swaps the switch images, then ends the program after Timer2's 1000 ms interval, so the
        ' pressed image stays visible for about a second.
        PictureBox7.backgroundimage = My.Resources.offswtch
        PictureBox6.backgroundimage = My.Resources.toggledown
        Timer2.Interval = 1000
        Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        End
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Ebooks.Show()
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

    End Sub

    Private Sub Mainpage_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps both side pictures at 4.86% of the form width. For example, a 1000 pixel form
        ' gives 48.6, which Int truncates to 48.
        PictureBox3.Width = CInt(Int(0.0486 * Me.Width))
        PictureBox2.Width = PictureBox3.Width
    End Sub

    Private Sub Mainebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mainebook.Click
        GV.Show()

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        TheoryTesting.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Process.Start with a document path opens the file in whatever program Windows associates
        ' with .pdf.
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\The Main Window.pdf")
    End Sub

    Private Sub OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Guitar Freak Workstation.pdf")
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        AbilityTrainer.Show()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Transcriber.Show()
    End Sub

    Private Sub OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Guitar Freak Workstation.pdf")
    End Sub

    Private Sub SeeTheWholeHelpFileForGFWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheWholeHelpFileForGFWToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Guitar Freak Workstation.pdf")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\The Main Window.pdf")
    End Sub

    Private Sub CheckUpdatesAndToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdatesAndToolStripMenuItem.Click
        Browser.Show()
    End Sub

    Private Sub aboutGFW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutGFW.Click
        AboutBox1.Show()
    End Sub

    Private Sub updatebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebutton.Click
        updatewindow.Show()
    End Sub

    Private Sub Internetupdate()
        Dim myStreamReader As System.IO.StreamReader
        Dim myReceiver As IO.Stream
        Dim myResponse As System.Net.WebResponse = Nothing
        ' The request is made only when IsConnected reports a connection, so offline starts skip
        ' the network call and leave the update button hidden.
        If IsConnected() Then
            Try
                Dim myRequest As System.Net.WebRequest = System.Net.WebRequest.Create("http://www.lornefen.com/updater.html")
                myResponse = myRequest.GetResponse()
                myReceiver = myResponse.GetResponseStream()
                myStreamReader = New System.IO.StreamReader(myReceiver)
                ' The first line of the page is read as the version string. The rest goes into
                ' vertionater(2) for other code to use.
                vertionater(1) = myStreamReader.ReadLine
                vertionater(2) = myStreamReader.ReadToEnd
                ' Both lines use the same string test. On a mismatch the button shows, labelled
                ' with the fetched version, such as "version 6.4.0".
                If vertionater(1) <> GFWversion Then updatebutton.Visible = True
                If vertionater(1) <> GFWversion Then updatebutton.Text = "version " & vertionater(1)
            Catch ex As Exception
                ' Any failure, whether a bad response, a timeout or a read error, just hides the
                ' update button rather than interrupting startup.
                updatebutton.Visible = False
            Finally
                ' Closes the reader, the stream and the response in that order, releasing the
                ' network connection whether or not the read succeeded.
                If myStreamReader IsNot Nothing Then myStreamReader.Close()
                If myReceiver IsNot Nothing Then myReceiver.Close()
                If myResponse IsNot Nothing Then myResponse.Close()
            End Try
        End If
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        Exporter.Show()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Importer.Show()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        FretboardLearner.Show()
    End Sub

    Private Sub UpgradeBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeBttn.Click
        Dim reti As Integer
        ' Writing "3" makes the next launch run both the SR and the UP blocks of gateopen. That is
        ' why the program has to shut down right after this write for the upgrade to take effect.
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output) : Write(1, "3") : FileClose(1)
        'Shut Everything down
        reti = MsgBox("Shutting Down GFW - Please Restart Guitar Freak Workstation to Upgrade from SightReader Master Extreme", MsgBoxStyle.OkOnly)
        End

    End Sub

    Private Sub GFWTool_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GFWTool.Enter

    End Sub

    Private Sub UPTool_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPTool.Enter

    End Sub

    Private Sub SRTool_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SRTool.Enter

    End Sub
End Class
