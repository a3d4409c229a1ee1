<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ETScalesandChords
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ETScalesandChords))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecognizeScalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecognizeChordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcousticSteelStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JazzGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverdrivenGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RootNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetByYourselfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomChoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MelodicallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HarmonicallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressF1ForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chooserListBox = New System.Windows.Forms.CheckedListBox()
        Me.Choicelistbox = New System.Windows.Forms.ListBox()
        Me.populatebttn = New System.Windows.Forms.Button()
        Me.deletebttn = New System.Windows.Forms.Button()
        Me.Savebttn = New System.Windows.Forms.Button()
        Me.SavedBox = New System.Windows.Forms.ListBox()
        Me.Namer = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.testerbttn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rootlistbox = New System.Windows.Forms.ListBox()
        Me.SoundLabel = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SoundTrackBar = New System.Windows.Forms.HScrollBar()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.answerlabel = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.RootNotesToolStripMenuItem, Me.PlayModeToolStripMenuItem, Me.PressF1ForHelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecognizeScalesToolStripMenuItem, Me.RecognizeChordsToolStripMenuItem})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(106, 20)
        Me.ToolStripMenuItem1.Text = "Chords or Scales"
        '
        'RecognizeScalesToolStripMenuItem
        '
        Me.RecognizeScalesToolStripMenuItem.Checked = True
        Me.RecognizeScalesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RecognizeScalesToolStripMenuItem.Name = "RecognizeScalesToolStripMenuItem"
        Me.RecognizeScalesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.RecognizeScalesToolStripMenuItem.Text = "Recognize Scales"
        '
        'RecognizeChordsToolStripMenuItem
        '
        Me.RecognizeChordsToolStripMenuItem.Name = "RecognizeChordsToolStripMenuItem"
        Me.RecognizeChordsToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.RecognizeChordsToolStripMenuItem.Text = "Recognize Chords"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuitarToolStripMenuItem, Me.AcousticSteelStringToolStripMenuItem, Me.JazzGuitarToolStripMenuItem, Me.CleanGuitarToolStripMenuItem, Me.OverdrivenGuitarToolStripMenuItem, Me.KeyboardToolStripMenuItem, Me.PianoToolStripMenuItem})
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(58, 20)
        Me.ToolStripMenuItem2.Text = "Sounds"
        '
        'GuitarToolStripMenuItem
        '
        Me.GuitarToolStripMenuItem.Name = "GuitarToolStripMenuItem"
        Me.GuitarToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.GuitarToolStripMenuItem.Text = " Acoustic Nylon Guitar"
        '
        'AcousticSteelStringToolStripMenuItem
        '
        Me.AcousticSteelStringToolStripMenuItem.Name = "AcousticSteelStringToolStripMenuItem"
        Me.AcousticSteelStringToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AcousticSteelStringToolStripMenuItem.Text = "Acoustic Steel String"
        '
        'JazzGuitarToolStripMenuItem
        '
        Me.JazzGuitarToolStripMenuItem.Name = "JazzGuitarToolStripMenuItem"
        Me.JazzGuitarToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.JazzGuitarToolStripMenuItem.Text = "Jazz Guitar"
        '
        'CleanGuitarToolStripMenuItem
        '
        Me.CleanGuitarToolStripMenuItem.Name = "CleanGuitarToolStripMenuItem"
        Me.CleanGuitarToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CleanGuitarToolStripMenuItem.Text = "Clean Guitar"
        '
        'OverdrivenGuitarToolStripMenuItem
        '
        Me.OverdrivenGuitarToolStripMenuItem.Name = "OverdrivenGuitarToolStripMenuItem"
        Me.OverdrivenGuitarToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.OverdrivenGuitarToolStripMenuItem.Text = "Overdriven Guitar"
        '
        'KeyboardToolStripMenuItem
        '
        Me.KeyboardToolStripMenuItem.Name = "KeyboardToolStripMenuItem"
        Me.KeyboardToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.KeyboardToolStripMenuItem.Text = "Keyboard"
        '
        'PianoToolStripMenuItem
        '
        Me.PianoToolStripMenuItem.Name = "PianoToolStripMenuItem"
        Me.PianoToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PianoToolStripMenuItem.Text = "Piano"
        '
        'RootNotesToolStripMenuItem
        '
        Me.RootNotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetByYourselfToolStripMenuItem, Me.RandomChoiceToolStripMenuItem})
        Me.RootNotesToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.RootNotesToolStripMenuItem.Name = "RootNotesToolStripMenuItem"
        Me.RootNotesToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.RootNotesToolStripMenuItem.Text = "Root Notes"
        '
        'SetByYourselfToolStripMenuItem
        '
        Me.SetByYourselfToolStripMenuItem.Checked = True
        Me.SetByYourselfToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SetByYourselfToolStripMenuItem.Name = "SetByYourselfToolStripMenuItem"
        Me.SetByYourselfToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SetByYourselfToolStripMenuItem.Text = "Set by Yourself"
        '
        'RandomChoiceToolStripMenuItem
        '
        Me.RandomChoiceToolStripMenuItem.Name = "RandomChoiceToolStripMenuItem"
        Me.RandomChoiceToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.RandomChoiceToolStripMenuItem.Text = "Random Choice"
        '
        'PlayModeToolStripMenuItem
        '
        Me.PlayModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MelodicallyToolStripMenuItem, Me.HarmonicallyToolStripMenuItem})
        Me.PlayModeToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.PlayModeToolStripMenuItem.Name = "PlayModeToolStripMenuItem"
        Me.PlayModeToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.PlayModeToolStripMenuItem.Text = "Play Mode"
        '
        'MelodicallyToolStripMenuItem
        '
        Me.MelodicallyToolStripMenuItem.Checked = True
        Me.MelodicallyToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MelodicallyToolStripMenuItem.Name = "MelodicallyToolStripMenuItem"
        Me.MelodicallyToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MelodicallyToolStripMenuItem.Text = "Melodically"
        '
        'HarmonicallyToolStripMenuItem
        '
        Me.HarmonicallyToolStripMenuItem.Name = "HarmonicallyToolStripMenuItem"
        Me.HarmonicallyToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.HarmonicallyToolStripMenuItem.Text = "Harmonically"
        '
        'PressF1ForHelpToolStripMenuItem
        '
        Me.PressF1ForHelpToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.PressF1ForHelpToolStripMenuItem.Name = "PressF1ForHelpToolStripMenuItem"
        Me.PressF1ForHelpToolStripMenuItem.Size = New System.Drawing.Size(127, 20)
        Me.PressF1ForHelpToolStripMenuItem.Text = "See help for this tool"
        '
        'chooserListBox
        '
        Me.chooserListBox.BackColor = System.Drawing.Color.Black
        Me.chooserListBox.CheckOnClick = True
        Me.chooserListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chooserListBox.ForeColor = System.Drawing.Color.Yellow
        Me.chooserListBox.FormattingEnabled = True
        Me.chooserListBox.Location = New System.Drawing.Point(824, 157)
        Me.chooserListBox.Name = "chooserListBox"
        Me.chooserListBox.Size = New System.Drawing.Size(239, 361)
        Me.chooserListBox.TabIndex = 1
        '
        'Choicelistbox
        '
        Me.Choicelistbox.BackColor = System.Drawing.Color.Black
        Me.Choicelistbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choicelistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Choicelistbox.FormattingEnabled = True
        Me.Choicelistbox.ItemHeight = 16
        Me.Choicelistbox.Location = New System.Drawing.Point(653, 157)
        Me.Choicelistbox.Name = "Choicelistbox"
        Me.Choicelistbox.Size = New System.Drawing.Size(165, 356)
        Me.Choicelistbox.TabIndex = 2
        '
        'populatebttn
        '
        Me.populatebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.populatebttn.Location = New System.Drawing.Point(828, 578)
        Me.populatebttn.Name = "populatebttn"
        Me.populatebttn.Size = New System.Drawing.Size(201, 39)
        Me.populatebttn.TabIndex = 3
        Me.populatebttn.Text = "Import your choices"
        Me.populatebttn.UseVisualStyleBackColor = True
        '
        'deletebttn
        '
        Me.deletebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebttn.Location = New System.Drawing.Point(468, 526)
        Me.deletebttn.Name = "deletebttn"
        Me.deletebttn.Size = New System.Drawing.Size(112, 21)
        Me.deletebttn.TabIndex = 5
        Me.deletebttn.Text = "Delete List"
        Me.deletebttn.UseVisualStyleBackColor = True
        '
        'Savebttn
        '
        Me.Savebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Savebttn.Location = New System.Drawing.Point(468, 503)
        Me.Savebttn.Name = "Savebttn"
        Me.Savebttn.Size = New System.Drawing.Size(112, 21)
        Me.Savebttn.TabIndex = 6
        Me.Savebttn.Text = "Save List"
        Me.Savebttn.UseVisualStyleBackColor = True
        '
        'SavedBox
        '
        Me.SavedBox.BackColor = System.Drawing.Color.Black
        Me.SavedBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavedBox.ForeColor = System.Drawing.Color.Yellow
        Me.SavedBox.FormattingEnabled = True
        Me.SavedBox.ItemHeight = 16
        Me.SavedBox.Location = New System.Drawing.Point(313, 503)
        Me.SavedBox.Name = "SavedBox"
        Me.SavedBox.Size = New System.Drawing.Size(149, 180)
        Me.SavedBox.TabIndex = 7
        '
        'Namer
        '
        Me.Namer.BackColor = System.Drawing.Color.Black
        Me.Namer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Namer.ForeColor = System.Drawing.Color.Yellow
        Me.Namer.Location = New System.Drawing.Point(313, 477)
        Me.Namer.Name = "Namer"
        Me.Namer.Size = New System.Drawing.Size(188, 22)
        Me.Namer.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(828, 546)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 26)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(941, 547)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 26)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Select All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(268, 226)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 30)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Replay"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'testerbttn
        '
        Me.testerbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testerbttn.Location = New System.Drawing.Point(268, 140)
        Me.testerbttn.Name = "testerbttn"
        Me.testerbttn.Size = New System.Drawing.Size(194, 80)
        Me.testerbttn.TabIndex = 13
        Me.testerbttn.Text = "Testing with the root of  C"
        Me.testerbttn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(594, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 48)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Root Note"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Rootlistbox
        '
        Me.Rootlistbox.BackColor = System.Drawing.Color.Black
        Me.Rootlistbox.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rootlistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Rootlistbox.FormattingEnabled = True
        Me.Rootlistbox.ItemHeight = 23
        Me.Rootlistbox.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "A", "B", "Bb", "Eb", "Ab", "Db", "Gb"})
        Me.Rootlistbox.Location = New System.Drawing.Point(590, 160)
        Me.Rootlistbox.Name = "Rootlistbox"
        Me.Rootlistbox.Size = New System.Drawing.Size(49, 280)
        Me.Rootlistbox.TabIndex = 26
        '
        'SoundLabel
        '
        Me.SoundLabel.AutoSize = True
        Me.SoundLabel.BackColor = System.Drawing.Color.Transparent
        Me.SoundLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundLabel.Location = New System.Drawing.Point(611, 528)
        Me.SoundLabel.Name = "SoundLabel"
        Me.SoundLabel.Size = New System.Drawing.Size(187, 19)
        Me.SoundLabel.TabIndex = 29
        Me.SoundLabel.Text = "Sound time is 1 second"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(310, 458)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Name of your Test"
        '
        'SoundTrackBar
        '
        Me.SoundTrackBar.Location = New System.Drawing.Point(605, 550)
        Me.SoundTrackBar.Maximum = 2500
        Me.SoundTrackBar.Minimum = 250
        Me.SoundTrackBar.Name = "SoundTrackBar"
        Me.SoundTrackBar.Size = New System.Drawing.Size(220, 23)
        Me.SoundTrackBar.SmallChange = 10
        Me.SoundTrackBar.TabIndex = 32
        Me.SoundTrackBar.Value = 1000
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\dat" & _
            "a\GuitarFreakWorkstation.chm"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.lgrey
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox4.Location = New System.Drawing.Point(1202, 88)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(62, 580)
        Me.PictureBox4.TabIndex = 142
        Me.PictureBox4.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.leftgrey
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox8.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(63, 580)
        Me.PictureBox8.TabIndex = 141
        Me.PictureBox8.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.bottomframe
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 668)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1264, 76)
        Me.PictureBox1.TabIndex = 140
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.topgrey
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox5.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1264, 64)
        Me.PictureBox5.TabIndex = 139
        Me.PictureBox5.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(145, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 19)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "OFF"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(149, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 19)
        Me.Label5.TabIndex = 145
        Me.Label5.Text = "ON"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.toggleup
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(132, 214)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(67, 65)
        Me.PictureBox6.TabIndex = 144
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.onswitch
        Me.PictureBox7.Location = New System.Drawing.Point(132, 109)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(66, 65)
        Me.PictureBox7.TabIndex = 143
        Me.PictureBox7.TabStop = False
        '
        'Timer3
        '
        '
        'answerlabel
        '
        Me.answerlabel.BackColor = System.Drawing.Color.Transparent
        Me.answerlabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.answerlabel.Location = New System.Drawing.Point(225, 259)
        Me.answerlabel.Name = "answerlabel"
        Me.answerlabel.Size = New System.Drawing.Size(299, 199)
        Me.answerlabel.TabIndex = 30
        Me.answerlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ETScalesandChords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 744)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.SoundTrackBar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.answerlabel)
        Me.Controls.Add(Me.SoundLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Rootlistbox)
        Me.Controls.Add(Me.testerbttn)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Namer)
        Me.Controls.Add(Me.SavedBox)
        Me.Controls.Add(Me.Savebttn)
        Me.Controls.Add(Me.deletebttn)
        Me.Controls.Add(Me.populatebttn)
        Me.Controls.Add(Me.Choicelistbox)
        Me.Controls.Add(Me.chooserListBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me, "ETnormal.htm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ETScalesandChords"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "ETScalesandChords"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecognizeChordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecognizeScalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chooserListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents Choicelistbox As System.Windows.Forms.ListBox
    Friend WithEvents populatebttn As System.Windows.Forms.Button
    Friend WithEvents deletebttn As System.Windows.Forms.Button
    Friend WithEvents Savebttn As System.Windows.Forms.Button
    Friend WithEvents SavedBox As System.Windows.Forms.ListBox
    Friend WithEvents Namer As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticSteelStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverdrivenGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RootNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetByYourselfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomChoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents testerbttn As System.Windows.Forms.Button
    Friend WithEvents PlayModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MelodicallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HarmonicallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rootlistbox As System.Windows.Forms.ListBox
    Friend WithEvents SoundLabel As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SoundTrackBar As System.Windows.Forms.HScrollBar
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents answerlabel As System.Windows.Forms.Label
End Class
