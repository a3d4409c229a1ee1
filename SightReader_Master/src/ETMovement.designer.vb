Partial Class ETMovement
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ETMovement))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TraingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BassMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalOverBassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MelodyMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RelativePitchMelodiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SingTheIntervalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcousticSteelStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JazzGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CleanGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OverdrivenGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderPurePitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderPurePitchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PressF1ForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button4 = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.reltuneGB = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Maj7 = New System.Windows.Forms.Button
        Me.mi7 = New System.Windows.Forms.Button
        Me.Maj6 = New System.Windows.Forms.Button
        Me.mi6 = New System.Windows.Forms.Button
        Me.p5 = New System.Windows.Forms.Button
        Me.aug4 = New System.Windows.Forms.Button
        Me.p4 = New System.Windows.Forms.Button
        Me.Maj3 = New System.Windows.Forms.Button
        Me.mi3 = New System.Windows.Forms.Button
        Me.Maj2 = New System.Windows.Forms.Button
        Me.mi2 = New System.Windows.Forms.Button
        Me.wmp = New AxWMPLib.AxWindowsMediaPlayer
        Me.BMOGB = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GoesLabel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Keybox = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.OctaveLabel = New System.Windows.Forms.Label
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.indicator = New System.Windows.Forms.Label
        Me.basschangeCB = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.repbttn = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button25 = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OctaveTrackBar = New System.Windows.Forms.HScrollBar
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.GBVol = New System.Windows.Forms.GroupBox
        Me.Clickvol = New knob.UserControl1
        Me.Label6 = New System.Windows.Forms.Label
        Me.notevol1 = New knob.UserControl1
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.revealpitchbttn = New System.Windows.Forms.Button
        Me.CBLintervals = New System.Windows.Forms.CheckedListBox
        Me.Btnrootnote = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.reltuneGB.SuspendLayout()
        CType(Me.wmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BMOGB.SuspendLayout()
        Me.GBVol.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(13, 84)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 59)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "$"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(46, 19)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 59)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "b$$"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(76, 84)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(63, 59)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "$$"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(108, 19)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(63, 59)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "b$$$"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(139, 84)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(63, 59)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "$$$"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(202, 84)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(63, 59)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "$%"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(234, 19)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(63, 59)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "b%"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(265, 84)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(63, 59)
        Me.Button10.TabIndex = 10
        Me.Button10.Text = "%"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(129, 497)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(460, 157)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Degree Numbers"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(297, 19)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(63, 59)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "#%"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(328, 84)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(63, 59)
        Me.Button13.TabIndex = 13
        Me.Button13.Text = "%$"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(360, 19)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(63, 59)
        Me.Button14.TabIndex = 14
        Me.Button14.Text = "b%$$"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(391, 84)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(63, 59)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "%$$"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TraingsToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem, Me.OrderPurePitchToolStripMenuItem, Me.PressF1ForHelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 42
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TraingsToolStripMenuItem
        '
        Me.TraingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BassMovementToolStripMenuItem, Me.IntervalOverBassToolStripMenuItem, Me.MelodyMovementToolStripMenuItem, Me.RelativePitchMelodiesToolStripMenuItem, Me.SingTheIntervalToolStripMenuItem})
        Me.TraingsToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.TraingsToolStripMenuItem.Name = "TraingsToolStripMenuItem"
        Me.TraingsToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.TraingsToolStripMenuItem.Text = "Training"
        '
        'BassMovementToolStripMenuItem
        '
        Me.BassMovementToolStripMenuItem.Name = "BassMovementToolStripMenuItem"
        Me.BassMovementToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.BassMovementToolStripMenuItem.Text = "Bass Movement"
        '
        'IntervalOverBassToolStripMenuItem
        '
        Me.IntervalOverBassToolStripMenuItem.Checked = True
        Me.IntervalOverBassToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IntervalOverBassToolStripMenuItem.Name = "IntervalOverBassToolStripMenuItem"
        Me.IntervalOverBassToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.IntervalOverBassToolStripMenuItem.Text = "Interval over Bass"
        '
        'MelodyMovementToolStripMenuItem
        '
        Me.MelodyMovementToolStripMenuItem.Name = "MelodyMovementToolStripMenuItem"
        Me.MelodyMovementToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.MelodyMovementToolStripMenuItem.Text = "Melody Movement"
        '
        'RelativePitchMelodiesToolStripMenuItem
        '
        Me.RelativePitchMelodiesToolStripMenuItem.Name = "RelativePitchMelodiesToolStripMenuItem"
        Me.RelativePitchMelodiesToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.RelativePitchMelodiesToolStripMenuItem.Text = "Interval Pitch Melodies"
        '
        'SingTheIntervalToolStripMenuItem
        '
        Me.SingTheIntervalToolStripMenuItem.Name = "SingTheIntervalToolStripMenuItem"
        Me.SingTheIntervalToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SingTheIntervalToolStripMenuItem.Text = "Sing the Interval"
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
        Me.JazzGuitarToolStripMenuItem.Checked = True
        Me.JazzGuitarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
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
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OrderPurePitchToolStripMenuItem
        '
        Me.OrderPurePitchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderPurePitchToolStripMenuItem1})
        Me.OrderPurePitchToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.OrderPurePitchToolStripMenuItem.Name = "OrderPurePitchToolStripMenuItem"
        Me.OrderPurePitchToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.OrderPurePitchToolStripMenuItem.Text = "Resources"
        '
        'OrderPurePitchToolStripMenuItem1
        '
        Me.OrderPurePitchToolStripMenuItem1.Name = "OrderPurePitchToolStripMenuItem1"
        Me.OrderPurePitchToolStripMenuItem1.Size = New System.Drawing.Size(334, 22)
        Me.OrderPurePitchToolStripMenuItem1.Text = "Info and order Pure Pitch (highly recommended!)"
        '
        'PressF1ForHelpToolStripMenuItem
        '
        Me.PressF1ForHelpToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.PressF1ForHelpToolStripMenuItem.Name = "PressF1ForHelpToolStripMenuItem"
        Me.PressF1ForHelpToolStripMenuItem.Size = New System.Drawing.Size(129, 20)
        Me.PressF1ForHelpToolStripMenuItem.Text = "See Help for this tool"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(225, 121)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(106, 59)
        Me.Button4.TabIndex = 43
        Me.Button4.Text = "Test"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.Black
        Me.ListBox2.ForeColor = System.Drawing.Color.Yellow
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {"minor 2nd", "Major 2nd", "minor 3rd", "Major 3rd", "perfect 4th", "augment 4th / diminished 5th", "perfect 5th", "minor 6th", "Major 6th", "minor 7th", "Major 7th", "Octave"})
        Me.ListBox2.Location = New System.Drawing.Point(986, 158)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(161, 160)
        Me.ListBox2.TabIndex = 72
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Black
        Me.ListBox1.ForeColor = System.Drawing.Color.Yellow
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"minor 2nd", "Major 2nd", "minor 3rd", "Major 3rd", "perfect 4th", "augment 4th / diminished 5th", "perfect 5th", "minor 6th", "Major 6th", "minor 7th", "Major 7th", "Octave"})
        Me.ListBox1.Location = New System.Drawing.Point(786, 161)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(194, 160)
        Me.ListBox1.TabIndex = 73
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(843, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Ascending"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(992, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Descending"
        '
        'reltuneGB
        '
        Me.reltuneGB.BackColor = System.Drawing.Color.Transparent
        Me.reltuneGB.Controls.Add(Me.Button8)
        Me.reltuneGB.Controls.Add(Me.Button12)
        Me.reltuneGB.Controls.Add(Me.Button16)
        Me.reltuneGB.Controls.Add(Me.Button17)
        Me.reltuneGB.Controls.Add(Me.Button18)
        Me.reltuneGB.Controls.Add(Me.Button19)
        Me.reltuneGB.Controls.Add(Me.Button20)
        Me.reltuneGB.Controls.Add(Me.Button21)
        Me.reltuneGB.Controls.Add(Me.Button22)
        Me.reltuneGB.Controls.Add(Me.Button23)
        Me.reltuneGB.Controls.Add(Me.Button24)
        Me.reltuneGB.Controls.Add(Me.Maj7)
        Me.reltuneGB.Controls.Add(Me.mi7)
        Me.reltuneGB.Controls.Add(Me.Maj6)
        Me.reltuneGB.Controls.Add(Me.mi6)
        Me.reltuneGB.Controls.Add(Me.p5)
        Me.reltuneGB.Controls.Add(Me.aug4)
        Me.reltuneGB.Controls.Add(Me.p4)
        Me.reltuneGB.Controls.Add(Me.Maj3)
        Me.reltuneGB.Controls.Add(Me.mi3)
        Me.reltuneGB.Controls.Add(Me.Maj2)
        Me.reltuneGB.Controls.Add(Me.mi2)
        Me.reltuneGB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reltuneGB.Location = New System.Drawing.Point(748, 341)
        Me.reltuneGB.Name = "reltuneGB"
        Me.reltuneGB.Size = New System.Drawing.Size(467, 295)
        Me.reltuneGB.TabIndex = 76
        Me.reltuneGB.TabStop = False
        Me.reltuneGB.Text = "Relative Pitch Tune Examples"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(255, 248)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(206, 23)
        Me.Button8.TabIndex = 21
        Me.Button8.Text = "Maj7 - I Love you"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(255, 225)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(206, 23)
        Me.Button12.TabIndex = 20
        Me.Button12.Text = "mi7 - Watermelon Man"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(255, 202)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(206, 23)
        Me.Button16.TabIndex = 19
        Me.Button16.Text = "Maj6 - Nobody Knows the trouble I seen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(255, 179)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(206, 23)
        Me.Button17.TabIndex = 18
        Me.Button17.Text = "mi6 - Love Story"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(255, 156)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(206, 23)
        Me.Button18.TabIndex = 17
        Me.Button18.Text = "perf 5th - The Flintstones"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(255, 133)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(206, 23)
        Me.Button19.TabIndex = 16
        Me.Button19.Text = "aug 4th - Blue Seven" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(255, 110)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(206, 23)
        Me.Button20.TabIndex = 15
        Me.Button20.Text = "perf 4th - Born Free" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(255, 87)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(206, 23)
        Me.Button21.TabIndex = 14
        Me.Button21.Text = "Maj3 - Beethoven's 5th" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(255, 64)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(206, 23)
        Me.Button22.TabIndex = 13
        Me.Button22.Text = "mi3 - Hey Jude"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(255, 41)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(206, 23)
        Me.Button23.TabIndex = 12
        Me.Button23.Text = "Maj2 - 3 Blind Mice"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(255, 18)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(206, 23)
        Me.Button24.TabIndex = 11
        Me.Button24.Text = "mi2 - Fur Elise"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Maj7
        '
        Me.Maj7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maj7.Location = New System.Drawing.Point(6, 249)
        Me.Maj7.Name = "Maj7"
        Me.Maj7.Size = New System.Drawing.Size(243, 23)
        Me.Maj7.TabIndex = 10
        Me.Maj7.Text = "Maj7 - Superman"
        Me.Maj7.UseVisualStyleBackColor = True
        '
        'mi7
        '
        Me.mi7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mi7.Location = New System.Drawing.Point(6, 226)
        Me.mi7.Name = "mi7"
        Me.mi7.Size = New System.Drawing.Size(243, 23)
        Me.mi7.TabIndex = 9
        Me.mi7.Text = "mi7 - Star Trek" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.mi7.UseVisualStyleBackColor = True
        '
        'Maj6
        '
        Me.Maj6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maj6.Location = New System.Drawing.Point(6, 203)
        Me.Maj6.Name = "Maj6"
        Me.Maj6.Size = New System.Drawing.Size(243, 23)
        Me.Maj6.TabIndex = 8
        Me.Maj6.Text = "Maj6 - My Bonnie lies over the Ocean" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Maj6.UseVisualStyleBackColor = True
        '
        'mi6
        '
        Me.mi6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mi6.Location = New System.Drawing.Point(6, 180)
        Me.mi6.Name = "mi6"
        Me.mi6.Size = New System.Drawing.Size(243, 23)
        Me.mi6.TabIndex = 7
        Me.mi6.Text = "mi6 - Maria (Love Story)"
        Me.mi6.UseVisualStyleBackColor = True
        '
        'p5
        '
        Me.p5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p5.Location = New System.Drawing.Point(6, 157)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(243, 23)
        Me.p5.TabIndex = 6
        Me.p5.Text = "perf 5th - Star Wars"
        Me.p5.UseVisualStyleBackColor = True
        '
        'aug4
        '
        Me.aug4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aug4.Location = New System.Drawing.Point(6, 134)
        Me.aug4.Name = "aug4"
        Me.aug4.Size = New System.Drawing.Size(243, 23)
        Me.aug4.TabIndex = 5
        Me.aug4.Text = "aug 4th - purple Haze Intro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.aug4.UseVisualStyleBackColor = True
        '
        'p4
        '
        Me.p4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p4.Location = New System.Drawing.Point(6, 111)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(243, 23)
        Me.p4.TabIndex = 4
        Me.p4.Text = "perf 4th - Here comes the bride" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.p4.UseVisualStyleBackColor = True
        '
        'Maj3
        '
        Me.Maj3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maj3.Location = New System.Drawing.Point(6, 88)
        Me.Maj3.Name = "Maj3"
        Me.Maj3.Size = New System.Drawing.Size(243, 23)
        Me.Maj3.TabIndex = 3
        Me.Maj3.Text = "Maj3 - I just called to say I love you" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Maj3.UseVisualStyleBackColor = True
        '
        'mi3
        '
        Me.mi3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mi3.Location = New System.Drawing.Point(6, 65)
        Me.mi3.Name = "mi3"
        Me.mi3.Size = New System.Drawing.Size(243, 23)
        Me.mi3.TabIndex = 2
        Me.mi3.Text = "mi3 - I heard the news"
        Me.mi3.UseVisualStyleBackColor = True
        '
        'Maj2
        '
        Me.Maj2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maj2.Location = New System.Drawing.Point(6, 42)
        Me.Maj2.Name = "Maj2"
        Me.Maj2.Size = New System.Drawing.Size(243, 23)
        Me.Maj2.TabIndex = 1
        Me.Maj2.Text = "Maj2 - happy birthday"
        Me.Maj2.UseVisualStyleBackColor = True
        '
        'mi2
        '
        Me.mi2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mi2.Location = New System.Drawing.Point(6, 19)
        Me.mi2.Name = "mi2"
        Me.mi2.Size = New System.Drawing.Size(243, 23)
        Me.mi2.TabIndex = 0
        Me.mi2.Text = "mi2 - jaws"
        Me.mi2.UseVisualStyleBackColor = True
        '
        'wmp
        '
        Me.wmp.Enabled = True
        Me.wmp.Location = New System.Drawing.Point(814, 623)
        Me.wmp.Name = "wmp"
        Me.wmp.OcxState = CType(resources.GetObject("wmp.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wmp.Size = New System.Drawing.Size(183, 87)
        Me.wmp.TabIndex = 77
        Me.wmp.Visible = False
        '
        'BMOGB
        '
        Me.BMOGB.BackColor = System.Drawing.Color.Transparent
        Me.BMOGB.Controls.Add(Me.RadioButton5)
        Me.BMOGB.Controls.Add(Me.RadioButton4)
        Me.BMOGB.Controls.Add(Me.RadioButton3)
        Me.BMOGB.Controls.Add(Me.RadioButton2)
        Me.BMOGB.Controls.Add(Me.RadioButton1)
        Me.BMOGB.Location = New System.Drawing.Point(217, 269)
        Me.BMOGB.Name = "BMOGB"
        Me.BMOGB.Size = New System.Drawing.Size(254, 149)
        Me.BMOGB.TabIndex = 78
        Me.BMOGB.TabStop = False
        Me.BMOGB.Text = "Interval Options"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(17, 113)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(116, 20)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Text = "Custom Choice"
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.RadioButton5.Visible = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(17, 88)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 20)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "Any possibilites"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(17, 65)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(222, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "I, II, III, IV, V, VI and VII possibilites"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(17, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(192, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "I, IV,  V, III and VI possibilites"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(156, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "I, IV and V possibilites"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GoesLabel
        '
        Me.GoesLabel.BackColor = System.Drawing.Color.Transparent
        Me.GoesLabel.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoesLabel.Location = New System.Drawing.Point(525, 323)
        Me.GoesLabel.Name = "GoesLabel"
        Me.GoesLabel.Size = New System.Drawing.Size(62, 50)
        Me.GoesLabel.TabIndex = 79
        Me.GoesLabel.Text = "20"
        Me.GoesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(529, 368)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 74)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = "Goes left after this one"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Keybox
        '
        Me.Keybox.BackColor = System.Drawing.Color.Black
        Me.Keybox.Font = New System.Drawing.Font("Freak", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Keybox.ForeColor = System.Drawing.Color.Yellow
        Me.Keybox.FormattingEnabled = True
        Me.Keybox.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "A", "B", "C#", "D#", "F#", "G#", "A#", "Db", "Eb", "Gb", "Ab", "Bb"})
        Me.Keybox.Location = New System.Drawing.Point(341, 175)
        Me.Keybox.Name = "Keybox"
        Me.Keybox.Size = New System.Drawing.Size(76, 44)
        Me.Keybox.TabIndex = 81
        Me.Keybox.Text = "C"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(339, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 16)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Key"
        '
        'OctaveLabel
        '
        Me.OctaveLabel.AutoSize = True
        Me.OctaveLabel.BackColor = System.Drawing.Color.Transparent
        Me.OctaveLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OctaveLabel.Location = New System.Drawing.Point(224, 421)
        Me.OctaveLabel.Name = "OctaveLabel"
        Me.OctaveLabel.Size = New System.Drawing.Size(162, 19)
        Me.OctaveLabel.TabIndex = 84
        Me.OctaveLabel.Text = "Testing in 1 Octaves"
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.Color.Black
        Me.ListBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox3.ForeColor = System.Drawing.Color.Yellow
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 16
        Me.ListBox3.Location = New System.Drawing.Point(610, 158)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(127, 148)
        Me.ListBox3.TabIndex = 85
        Me.ListBox3.Visible = False
        '
        'indicator
        '
        Me.indicator.BackColor = System.Drawing.Color.Transparent
        Me.indicator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indicator.Location = New System.Drawing.Point(545, 121)
        Me.indicator.Name = "indicator"
        Me.indicator.Size = New System.Drawing.Size(248, 28)
        Me.indicator.TabIndex = 86
        Me.indicator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'basschangeCB
        '
        Me.basschangeCB.BackColor = System.Drawing.Color.Black
        Me.basschangeCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.basschangeCB.ForeColor = System.Drawing.Color.Yellow
        Me.basschangeCB.FormattingEnabled = True
        Me.basschangeCB.Items.AddRange(New Object() {"None", "8", "7", "6", "5", "4", "3", "2", "1"})
        Me.basschangeCB.Location = New System.Drawing.Point(228, 468)
        Me.basschangeCB.Name = "basschangeCB"
        Me.basschangeCB.Size = New System.Drawing.Size(84, 24)
        Me.basschangeCB.TabIndex = 88
        Me.basschangeCB.Text = "None"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(308, 472)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 16)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Goes before Bass is changed"
        '
        'repbttn
        '
        Me.repbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repbttn.Location = New System.Drawing.Point(222, 220)
        Me.repbttn.Name = "repbttn"
        Me.repbttn.Size = New System.Drawing.Size(113, 33)
        Me.repbttn.TabIndex = 90
        Me.repbttn.Text = "Melodic Repeat"
        Me.repbttn.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(222, 186)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(113, 33)
        Me.Button25.TabIndex = 91
        Me.Button25.Text = "Harmonic Repeat"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'OctaveTrackBar
        '
        Me.OctaveTrackBar.LargeChange = 1
        Me.OctaveTrackBar.Location = New System.Drawing.Point(228, 440)
        Me.OctaveTrackBar.Maximum = 5
        Me.OctaveTrackBar.Minimum = 1
        Me.OctaveTrackBar.Name = "OctaveTrackBar"
        Me.OctaveTrackBar.Size = New System.Drawing.Size(167, 25)
        Me.OctaveTrackBar.TabIndex = 93
        Me.OctaveTrackBar.Value = 1
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\dat" & _
            "a\GuitarFreakWorkstation.chm"
        '
        'GBVol
        '
        Me.GBVol.BackColor = System.Drawing.Color.Transparent
        Me.GBVol.Controls.Add(Me.Clickvol)
        Me.GBVol.Controls.Add(Me.Label6)
        Me.GBVol.Controls.Add(Me.notevol1)
        Me.GBVol.Controls.Add(Me.Label7)
        Me.GBVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBVol.Location = New System.Drawing.Point(438, 161)
        Me.GBVol.Name = "GBVol"
        Me.GBVol.Size = New System.Drawing.Size(145, 98)
        Me.GBVol.TabIndex = 122
        Me.GBVol.TabStop = False
        Me.GBVol.Text = "Volume Controls"
        Me.GBVol.Visible = False
        '
        'Clickvol
        '
        Me.Clickvol.BackColor = System.Drawing.Color.Transparent
        Me.Clickvol.cur_ang = 315
        Me.Clickvol.haslimits = True
        Me.Clickvol.islocked = False
        Me.Clickvol.labeler = False
        Me.Clickvol.level = 10
        Me.Clickvol.Location = New System.Drawing.Point(6, 14)
        Me.Clickvol.max_ang = 315
        Me.Clickvol.min_ang = 0
        Me.Clickvol.myscale = "0.4"
        Me.Clickvol.Name = "Clickvol"
        Me.Clickvol.Size = New System.Drawing.Size(60, 60)
        Me.Clickvol.TabIndex = 122
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(72, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "High Note"
        '
        'notevol1
        '
        Me.notevol1.BackColor = System.Drawing.Color.Transparent
        Me.notevol1.cur_ang = 315
        Me.notevol1.haslimits = True
        Me.notevol1.islocked = False
        Me.notevol1.labeler = False
        Me.notevol1.level = 10
        Me.notevol1.Location = New System.Drawing.Point(70, 15)
        Me.notevol1.max_ang = 315
        Me.notevol1.min_ang = 0
        Me.notevol1.myscale = "0.4"
        Me.notevol1.Name = "notevol1"
        Me.notevol1.Size = New System.Drawing.Size(60, 60)
        Me.notevol1.TabIndex = 120
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "Bass"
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
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(162, 346)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 19)
        Me.Label51.TabIndex = 150
        Me.Label51.Text = "OFF"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(166, 256)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 19)
        Me.Label52.TabIndex = 149
        Me.Label52.Text = "ON"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.toggleup
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(149, 278)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(67, 65)
        Me.PictureBox6.TabIndex = 148
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.onswitch
        Me.PictureBox7.Location = New System.Drawing.Point(150, 188)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(66, 65)
        Me.PictureBox7.TabIndex = 147
        Me.PictureBox7.TabStop = False
        '
        'revealpitchbttn
        '
        Me.revealpitchbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.revealpitchbttn.Location = New System.Drawing.Point(608, 199)
        Me.revealpitchbttn.Name = "revealpitchbttn"
        Me.revealpitchbttn.Size = New System.Drawing.Size(128, 101)
        Me.revealpitchbttn.TabIndex = 93
        Me.revealpitchbttn.Text = "reveal the pitch answer (see if you are singing the same note!)"
        Me.revealpitchbttn.UseVisualStyleBackColor = True
        '
        'CBLintervals
        '
        Me.CBLintervals.CheckOnClick = True
        Me.CBLintervals.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBLintervals.FormattingEnabled = True
        Me.CBLintervals.Items.AddRange(New Object() {"Unison", "Minor 2nd", "Major 2nd", "Minor 3rd", "Major 3rd", "Perfect 4th", "Diminished 5th", "Perfect 5th", "Minor 6th", "Major 6th", "Minor 7th", "Major 7th", "Octave", "Minor 9th", "Major 9th", "Augmented 9th", "Diminshed 11th", "Perfect 11th", "Augmented 11th", "Double diminshed 13th", "Minor 13th", "Major 13th", "Augmented 13th"})
        Me.CBLintervals.Location = New System.Drawing.Point(596, 319)
        Me.CBLintervals.Name = "CBLintervals"
        Me.CBLintervals.Size = New System.Drawing.Size(152, 349)
        Me.CBLintervals.TabIndex = 151
        Me.CBLintervals.Visible = False
        '
        'Btnrootnote
        '
        Me.Btnrootnote.Location = New System.Drawing.Point(404, 441)
        Me.Btnrootnote.Name = "Btnrootnote"
        Me.Btnrootnote.Size = New System.Drawing.Size(89, 23)
        Me.Btnrootnote.TabIndex = 152
        Me.Btnrootnote.Text = "Root Note on"
        Me.Btnrootnote.UseVisualStyleBackColor = True
        Me.Btnrootnote.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(470, 303)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(49, 22)
        Me.TextBox2.TabIndex = 153
        Me.TextBox2.Visible = False
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(470, 327)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(49, 31)
        Me.Button26.TabIndex = 154
        Me.Button26.Text = "Next"
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Visible = False
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(151, 362)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(65, 63)
        Me.Button27.TabIndex = 16
        Me.Button27.Text = "All Notes off"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'ETMovement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(1264, 744)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Btnrootnote)
        Me.Controls.Add(Me.CBLintervals)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.revealpitchbttn)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.GBVol)
        Me.Controls.Add(Me.OctaveTrackBar)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.repbttn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.basschangeCB)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.OctaveLabel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Keybox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GoesLabel)
        Me.Controls.Add(Me.BMOGB)
        Me.Controls.Add(Me.wmp)
        Me.Controls.Add(Me.reltuneGB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.indicator)
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ETMovement"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Real World Ear Training"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.reltuneGB.ResumeLayout(False)
        CType(Me.wmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BMOGB.ResumeLayout(False)
        Me.BMOGB.PerformLayout()
        Me.GBVol.ResumeLayout(False)
        Me.GBVol.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
