<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ETIntervals
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ETIntervals))
        Me.Intervalstaff = New System.Windows.Forms.PictureBox()
        Me.cleftop = New System.Windows.Forms.PictureBox()
        Me.nextbutton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecognizeChordAndScalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrackBassMelodyMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerfectPitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcousticSteelStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JazzGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverdrivenGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.replaybutton = New System.Windows.Forms.Button()
        Me.Intervaltrackbar = New System.Windows.Forms.TrackBar()
        Me.intervallabel = New System.Windows.Forms.Label()
        Me.exitbttn = New System.Windows.Forms.Button()
        Me.rpl2bttn = New System.Windows.Forms.Button()
        Me.SoundLabel = New System.Windows.Forms.Label()
        Me.SoundTrackBar = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.Intervalstaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Intervaltrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoundTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Intervalstaff
        '
        Me.Intervalstaff.BackColor = System.Drawing.Color.White
        Me.Intervalstaff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Intervalstaff.Image = CType(resources.GetObject("Intervalstaff.Image"), System.Drawing.Image)
        Me.Intervalstaff.InitialImage = CType(resources.GetObject("Intervalstaff.InitialImage"), System.Drawing.Image)
        Me.Intervalstaff.Location = New System.Drawing.Point(12, 115)
        Me.Intervalstaff.Name = "Intervalstaff"
        Me.Intervalstaff.Size = New System.Drawing.Size(338, 235)
        Me.Intervalstaff.TabIndex = 48
        Me.Intervalstaff.TabStop = False
        '
        'cleftop
        '
        Me.cleftop.BackColor = System.Drawing.Color.White
        Me.cleftop.Image = My.Resources.Resources.trebleclef
        Me.cleftop.Location = New System.Drawing.Point(12, 197)
        Me.cleftop.Name = "cleftop"
        Me.cleftop.Size = New System.Drawing.Size(30, 98)
        Me.cleftop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cleftop.TabIndex = 55
        Me.cleftop.TabStop = False
        '
        'nextbutton
        '
        Me.nextbutton.Location = New System.Drawing.Point(358, 247)
        Me.nextbutton.Name = "nextbutton"
        Me.nextbutton.Size = New System.Drawing.Size(134, 102)
        Me.nextbutton.TabIndex = 56
        Me.nextbutton.Text = "Next"
        Me.nextbutton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestsToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(828, 24)
        Me.MenuStrip1.TabIndex = 57
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TestsToolStripMenuItem
        '
        Me.TestsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecognizeChordAndScalesToolStripMenuItem, Me.TrackBassMelodyMovementToolStripMenuItem, Me.PerfectPitchToolStripMenuItem})
        Me.TestsToolStripMenuItem.Name = "TestsToolStripMenuItem"
        Me.TestsToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.TestsToolStripMenuItem.Text = "Tests"
        '
        'RecognizeChordAndScalesToolStripMenuItem
        '
        Me.RecognizeChordAndScalesToolStripMenuItem.Name = "RecognizeChordAndScalesToolStripMenuItem"
        Me.RecognizeChordAndScalesToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.RecognizeChordAndScalesToolStripMenuItem.Text = "Recognize Chord and Scales"
        '
        'TrackBassMelodyMovementToolStripMenuItem
        '
        Me.TrackBassMelodyMovementToolStripMenuItem.Name = "TrackBassMelodyMovementToolStripMenuItem"
        Me.TrackBassMelodyMovementToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.TrackBassMelodyMovementToolStripMenuItem.Text = "Track Bass / melody Movement"
        '
        'PerfectPitchToolStripMenuItem
        '
        Me.PerfectPitchToolStripMenuItem.Name = "PerfectPitchToolStripMenuItem"
        Me.PerfectPitchToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.PerfectPitchToolStripMenuItem.Text = "Perfect Pitch"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuitarToolStripMenuItem, Me.AcousticSteelStringToolStripMenuItem, Me.JazzGuitarToolStripMenuItem, Me.CleanGuitarToolStripMenuItem, Me.OverdrivenGuitarToolStripMenuItem, Me.KeyboardToolStripMenuItem, Me.PianoToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripMenuItem2.Text = "Sounds"
        '
        'GuitarToolStripMenuItem
        '
        Me.GuitarToolStripMenuItem.Name = "GuitarToolStripMenuItem"
        Me.GuitarToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.GuitarToolStripMenuItem.Text = " Acoustic Nylon Guitar"
        '
        'AcousticSteelStringToolStripMenuItem
        '
        Me.AcousticSteelStringToolStripMenuItem.Name = "AcousticSteelStringToolStripMenuItem"
        Me.AcousticSteelStringToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AcousticSteelStringToolStripMenuItem.Text = "Acoustic Steel String"
        '
        'JazzGuitarToolStripMenuItem
        '
        Me.JazzGuitarToolStripMenuItem.Name = "JazzGuitarToolStripMenuItem"
        Me.JazzGuitarToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.JazzGuitarToolStripMenuItem.Text = "Jazz Guitar"
        '
        'CleanGuitarToolStripMenuItem
        '
        Me.CleanGuitarToolStripMenuItem.Name = "CleanGuitarToolStripMenuItem"
        Me.CleanGuitarToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CleanGuitarToolStripMenuItem.Text = "Clean Guitar"
        '
        'OverdrivenGuitarToolStripMenuItem
        '
        Me.OverdrivenGuitarToolStripMenuItem.Name = "OverdrivenGuitarToolStripMenuItem"
        Me.OverdrivenGuitarToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.OverdrivenGuitarToolStripMenuItem.Text = "Overdriven Guitar"
        '
        'KeyboardToolStripMenuItem
        '
        Me.KeyboardToolStripMenuItem.Name = "KeyboardToolStripMenuItem"
        Me.KeyboardToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.KeyboardToolStripMenuItem.Text = "Keyboard"
        '
        'PianoToolStripMenuItem
        '
        Me.PianoToolStripMenuItem.Name = "PianoToolStripMenuItem"
        Me.PianoToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PianoToolStripMenuItem.Text = "Piano"
        '
        'replaybutton
        '
        Me.replaybutton.Location = New System.Drawing.Point(357, 116)
        Me.replaybutton.Name = "replaybutton"
        Me.replaybutton.Size = New System.Drawing.Size(134, 26)
        Me.replaybutton.TabIndex = 59
        Me.replaybutton.Text = "Replay Harmonically"
        Me.replaybutton.UseVisualStyleBackColor = True
        '
        'Intervaltrackbar
        '
        Me.Intervaltrackbar.Location = New System.Drawing.Point(12, 64)
        Me.Intervaltrackbar.Maximum = 7
        Me.Intervaltrackbar.Minimum = 2
        Me.Intervaltrackbar.Name = "Intervaltrackbar"
        Me.Intervaltrackbar.Size = New System.Drawing.Size(148, 45)
        Me.Intervaltrackbar.TabIndex = 60
        Me.Intervaltrackbar.Value = 2
        '
        'intervallabel
        '
        Me.intervallabel.AutoSize = True
        Me.intervallabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intervallabel.Location = New System.Drawing.Point(23, 42)
        Me.intervallabel.Name = "intervallabel"
        Me.intervallabel.Size = New System.Drawing.Size(147, 19)
        Me.intervallabel.TabIndex = 61
        Me.intervallabel.Text = "2 notes in this test"
        '
        'exitbttn
        '
        Me.exitbttn.Location = New System.Drawing.Point(745, 431)
        Me.exitbttn.Name = "exitbttn"
        Me.exitbttn.Size = New System.Drawing.Size(71, 30)
        Me.exitbttn.TabIndex = 62
        Me.exitbttn.Text = "Exit"
        Me.exitbttn.UseVisualStyleBackColor = True
        '
        'rpl2bttn
        '
        Me.rpl2bttn.Location = New System.Drawing.Point(358, 146)
        Me.rpl2bttn.Name = "rpl2bttn"
        Me.rpl2bttn.Size = New System.Drawing.Size(132, 25)
        Me.rpl2bttn.TabIndex = 63
        Me.rpl2bttn.Text = "Replay Melodically"
        Me.rpl2bttn.UseVisualStyleBackColor = True
        '
        'SoundLabel
        '
        Me.SoundLabel.AutoSize = True
        Me.SoundLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundLabel.Location = New System.Drawing.Point(23, 365)
        Me.SoundLabel.Name = "SoundLabel"
        Me.SoundLabel.Size = New System.Drawing.Size(187, 19)
        Me.SoundLabel.TabIndex = 65
        Me.SoundLabel.Text = "Sound time is 1 second"
        '
        'SoundTrackBar
        '
        Me.SoundTrackBar.LargeChange = 250
        Me.SoundTrackBar.Location = New System.Drawing.Point(9, 387)
        Me.SoundTrackBar.Maximum = 2500
        Me.SoundTrackBar.Minimum = 250
        Me.SoundTrackBar.Name = "SoundTrackBar"
        Me.SoundTrackBar.Size = New System.Drawing.Size(229, 45)
        Me.SoundTrackBar.SmallChange = 250
        Me.SoundTrackBar.TabIndex = 64
        Me.SoundTrackBar.TickFrequency = 250
        Me.SoundTrackBar.Value = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(311, 387)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 21)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 431)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 190)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Black
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(236, 9)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(23, 109)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "Bb"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Black
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(194, 9)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(23, 109)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "Ab"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Black
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(150, 9)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(23, 109)
        Me.Button10.TabIndex = 14
        Me.Button10.Text = "F#"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Black
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(80, 9)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(23, 109)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "Eb"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Black
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(32, 9)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(23, 109)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "C#"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(240, 9)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(42, 176)
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "B"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(203, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(42, 176)
        Me.Button6.TabIndex = 11
        Me.Button6.Text = "A"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(165, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(42, 176)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "G"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(125, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 176)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "F"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(86, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(42, 176)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "E"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(46, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(42, 176)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "D"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(42, 176)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "C"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(533, 87)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(76, 251)
        Me.ListBox1.TabIndex = 70
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {"Root", "minor 2", "Major 2", "minor 3", "Major 3", "perfect 4", "augment 4/ diminished 5th", "perfect 5th", "minor 6", "Major 6", "minor 7th", "Major 7", "octave", "minor 9", "Major 9", "minor 10", "Major 10", "perfect 11", "augmented 11/diminished 12th", "perfect 12", "minor 13", "Major 13"})
        Me.ListBox2.Location = New System.Drawing.Point(625, 27)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(161, 290)
        Me.ListBox2.TabIndex = 71
        '
        'Timer1
        '
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        '
        'ETIntervals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 644)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SoundLabel)
        Me.Controls.Add(Me.SoundTrackBar)
        Me.Controls.Add(Me.rpl2bttn)
        Me.Controls.Add(Me.exitbttn)
        Me.Controls.Add(Me.intervallabel)
        Me.Controls.Add(Me.Intervaltrackbar)
        Me.Controls.Add(Me.replaybutton)
        Me.Controls.Add(Me.nextbutton)
        Me.Controls.Add(Me.cleftop)
        Me.Controls.Add(Me.Intervalstaff)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ETIntervals"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "ETIntervals"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Intervalstaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Intervaltrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoundTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Intervalstaff As System.Windows.Forms.PictureBox
    Friend WithEvents cleftop As System.Windows.Forms.PictureBox
    Friend WithEvents nextbutton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents replaybutton As System.Windows.Forms.Button
    Friend WithEvents Intervaltrackbar As System.Windows.Forms.TrackBar
    Friend WithEvents intervallabel As System.Windows.Forms.Label
    Friend WithEvents exitbttn As System.Windows.Forms.Button
    Friend WithEvents TestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rpl2bttn As System.Windows.Forms.Button
    Friend WithEvents RecognizeChordAndScalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackBassMelodyMovementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerfectPitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticSteelStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverdrivenGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundLabel As System.Windows.Forms.Label
    Friend WithEvents SoundTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
