Partial Class AddChord
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddChord))
        Me.E6 = New System.Windows.Forms.Label
        Me.F6 = New System.Windows.Forms.Label
        Me.Gb6 = New System.Windows.Forms.Label
        Me.G6 = New System.Windows.Forms.Label
        Me.Ab6 = New System.Windows.Forms.Label
        Me.A6 = New System.Windows.Forms.Label
        Me.Bb6 = New System.Windows.Forms.Label
        Me.B6 = New System.Windows.Forms.Label
        Me.C6 = New System.Windows.Forms.Label
        Me.Db6 = New System.Windows.Forms.Label
        Me.Eb6 = New System.Windows.Forms.Label
        Me.D6 = New System.Windows.Forms.Label
        Me.Chordslistbox = New System.Windows.Forms.ListBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.E61 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Fretboard = New System.Windows.Forms.FlowLayoutPanel
        Me.F61 = New System.Windows.Forms.Label
        Me.Gb61 = New System.Windows.Forms.Label
        Me.G61 = New System.Windows.Forms.Label
        Me.B5 = New System.Windows.Forms.Label
        Me.C5 = New System.Windows.Forms.Label
        Me.Db5 = New System.Windows.Forms.Label
        Me.D5 = New System.Windows.Forms.Label
        Me.Eb5 = New System.Windows.Forms.Label
        Me.E5 = New System.Windows.Forms.Label
        Me.F5 = New System.Windows.Forms.Label
        Me.Gb5 = New System.Windows.Forms.Label
        Me.G5 = New System.Windows.Forms.Label
        Me.Ab5 = New System.Windows.Forms.Label
        Me.A5 = New System.Windows.Forms.Label
        Me.Bb5 = New System.Windows.Forms.Label
        Me.B51 = New System.Windows.Forms.Label
        Me.C51 = New System.Windows.Forms.Label
        Me.Db51 = New System.Windows.Forms.Label
        Me.D51 = New System.Windows.Forms.Label
        Me.G4 = New System.Windows.Forms.Label
        Me.Ab4 = New System.Windows.Forms.Label
        Me.A4 = New System.Windows.Forms.Label
        Me.Bb4 = New System.Windows.Forms.Label
        Me.B4 = New System.Windows.Forms.Label
        Me.C4 = New System.Windows.Forms.Label
        Me.Db4 = New System.Windows.Forms.Label
        Me.D4 = New System.Windows.Forms.Label
        Me.Eb4 = New System.Windows.Forms.Label
        Me.E4 = New System.Windows.Forms.Label
        Me.F4 = New System.Windows.Forms.Label
        Me.Gb4 = New System.Windows.Forms.Label
        Me.G41 = New System.Windows.Forms.Label
        Me.Ab41 = New System.Windows.Forms.Label
        Me.A41 = New System.Windows.Forms.Label
        Me.Bb41 = New System.Windows.Forms.Label
        Me.D3 = New System.Windows.Forms.Label
        Me.Eb3 = New System.Windows.Forms.Label
        Me.E3 = New System.Windows.Forms.Label
        Me.F3 = New System.Windows.Forms.Label
        Me.Gb3 = New System.Windows.Forms.Label
        Me.G3 = New System.Windows.Forms.Label
        Me.Ab3 = New System.Windows.Forms.Label
        Me.A3 = New System.Windows.Forms.Label
        Me.Bb3 = New System.Windows.Forms.Label
        Me.B3 = New System.Windows.Forms.Label
        Me.C3 = New System.Windows.Forms.Label
        Me.Db3 = New System.Windows.Forms.Label
        Me.D31 = New System.Windows.Forms.Label
        Me.Eb31 = New System.Windows.Forms.Label
        Me.E31 = New System.Windows.Forms.Label
        Me.F31 = New System.Windows.Forms.Label
        Me.A2 = New System.Windows.Forms.Label
        Me.Bb2 = New System.Windows.Forms.Label
        Me.B2 = New System.Windows.Forms.Label
        Me.C2 = New System.Windows.Forms.Label
        Me.Db2 = New System.Windows.Forms.Label
        Me.D2 = New System.Windows.Forms.Label
        Me.Eb2 = New System.Windows.Forms.Label
        Me.E2 = New System.Windows.Forms.Label
        Me.F2 = New System.Windows.Forms.Label
        Me.Gb2 = New System.Windows.Forms.Label
        Me.G2 = New System.Windows.Forms.Label
        Me.Ab2 = New System.Windows.Forms.Label
        Me.A21 = New System.Windows.Forms.Label
        Me.Bb21 = New System.Windows.Forms.Label
        Me.B21 = New System.Windows.Forms.Label
        Me.C21 = New System.Windows.Forms.Label
        Me.E1 = New System.Windows.Forms.Label
        Me.F1 = New System.Windows.Forms.Label
        Me.Gb1 = New System.Windows.Forms.Label
        Me.G1 = New System.Windows.Forms.Label
        Me.Ab1 = New System.Windows.Forms.Label
        Me.A1 = New System.Windows.Forms.Label
        Me.Bb1 = New System.Windows.Forms.Label
        Me.B1 = New System.Windows.Forms.Label
        Me.C1 = New System.Windows.Forms.Label
        Me.Db1 = New System.Windows.Forms.Label
        Me.D1 = New System.Windows.Forms.Label
        Me.Eb1 = New System.Windows.Forms.Label
        Me.E11 = New System.Windows.Forms.Label
        Me.F11 = New System.Windows.Forms.Label
        Me.Gb11 = New System.Windows.Forms.Label
        Me.G11 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.SaveBtn = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.LoadBtn = New System.Windows.Forms.Button
        Me.EnharmonicCheckbox = New System.Windows.Forms.CheckBox
        Me.Keylist = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.NameText = New System.Windows.Forms.TextBox
        Me.DescriptionText = New System.Windows.Forms.TextBox
        Me.Rootckbox = New System.Windows.Forms.CheckBox
        Me.Clearbtn = New System.Windows.Forms.Button
        Me.Flat7 = New System.Windows.Forms.RadioButton
        Me.Flat9 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.FlatThree = New System.Windows.Forms.RadioButton
        Me.Sharp5 = New System.Windows.Forms.RadioButton
        Me.Flat6 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.clearb3 = New System.Windows.Forms.RadioButton
        Me.Sharp9 = New System.Windows.Forms.RadioButton
        Me.ClearS5 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Clearb5 = New System.Windows.Forms.RadioButton
        Me.Flat5 = New System.Windows.Forms.RadioButton
        Me.Sharp11 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Thirteen = New System.Windows.Forms.RadioButton
        Me.Clear6 = New System.Windows.Forms.RadioButton
        Me.Six = New System.Windows.Forms.RadioButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Gatnormal = New System.Windows.Forms.ToolStripMenuItem
        Me.BassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bass4String = New System.Windows.Forms.ToolStripMenuItem
        Me.Bass5String = New System.Windows.Forms.ToolStripMenuItem
        Me.Bass6String = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenMetronomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Notespeed_list = New System.Windows.Forms.ListBox
        Me.Tempo_label = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TempoTrackBar = New System.Windows.Forms.TrackBar
        Me.Three = New System.Windows.Forms.RadioButton
        Me.Five = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.clear2 = New System.Windows.Forms.RadioButton
        Me.nine = New System.Windows.Forms.RadioButton
        Me.twobox = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Clear4 = New System.Windows.Forms.RadioButton
        Me.eleven = New System.Windows.Forms.RadioButton
        Me.Four = New System.Windows.Forms.RadioButton
        Me.Seven = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Clear5 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Clearb9 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.clear3 = New System.Windows.Forms.RadioButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Clearb7 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Clear7 = New System.Windows.Forms.RadioButton
        Me.Camerabttn = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Fretboard.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'E6
        '
        Me.E6.BackColor = System.Drawing.Color.Transparent
        Me.E6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.E6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.E6.Location = New System.Drawing.Point(10, 5)
        Me.E6.Margin = New System.Windows.Forms.Padding(10, 5, 3, 0)
        Me.E6.Name = "E6"
        Me.E6.Size = New System.Drawing.Size(27, 13)
        Me.E6.TabIndex = 7
        Me.E6.Text = "E"
        Me.E6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F6
        '
        Me.F6.BackColor = System.Drawing.Color.Transparent
        Me.F6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.F6.Location = New System.Drawing.Point(45, 5)
        Me.F6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.F6.Name = "F6"
        Me.F6.Size = New System.Drawing.Size(27, 13)
        Me.F6.TabIndex = 7
        Me.F6.Text = "F"
        Me.F6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb6
        '
        Me.Gb6.BackColor = System.Drawing.Color.Transparent
        Me.Gb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Gb6.Location = New System.Drawing.Point(80, 5)
        Me.Gb6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Gb6.Name = "Gb6"
        Me.Gb6.Size = New System.Drawing.Size(27, 13)
        Me.Gb6.TabIndex = 8
        Me.Gb6.Text = "F#"
        Me.Gb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G6
        '
        Me.G6.BackColor = System.Drawing.Color.Transparent
        Me.G6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.G6.Location = New System.Drawing.Point(115, 5)
        Me.G6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(27, 13)
        Me.G6.TabIndex = 9
        Me.G6.Text = "G"
        Me.G6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab6
        '
        Me.Ab6.BackColor = System.Drawing.Color.Transparent
        Me.Ab6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Ab6.Location = New System.Drawing.Point(152, 5)
        Me.Ab6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Ab6.Name = "Ab6"
        Me.Ab6.Size = New System.Drawing.Size(27, 13)
        Me.Ab6.TabIndex = 10
        Me.Ab6.Text = "G#"
        Me.Ab6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A6
        '
        Me.A6.BackColor = System.Drawing.Color.Transparent
        Me.A6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.A6.Location = New System.Drawing.Point(189, 5)
        Me.A6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(27, 13)
        Me.A6.TabIndex = 11
        Me.A6.Text = "A"
        Me.A6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb6
        '
        Me.Bb6.BackColor = System.Drawing.Color.Transparent
        Me.Bb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Bb6.Location = New System.Drawing.Point(226, 5)
        Me.Bb6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Bb6.Name = "Bb6"
        Me.Bb6.Size = New System.Drawing.Size(27, 13)
        Me.Bb6.TabIndex = 12
        Me.Bb6.Text = "A#"
        Me.Bb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.Color.Transparent
        Me.B6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B6.Location = New System.Drawing.Point(261, 5)
        Me.B6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(27, 13)
        Me.B6.TabIndex = 13
        Me.B6.Text = "B"
        Me.B6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C6
        '
        Me.C6.BackColor = System.Drawing.Color.Transparent
        Me.C6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.C6.Location = New System.Drawing.Point(296, 5)
        Me.C6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(27, 13)
        Me.C6.TabIndex = 14
        Me.C6.Text = "C"
        Me.C6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db6
        '
        Me.Db6.BackColor = System.Drawing.Color.Transparent
        Me.Db6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Db6.Location = New System.Drawing.Point(331, 5)
        Me.Db6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Db6.Name = "Db6"
        Me.Db6.Size = New System.Drawing.Size(27, 13)
        Me.Db6.TabIndex = 15
        Me.Db6.Text = "C#"
        Me.Db6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb6
        '
        Me.Eb6.BackColor = System.Drawing.Color.Transparent
        Me.Eb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Eb6.Location = New System.Drawing.Point(398, 5)
        Me.Eb6.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Eb6.Name = "Eb6"
        Me.Eb6.Size = New System.Drawing.Size(27, 13)
        Me.Eb6.TabIndex = 17
        Me.Eb6.Text = "D#"
        Me.Eb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D6
        '
        Me.D6.BackColor = System.Drawing.Color.Transparent
        Me.D6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.D6.Location = New System.Drawing.Point(366, 5)
        Me.D6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(27, 13)
        Me.D6.TabIndex = 16
        Me.D6.Text = "D"
        Me.D6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chordslistbox
        '
        Me.Chordslistbox.BackColor = System.Drawing.Color.Black
        Me.Chordslistbox.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chordslistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Chordslistbox.FormattingEnabled = True
        Me.Chordslistbox.ItemHeight = 17
        Me.Chordslistbox.Location = New System.Drawing.Point(179, 170)
        Me.Chordslistbox.Name = "Chordslistbox"
        Me.Chordslistbox.Size = New System.Drawing.Size(152, 463)
        Me.Chordslistbox.TabIndex = 44
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.stopbutton
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Location = New System.Drawing.Point(970, 507)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 29)
        Me.Button4.TabIndex = 69
        Me.Button4.UseVisualStyleBackColor = True
        '
        'E61
        '
        Me.E61.BackColor = System.Drawing.Color.Transparent
        Me.E61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.E61.Location = New System.Drawing.Point(429, 5)
        Me.E61.Margin = New System.Windows.Forms.Padding(1, 5, 3, 0)
        Me.E61.Name = "E61"
        Me.E61.Size = New System.Drawing.Size(27, 13)
        Me.E61.TabIndex = 18
        Me.E61.Text = "E"
        Me.E61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.Resources.playbutton
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(970, 472)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(42, 29)
        Me.Button3.TabIndex = 68
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Fretboard
        '
        Me.Fretboard.BackColor = System.Drawing.Color.White
        Me.Fretboard.BackgroundImage = CType(resources.GetObject("Fretboard.BackgroundImage"), System.Drawing.Image)
        Me.Fretboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Fretboard.Controls.Add(Me.E6)
        Me.Fretboard.Controls.Add(Me.F6)
        Me.Fretboard.Controls.Add(Me.Gb6)
        Me.Fretboard.Controls.Add(Me.G6)
        Me.Fretboard.Controls.Add(Me.Ab6)
        Me.Fretboard.Controls.Add(Me.A6)
        Me.Fretboard.Controls.Add(Me.Bb6)
        Me.Fretboard.Controls.Add(Me.B6)
        Me.Fretboard.Controls.Add(Me.C6)
        Me.Fretboard.Controls.Add(Me.Db6)
        Me.Fretboard.Controls.Add(Me.D6)
        Me.Fretboard.Controls.Add(Me.Eb6)
        Me.Fretboard.Controls.Add(Me.E61)
        Me.Fretboard.Controls.Add(Me.F61)
        Me.Fretboard.Controls.Add(Me.Gb61)
        Me.Fretboard.Controls.Add(Me.G61)
        Me.Fretboard.Controls.Add(Me.B5)
        Me.Fretboard.Controls.Add(Me.C5)
        Me.Fretboard.Controls.Add(Me.Db5)
        Me.Fretboard.Controls.Add(Me.D5)
        Me.Fretboard.Controls.Add(Me.Eb5)
        Me.Fretboard.Controls.Add(Me.E5)
        Me.Fretboard.Controls.Add(Me.F5)
        Me.Fretboard.Controls.Add(Me.Gb5)
        Me.Fretboard.Controls.Add(Me.G5)
        Me.Fretboard.Controls.Add(Me.Ab5)
        Me.Fretboard.Controls.Add(Me.A5)
        Me.Fretboard.Controls.Add(Me.Bb5)
        Me.Fretboard.Controls.Add(Me.B51)
        Me.Fretboard.Controls.Add(Me.C51)
        Me.Fretboard.Controls.Add(Me.Db51)
        Me.Fretboard.Controls.Add(Me.D51)
        Me.Fretboard.Controls.Add(Me.G4)
        Me.Fretboard.Controls.Add(Me.Ab4)
        Me.Fretboard.Controls.Add(Me.A4)
        Me.Fretboard.Controls.Add(Me.Bb4)
        Me.Fretboard.Controls.Add(Me.B4)
        Me.Fretboard.Controls.Add(Me.C4)
        Me.Fretboard.Controls.Add(Me.Db4)
        Me.Fretboard.Controls.Add(Me.D4)
        Me.Fretboard.Controls.Add(Me.Eb4)
        Me.Fretboard.Controls.Add(Me.E4)
        Me.Fretboard.Controls.Add(Me.F4)
        Me.Fretboard.Controls.Add(Me.Gb4)
        Me.Fretboard.Controls.Add(Me.G41)
        Me.Fretboard.Controls.Add(Me.Ab41)
        Me.Fretboard.Controls.Add(Me.A41)
        Me.Fretboard.Controls.Add(Me.Bb41)
        Me.Fretboard.Controls.Add(Me.D3)
        Me.Fretboard.Controls.Add(Me.Eb3)
        Me.Fretboard.Controls.Add(Me.E3)
        Me.Fretboard.Controls.Add(Me.F3)
        Me.Fretboard.Controls.Add(Me.Gb3)
        Me.Fretboard.Controls.Add(Me.G3)
        Me.Fretboard.Controls.Add(Me.Ab3)
        Me.Fretboard.Controls.Add(Me.A3)
        Me.Fretboard.Controls.Add(Me.Bb3)
        Me.Fretboard.Controls.Add(Me.B3)
        Me.Fretboard.Controls.Add(Me.C3)
        Me.Fretboard.Controls.Add(Me.Db3)
        Me.Fretboard.Controls.Add(Me.D31)
        Me.Fretboard.Controls.Add(Me.Eb31)
        Me.Fretboard.Controls.Add(Me.E31)
        Me.Fretboard.Controls.Add(Me.F31)
        Me.Fretboard.Controls.Add(Me.A2)
        Me.Fretboard.Controls.Add(Me.Bb2)
        Me.Fretboard.Controls.Add(Me.B2)
        Me.Fretboard.Controls.Add(Me.C2)
        Me.Fretboard.Controls.Add(Me.Db2)
        Me.Fretboard.Controls.Add(Me.D2)
        Me.Fretboard.Controls.Add(Me.Eb2)
        Me.Fretboard.Controls.Add(Me.E2)
        Me.Fretboard.Controls.Add(Me.F2)
        Me.Fretboard.Controls.Add(Me.Gb2)
        Me.Fretboard.Controls.Add(Me.G2)
        Me.Fretboard.Controls.Add(Me.Ab2)
        Me.Fretboard.Controls.Add(Me.A21)
        Me.Fretboard.Controls.Add(Me.Bb21)
        Me.Fretboard.Controls.Add(Me.B21)
        Me.Fretboard.Controls.Add(Me.C21)
        Me.Fretboard.Controls.Add(Me.E1)
        Me.Fretboard.Controls.Add(Me.F1)
        Me.Fretboard.Controls.Add(Me.Gb1)
        Me.Fretboard.Controls.Add(Me.G1)
        Me.Fretboard.Controls.Add(Me.Ab1)
        Me.Fretboard.Controls.Add(Me.A1)
        Me.Fretboard.Controls.Add(Me.Bb1)
        Me.Fretboard.Controls.Add(Me.B1)
        Me.Fretboard.Controls.Add(Me.C1)
        Me.Fretboard.Controls.Add(Me.Db1)
        Me.Fretboard.Controls.Add(Me.D1)
        Me.Fretboard.Controls.Add(Me.Eb1)
        Me.Fretboard.Controls.Add(Me.E11)
        Me.Fretboard.Controls.Add(Me.F11)
        Me.Fretboard.Controls.Add(Me.Gb11)
        Me.Fretboard.Controls.Add(Me.G11)
        Me.Fretboard.Location = New System.Drawing.Point(337, 170)
        Me.Fretboard.Name = "Fretboard"
        Me.Fretboard.Size = New System.Drawing.Size(560, 107)
        Me.Fretboard.TabIndex = 48
        '
        'F61
        '
        Me.F61.BackColor = System.Drawing.Color.Transparent
        Me.F61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.F61.Location = New System.Drawing.Point(461, 5)
        Me.F61.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.F61.Name = "F61"
        Me.F61.Size = New System.Drawing.Size(26, 13)
        Me.F61.TabIndex = 19
        Me.F61.Text = "F"
        Me.F61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb61
        '
        Me.Gb61.BackColor = System.Drawing.Color.Transparent
        Me.Gb61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Gb61.Location = New System.Drawing.Point(492, 5)
        Me.Gb61.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Gb61.Name = "Gb61"
        Me.Gb61.Size = New System.Drawing.Size(26, 13)
        Me.Gb61.TabIndex = 20
        Me.Gb61.Text = "F#"
        Me.Gb61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G61
        '
        Me.G61.BackColor = System.Drawing.Color.Transparent
        Me.G61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.G61.Location = New System.Drawing.Point(521, 5)
        Me.G61.Margin = New System.Windows.Forms.Padding(0, 5, 3, 0)
        Me.G61.Name = "G61"
        Me.G61.Size = New System.Drawing.Size(26, 13)
        Me.G61.TabIndex = 21
        Me.G61.Text = "G"
        Me.G61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B5
        '
        Me.B5.BackColor = System.Drawing.Color.Transparent
        Me.B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B5.Location = New System.Drawing.Point(10, 20)
        Me.B5.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(27, 13)
        Me.B5.TabIndex = 23
        Me.B5.Text = "B"
        Me.B5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C5
        '
        Me.C5.BackColor = System.Drawing.Color.Transparent
        Me.C5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5.Location = New System.Drawing.Point(45, 20)
        Me.C5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(27, 13)
        Me.C5.TabIndex = 22
        Me.C5.Text = "C"
        Me.C5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db5
        '
        Me.Db5.BackColor = System.Drawing.Color.Transparent
        Me.Db5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db5.Location = New System.Drawing.Point(80, 20)
        Me.Db5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Db5.Name = "Db5"
        Me.Db5.Size = New System.Drawing.Size(27, 13)
        Me.Db5.TabIndex = 24
        Me.Db5.Text = "C#"
        Me.Db5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D5
        '
        Me.D5.BackColor = System.Drawing.Color.Transparent
        Me.D5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D5.Location = New System.Drawing.Point(115, 20)
        Me.D5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(27, 13)
        Me.D5.TabIndex = 25
        Me.D5.Text = "D"
        Me.D5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb5
        '
        Me.Eb5.BackColor = System.Drawing.Color.Transparent
        Me.Eb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb5.Location = New System.Drawing.Point(152, 20)
        Me.Eb5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Eb5.Name = "Eb5"
        Me.Eb5.Size = New System.Drawing.Size(27, 13)
        Me.Eb5.TabIndex = 26
        Me.Eb5.Text = "D#"
        Me.Eb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E5
        '
        Me.E5.BackColor = System.Drawing.Color.Transparent
        Me.E5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E5.Location = New System.Drawing.Point(189, 20)
        Me.E5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.E5.Name = "E5"
        Me.E5.Size = New System.Drawing.Size(27, 13)
        Me.E5.TabIndex = 27
        Me.E5.Text = "E"
        Me.E5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F5
        '
        Me.F5.BackColor = System.Drawing.Color.Transparent
        Me.F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F5.Location = New System.Drawing.Point(226, 20)
        Me.F5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.F5.Name = "F5"
        Me.F5.Size = New System.Drawing.Size(27, 13)
        Me.F5.TabIndex = 28
        Me.F5.Text = "F"
        Me.F5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb5
        '
        Me.Gb5.BackColor = System.Drawing.Color.Transparent
        Me.Gb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb5.Location = New System.Drawing.Point(261, 20)
        Me.Gb5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Gb5.Name = "Gb5"
        Me.Gb5.Size = New System.Drawing.Size(27, 13)
        Me.Gb5.TabIndex = 29
        Me.Gb5.Text = "F#"
        Me.Gb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G5
        '
        Me.G5.BackColor = System.Drawing.Color.Transparent
        Me.G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G5.Location = New System.Drawing.Point(296, 20)
        Me.G5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(27, 13)
        Me.G5.TabIndex = 30
        Me.G5.Text = "G"
        Me.G5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab5
        '
        Me.Ab5.BackColor = System.Drawing.Color.Transparent
        Me.Ab5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab5.Location = New System.Drawing.Point(331, 20)
        Me.Ab5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Ab5.Name = "Ab5"
        Me.Ab5.Size = New System.Drawing.Size(27, 13)
        Me.Ab5.TabIndex = 31
        Me.Ab5.Text = "G#"
        Me.Ab5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A5
        '
        Me.A5.BackColor = System.Drawing.Color.Transparent
        Me.A5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A5.Location = New System.Drawing.Point(366, 20)
        Me.A5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(27, 13)
        Me.A5.TabIndex = 32
        Me.A5.Text = "A"
        Me.A5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb5
        '
        Me.Bb5.BackColor = System.Drawing.Color.Transparent
        Me.Bb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb5.Location = New System.Drawing.Point(398, 20)
        Me.Bb5.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Bb5.Name = "Bb5"
        Me.Bb5.Size = New System.Drawing.Size(27, 13)
        Me.Bb5.TabIndex = 33
        Me.Bb5.Text = "A#"
        Me.Bb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B51
        '
        Me.B51.BackColor = System.Drawing.Color.Transparent
        Me.B51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B51.Location = New System.Drawing.Point(429, 20)
        Me.B51.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.B51.Name = "B51"
        Me.B51.Size = New System.Drawing.Size(27, 13)
        Me.B51.TabIndex = 34
        Me.B51.Text = "B"
        Me.B51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C51
        '
        Me.C51.BackColor = System.Drawing.Color.Transparent
        Me.C51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C51.Location = New System.Drawing.Point(461, 20)
        Me.C51.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.C51.Name = "C51"
        Me.C51.Size = New System.Drawing.Size(26, 13)
        Me.C51.TabIndex = 35
        Me.C51.Text = "C"
        Me.C51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db51
        '
        Me.Db51.BackColor = System.Drawing.Color.Transparent
        Me.Db51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db51.Location = New System.Drawing.Point(492, 20)
        Me.Db51.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Db51.Name = "Db51"
        Me.Db51.Size = New System.Drawing.Size(26, 13)
        Me.Db51.TabIndex = 36
        Me.Db51.Text = "C#"
        Me.Db51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D51
        '
        Me.D51.BackColor = System.Drawing.Color.Transparent
        Me.D51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D51.Location = New System.Drawing.Point(521, 20)
        Me.D51.Margin = New System.Windows.Forms.Padding(0, 2, 3, 0)
        Me.D51.Name = "D51"
        Me.D51.Size = New System.Drawing.Size(26, 13)
        Me.D51.TabIndex = 37
        Me.D51.Text = "D"
        Me.D51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G4
        '
        Me.G4.BackColor = System.Drawing.Color.Transparent
        Me.G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4.Location = New System.Drawing.Point(10, 37)
        Me.G4.Margin = New System.Windows.Forms.Padding(10, 4, 3, 0)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(27, 13)
        Me.G4.TabIndex = 39
        Me.G4.Text = "G"
        Me.G4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab4
        '
        Me.Ab4.BackColor = System.Drawing.Color.Transparent
        Me.Ab4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab4.Location = New System.Drawing.Point(45, 37)
        Me.Ab4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.Ab4.Name = "Ab4"
        Me.Ab4.Size = New System.Drawing.Size(27, 13)
        Me.Ab4.TabIndex = 38
        Me.Ab4.Text = "G#"
        Me.Ab4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.Transparent
        Me.A4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A4.Location = New System.Drawing.Point(80, 37)
        Me.A4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(27, 13)
        Me.A4.TabIndex = 40
        Me.A4.Text = "A"
        Me.A4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb4
        '
        Me.Bb4.BackColor = System.Drawing.Color.Transparent
        Me.Bb4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Bb4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb4.Location = New System.Drawing.Point(115, 37)
        Me.Bb4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.Bb4.Name = "Bb4"
        Me.Bb4.Size = New System.Drawing.Size(27, 13)
        Me.Bb4.TabIndex = 41
        Me.Bb4.Text = "A#"
        Me.Bb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B4
        '
        Me.B4.BackColor = System.Drawing.Color.Transparent
        Me.B4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4.Location = New System.Drawing.Point(152, 37)
        Me.B4.Margin = New System.Windows.Forms.Padding(7, 4, 3, 0)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(27, 13)
        Me.B4.TabIndex = 42
        Me.B4.Text = "B"
        Me.B4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C4
        '
        Me.C4.BackColor = System.Drawing.Color.Transparent
        Me.C4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C4.Location = New System.Drawing.Point(189, 37)
        Me.C4.Margin = New System.Windows.Forms.Padding(7, 4, 3, 0)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(27, 13)
        Me.C4.TabIndex = 43
        Me.C4.Text = "C"
        Me.C4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db4
        '
        Me.Db4.BackColor = System.Drawing.Color.Transparent
        Me.Db4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db4.Location = New System.Drawing.Point(226, 37)
        Me.Db4.Margin = New System.Windows.Forms.Padding(7, 4, 3, 0)
        Me.Db4.Name = "Db4"
        Me.Db4.Size = New System.Drawing.Size(27, 13)
        Me.Db4.TabIndex = 44
        Me.Db4.Text = "C#"
        Me.Db4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D4
        '
        Me.D4.BackColor = System.Drawing.Color.Transparent
        Me.D4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D4.Location = New System.Drawing.Point(261, 37)
        Me.D4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(27, 13)
        Me.D4.TabIndex = 45
        Me.D4.Text = "D"
        Me.D4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb4
        '
        Me.Eb4.BackColor = System.Drawing.Color.Transparent
        Me.Eb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb4.Location = New System.Drawing.Point(296, 37)
        Me.Eb4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.Eb4.Name = "Eb4"
        Me.Eb4.Size = New System.Drawing.Size(27, 13)
        Me.Eb4.TabIndex = 46
        Me.Eb4.Text = "D#"
        Me.Eb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E4
        '
        Me.E4.BackColor = System.Drawing.Color.Transparent
        Me.E4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E4.Location = New System.Drawing.Point(331, 37)
        Me.E4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.E4.Name = "E4"
        Me.E4.Size = New System.Drawing.Size(27, 13)
        Me.E4.TabIndex = 47
        Me.E4.Text = "E"
        Me.E4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F4
        '
        Me.F4.BackColor = System.Drawing.Color.Transparent
        Me.F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F4.Location = New System.Drawing.Point(366, 37)
        Me.F4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(27, 13)
        Me.F4.TabIndex = 48
        Me.F4.Text = "F"
        Me.F4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb4
        '
        Me.Gb4.BackColor = System.Drawing.Color.Transparent
        Me.Gb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb4.Location = New System.Drawing.Point(398, 37)
        Me.Gb4.Margin = New System.Windows.Forms.Padding(2, 4, 3, 0)
        Me.Gb4.Name = "Gb4"
        Me.Gb4.Size = New System.Drawing.Size(27, 13)
        Me.Gb4.TabIndex = 49
        Me.Gb4.Text = "F#"
        Me.Gb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G41
        '
        Me.G41.BackColor = System.Drawing.Color.Transparent
        Me.G41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G41.Location = New System.Drawing.Point(429, 37)
        Me.G41.Margin = New System.Windows.Forms.Padding(1, 4, 3, 0)
        Me.G41.Name = "G41"
        Me.G41.Size = New System.Drawing.Size(27, 13)
        Me.G41.TabIndex = 50
        Me.G41.Text = "G"
        Me.G41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab41
        '
        Me.Ab41.BackColor = System.Drawing.Color.Transparent
        Me.Ab41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab41.Location = New System.Drawing.Point(461, 37)
        Me.Ab41.Margin = New System.Windows.Forms.Padding(2, 4, 3, 0)
        Me.Ab41.Name = "Ab41"
        Me.Ab41.Size = New System.Drawing.Size(26, 13)
        Me.Ab41.TabIndex = 51
        Me.Ab41.Text = "G#"
        Me.Ab41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A41
        '
        Me.A41.BackColor = System.Drawing.Color.Transparent
        Me.A41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A41.Location = New System.Drawing.Point(492, 37)
        Me.A41.Margin = New System.Windows.Forms.Padding(2, 4, 3, 0)
        Me.A41.Name = "A41"
        Me.A41.Size = New System.Drawing.Size(26, 13)
        Me.A41.TabIndex = 52
        Me.A41.Text = "A"
        Me.A41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb41
        '
        Me.Bb41.BackColor = System.Drawing.Color.Transparent
        Me.Bb41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb41.Location = New System.Drawing.Point(521, 37)
        Me.Bb41.Margin = New System.Windows.Forms.Padding(0, 4, 3, 0)
        Me.Bb41.Name = "Bb41"
        Me.Bb41.Size = New System.Drawing.Size(26, 13)
        Me.Bb41.TabIndex = 53
        Me.Bb41.Text = "A#"
        Me.Bb41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D3
        '
        Me.D3.BackColor = System.Drawing.Color.Transparent
        Me.D3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3.Location = New System.Drawing.Point(10, 55)
        Me.D3.Margin = New System.Windows.Forms.Padding(10, 5, 3, 0)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(27, 13)
        Me.D3.TabIndex = 55
        Me.D3.Text = "D"
        Me.D3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb3
        '
        Me.Eb3.BackColor = System.Drawing.Color.Transparent
        Me.Eb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb3.Location = New System.Drawing.Point(45, 55)
        Me.Eb3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Eb3.Name = "Eb3"
        Me.Eb3.Size = New System.Drawing.Size(27, 13)
        Me.Eb3.TabIndex = 54
        Me.Eb3.Text = "D#"
        Me.Eb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E3
        '
        Me.E3.BackColor = System.Drawing.Color.Transparent
        Me.E3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E3.Location = New System.Drawing.Point(80, 55)
        Me.E3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.E3.Name = "E3"
        Me.E3.Size = New System.Drawing.Size(27, 13)
        Me.E3.TabIndex = 56
        Me.E3.Text = "E"
        Me.E3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F3
        '
        Me.F3.BackColor = System.Drawing.Color.Transparent
        Me.F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F3.Location = New System.Drawing.Point(115, 55)
        Me.F3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(27, 13)
        Me.F3.TabIndex = 57
        Me.F3.Text = "F"
        Me.F3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb3
        '
        Me.Gb3.BackColor = System.Drawing.Color.Transparent
        Me.Gb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb3.Location = New System.Drawing.Point(152, 55)
        Me.Gb3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Gb3.Name = "Gb3"
        Me.Gb3.Size = New System.Drawing.Size(27, 13)
        Me.Gb3.TabIndex = 58
        Me.Gb3.Text = "F#"
        Me.Gb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G3
        '
        Me.G3.BackColor = System.Drawing.Color.Transparent
        Me.G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G3.Location = New System.Drawing.Point(189, 55)
        Me.G3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(27, 13)
        Me.G3.TabIndex = 59
        Me.G3.Text = "G"
        Me.G3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab3
        '
        Me.Ab3.BackColor = System.Drawing.Color.Transparent
        Me.Ab3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab3.Location = New System.Drawing.Point(226, 55)
        Me.Ab3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Ab3.Name = "Ab3"
        Me.Ab3.Size = New System.Drawing.Size(27, 13)
        Me.Ab3.TabIndex = 60
        Me.Ab3.Text = "G#"
        Me.Ab3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.Transparent
        Me.A3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A3.Location = New System.Drawing.Point(261, 55)
        Me.A3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(27, 13)
        Me.A3.TabIndex = 61
        Me.A3.Text = "A"
        Me.A3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb3
        '
        Me.Bb3.BackColor = System.Drawing.Color.Transparent
        Me.Bb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb3.Location = New System.Drawing.Point(296, 55)
        Me.Bb3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Bb3.Name = "Bb3"
        Me.Bb3.Size = New System.Drawing.Size(27, 13)
        Me.Bb3.TabIndex = 62
        Me.Bb3.Text = "A#"
        Me.Bb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.Transparent
        Me.B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3.Location = New System.Drawing.Point(331, 55)
        Me.B3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(27, 13)
        Me.B3.TabIndex = 63
        Me.B3.Text = "B"
        Me.B3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C3
        '
        Me.C3.BackColor = System.Drawing.Color.Transparent
        Me.C3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C3.Location = New System.Drawing.Point(366, 55)
        Me.C3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(27, 13)
        Me.C3.TabIndex = 64
        Me.C3.Text = "C"
        Me.C3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db3
        '
        Me.Db3.BackColor = System.Drawing.Color.Transparent
        Me.Db3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db3.Location = New System.Drawing.Point(398, 55)
        Me.Db3.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Db3.Name = "Db3"
        Me.Db3.Size = New System.Drawing.Size(27, 13)
        Me.Db3.TabIndex = 65
        Me.Db3.Text = "C#"
        Me.Db3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D31
        '
        Me.D31.BackColor = System.Drawing.Color.Transparent
        Me.D31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D31.Location = New System.Drawing.Point(429, 55)
        Me.D31.Margin = New System.Windows.Forms.Padding(1, 5, 3, 0)
        Me.D31.Name = "D31"
        Me.D31.Size = New System.Drawing.Size(27, 13)
        Me.D31.TabIndex = 66
        Me.D31.Text = "D"
        Me.D31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb31
        '
        Me.Eb31.BackColor = System.Drawing.Color.Transparent
        Me.Eb31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb31.Location = New System.Drawing.Point(461, 55)
        Me.Eb31.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Eb31.Name = "Eb31"
        Me.Eb31.Size = New System.Drawing.Size(26, 13)
        Me.Eb31.TabIndex = 67
        Me.Eb31.Text = "D#"
        Me.Eb31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E31
        '
        Me.E31.BackColor = System.Drawing.Color.Transparent
        Me.E31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E31.Location = New System.Drawing.Point(492, 55)
        Me.E31.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.E31.Name = "E31"
        Me.E31.Size = New System.Drawing.Size(26, 13)
        Me.E31.TabIndex = 68
        Me.E31.Text = "E"
        Me.E31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F31
        '
        Me.F31.BackColor = System.Drawing.Color.Transparent
        Me.F31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F31.Location = New System.Drawing.Point(521, 55)
        Me.F31.Margin = New System.Windows.Forms.Padding(0, 5, 3, 0)
        Me.F31.Name = "F31"
        Me.F31.Size = New System.Drawing.Size(26, 13)
        Me.F31.TabIndex = 69
        Me.F31.Text = "F"
        Me.F31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A2
        '
        Me.A2.BackColor = System.Drawing.Color.Transparent
        Me.A2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A2.Location = New System.Drawing.Point(10, 70)
        Me.A2.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(27, 13)
        Me.A2.TabIndex = 71
        Me.A2.Text = "A"
        Me.A2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb2
        '
        Me.Bb2.BackColor = System.Drawing.Color.Transparent
        Me.Bb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb2.Location = New System.Drawing.Point(45, 70)
        Me.Bb2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Bb2.Name = "Bb2"
        Me.Bb2.Size = New System.Drawing.Size(27, 13)
        Me.Bb2.TabIndex = 70
        Me.Bb2.Text = "A#"
        Me.Bb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B2
        '
        Me.B2.BackColor = System.Drawing.Color.Transparent
        Me.B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2.Location = New System.Drawing.Point(80, 70)
        Me.B2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(27, 13)
        Me.B2.TabIndex = 72
        Me.B2.Text = "B"
        Me.B2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C2
        '
        Me.C2.BackColor = System.Drawing.Color.Transparent
        Me.C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C2.Location = New System.Drawing.Point(115, 70)
        Me.C2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(27, 13)
        Me.C2.TabIndex = 73
        Me.C2.Text = "C"
        Me.C2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db2
        '
        Me.Db2.BackColor = System.Drawing.Color.Transparent
        Me.Db2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db2.Location = New System.Drawing.Point(152, 70)
        Me.Db2.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Db2.Name = "Db2"
        Me.Db2.Size = New System.Drawing.Size(27, 13)
        Me.Db2.TabIndex = 74
        Me.Db2.Text = "C#"
        Me.Db2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.Transparent
        Me.D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2.Location = New System.Drawing.Point(189, 70)
        Me.D2.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(27, 13)
        Me.D2.TabIndex = 75
        Me.D2.Text = "D"
        Me.D2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb2
        '
        Me.Eb2.BackColor = System.Drawing.Color.Transparent
        Me.Eb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb2.Location = New System.Drawing.Point(226, 70)
        Me.Eb2.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Eb2.Name = "Eb2"
        Me.Eb2.Size = New System.Drawing.Size(27, 13)
        Me.Eb2.TabIndex = 76
        Me.Eb2.Text = "D#"
        Me.Eb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E2
        '
        Me.E2.BackColor = System.Drawing.Color.Transparent
        Me.E2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E2.Location = New System.Drawing.Point(261, 70)
        Me.E2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.E2.Name = "E2"
        Me.E2.Size = New System.Drawing.Size(27, 13)
        Me.E2.TabIndex = 77
        Me.E2.Text = "E"
        Me.E2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F2
        '
        Me.F2.BackColor = System.Drawing.Color.Transparent
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.Location = New System.Drawing.Point(296, 70)
        Me.F2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(27, 13)
        Me.F2.TabIndex = 78
        Me.F2.Text = "F"
        Me.F2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb2
        '
        Me.Gb2.BackColor = System.Drawing.Color.Transparent
        Me.Gb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb2.Location = New System.Drawing.Point(331, 70)
        Me.Gb2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Gb2.Name = "Gb2"
        Me.Gb2.Size = New System.Drawing.Size(27, 13)
        Me.Gb2.TabIndex = 79
        Me.Gb2.Text = "F#"
        Me.Gb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G2
        '
        Me.G2.BackColor = System.Drawing.Color.Transparent
        Me.G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.Location = New System.Drawing.Point(366, 70)
        Me.G2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(27, 13)
        Me.G2.TabIndex = 80
        Me.G2.Text = "G"
        Me.G2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab2
        '
        Me.Ab2.BackColor = System.Drawing.Color.Transparent
        Me.Ab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab2.Location = New System.Drawing.Point(398, 70)
        Me.Ab2.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Ab2.Name = "Ab2"
        Me.Ab2.Size = New System.Drawing.Size(27, 13)
        Me.Ab2.TabIndex = 81
        Me.Ab2.Text = "G#"
        Me.Ab2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A21
        '
        Me.A21.BackColor = System.Drawing.Color.Transparent
        Me.A21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A21.Location = New System.Drawing.Point(429, 70)
        Me.A21.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.A21.Name = "A21"
        Me.A21.Size = New System.Drawing.Size(27, 13)
        Me.A21.TabIndex = 82
        Me.A21.Text = "A"
        Me.A21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb21
        '
        Me.Bb21.BackColor = System.Drawing.Color.Transparent
        Me.Bb21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb21.Location = New System.Drawing.Point(461, 70)
        Me.Bb21.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Bb21.Name = "Bb21"
        Me.Bb21.Size = New System.Drawing.Size(26, 13)
        Me.Bb21.TabIndex = 83
        Me.Bb21.Text = "A#"
        Me.Bb21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B21
        '
        Me.B21.BackColor = System.Drawing.Color.Transparent
        Me.B21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B21.Location = New System.Drawing.Point(492, 70)
        Me.B21.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.B21.Name = "B21"
        Me.B21.Size = New System.Drawing.Size(26, 13)
        Me.B21.TabIndex = 84
        Me.B21.Text = "B"
        Me.B21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C21
        '
        Me.C21.BackColor = System.Drawing.Color.Transparent
        Me.C21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.C21.Location = New System.Drawing.Point(521, 70)
        Me.C21.Margin = New System.Windows.Forms.Padding(0, 2, 3, 0)
        Me.C21.Name = "C21"
        Me.C21.Size = New System.Drawing.Size(26, 13)
        Me.C21.TabIndex = 85
        Me.C21.Text = "C"
        Me.C21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E1
        '
        Me.E1.BackColor = System.Drawing.Color.Transparent
        Me.E1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E1.Location = New System.Drawing.Point(10, 85)
        Me.E1.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.E1.Name = "E1"
        Me.E1.Size = New System.Drawing.Size(27, 13)
        Me.E1.TabIndex = 87
        Me.E1.Text = "E"
        Me.E1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.Transparent
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.Location = New System.Drawing.Point(45, 85)
        Me.F1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(27, 13)
        Me.F1.TabIndex = 86
        Me.F1.Text = "F"
        Me.F1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb1
        '
        Me.Gb1.BackColor = System.Drawing.Color.Transparent
        Me.Gb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb1.Location = New System.Drawing.Point(80, 85)
        Me.Gb1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Gb1.Name = "Gb1"
        Me.Gb1.Size = New System.Drawing.Size(27, 13)
        Me.Gb1.TabIndex = 88
        Me.Gb1.Text = "F#"
        Me.Gb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G1
        '
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1.Location = New System.Drawing.Point(115, 85)
        Me.G1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(27, 13)
        Me.G1.TabIndex = 89
        Me.G1.Text = "G"
        Me.G1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab1
        '
        Me.Ab1.BackColor = System.Drawing.Color.Transparent
        Me.Ab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab1.Location = New System.Drawing.Point(152, 85)
        Me.Ab1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Ab1.Name = "Ab1"
        Me.Ab1.Size = New System.Drawing.Size(27, 13)
        Me.Ab1.TabIndex = 90
        Me.Ab1.Text = "G#"
        Me.Ab1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.Transparent
        Me.A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1.Location = New System.Drawing.Point(189, 85)
        Me.A1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(27, 13)
        Me.A1.TabIndex = 91
        Me.A1.Text = "A"
        Me.A1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb1
        '
        Me.Bb1.BackColor = System.Drawing.Color.Transparent
        Me.Bb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb1.Location = New System.Drawing.Point(226, 85)
        Me.Bb1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Bb1.Name = "Bb1"
        Me.Bb1.Size = New System.Drawing.Size(27, 13)
        Me.Bb1.TabIndex = 92
        Me.Bb1.Text = "A#"
        Me.Bb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B1
        '
        Me.B1.BackColor = System.Drawing.Color.Transparent
        Me.B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1.Location = New System.Drawing.Point(261, 85)
        Me.B1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(27, 13)
        Me.B1.TabIndex = 93
        Me.B1.Text = "B"
        Me.B1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C1
        '
        Me.C1.BackColor = System.Drawing.Color.Transparent
        Me.C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1.Location = New System.Drawing.Point(296, 85)
        Me.C1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(27, 13)
        Me.C1.TabIndex = 94
        Me.C1.Text = "C"
        Me.C1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db1
        '
        Me.Db1.BackColor = System.Drawing.Color.Transparent
        Me.Db1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db1.Location = New System.Drawing.Point(331, 85)
        Me.Db1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Db1.Name = "Db1"
        Me.Db1.Size = New System.Drawing.Size(27, 13)
        Me.Db1.TabIndex = 95
        Me.Db1.Text = "C#"
        Me.Db1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.Transparent
        Me.D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1.Location = New System.Drawing.Point(366, 85)
        Me.D1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(27, 13)
        Me.D1.TabIndex = 96
        Me.D1.Text = "D"
        Me.D1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb1
        '
        Me.Eb1.BackColor = System.Drawing.Color.Transparent
        Me.Eb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb1.Location = New System.Drawing.Point(398, 85)
        Me.Eb1.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Eb1.Name = "Eb1"
        Me.Eb1.Size = New System.Drawing.Size(27, 13)
        Me.Eb1.TabIndex = 97
        Me.Eb1.Text = "D#"
        Me.Eb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E11
        '
        Me.E11.BackColor = System.Drawing.Color.Transparent
        Me.E11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E11.Location = New System.Drawing.Point(429, 85)
        Me.E11.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.E11.Name = "E11"
        Me.E11.Size = New System.Drawing.Size(27, 13)
        Me.E11.TabIndex = 98
        Me.E11.Text = "E"
        Me.E11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F11
        '
        Me.F11.BackColor = System.Drawing.Color.Transparent
        Me.F11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F11.Location = New System.Drawing.Point(461, 85)
        Me.F11.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.F11.Name = "F11"
        Me.F11.Size = New System.Drawing.Size(26, 13)
        Me.F11.TabIndex = 99
        Me.F11.Text = "F"
        Me.F11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb11
        '
        Me.Gb11.BackColor = System.Drawing.Color.Transparent
        Me.Gb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb11.Location = New System.Drawing.Point(492, 85)
        Me.Gb11.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Gb11.Name = "Gb11"
        Me.Gb11.Size = New System.Drawing.Size(26, 13)
        Me.Gb11.TabIndex = 100
        Me.Gb11.Text = "F#"
        Me.Gb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.Color.Transparent
        Me.G11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G11.Location = New System.Drawing.Point(521, 85)
        Me.G11.Margin = New System.Windows.Forms.Padding(0, 2, 3, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(26, 13)
        Me.G11.TabIndex = 101
        Me.G11.Text = "G"
        Me.G11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Nom", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(820, 385)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(87, 39)
        Me.Button7.TabIndex = 71
        Me.Button7.Text = "#"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(931, 427)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(81, 39)
        Me.SaveBtn.TabIndex = 67
        Me.SaveBtn.Text = "Save"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(408, 556)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Description"
        '
        'LoadBtn
        '
        Me.LoadBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadBtn.Location = New System.Drawing.Point(337, 602)
        Me.LoadBtn.Name = "LoadBtn"
        Me.LoadBtn.Size = New System.Drawing.Size(63, 31)
        Me.LoadBtn.TabIndex = 51
        Me.LoadBtn.Text = "Load"
        Me.LoadBtn.UseVisualStyleBackColor = True
        '
        'EnharmonicCheckbox
        '
        Me.EnharmonicCheckbox.AutoSize = True
        Me.EnharmonicCheckbox.BackColor = System.Drawing.Color.Transparent
        Me.EnharmonicCheckbox.Checked = True
        Me.EnharmonicCheckbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnharmonicCheckbox.Location = New System.Drawing.Point(930, 366)
        Me.EnharmonicCheckbox.Name = "EnharmonicCheckbox"
        Me.EnharmonicCheckbox.Size = New System.Drawing.Size(82, 17)
        Me.EnharmonicCheckbox.TabIndex = 50
        Me.EnharmonicCheckbox.Text = "Enharmonic"
        Me.EnharmonicCheckbox.UseVisualStyleBackColor = False
        '
        'Keylist
        '
        Me.Keylist.BackColor = System.Drawing.Color.Black
        Me.Keylist.Font = New System.Drawing.Font("Nom", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Keylist.ForeColor = System.Drawing.Color.Yellow
        Me.Keylist.FormattingEnabled = True
        Me.Keylist.Location = New System.Drawing.Point(386, 281)
        Me.Keylist.Name = "Keylist"
        Me.Keylist.Size = New System.Drawing.Size(63, 35)
        Me.Keylist.TabIndex = 49
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(775, 606)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(155, 26)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Delete Chord from List"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NameText
        '
        Me.NameText.BackColor = System.Drawing.Color.Black
        Me.NameText.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameText.ForeColor = System.Drawing.Color.Yellow
        Me.NameText.Location = New System.Drawing.Point(454, 281)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(335, 32)
        Me.NameText.TabIndex = 46
        '
        'DescriptionText
        '
        Me.DescriptionText.BackColor = System.Drawing.Color.Black
        Me.DescriptionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionText.ForeColor = System.Drawing.Color.Yellow
        Me.DescriptionText.Location = New System.Drawing.Point(411, 572)
        Me.DescriptionText.Multiline = True
        Me.DescriptionText.Name = "DescriptionText"
        Me.DescriptionText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionText.Size = New System.Drawing.Size(357, 60)
        Me.DescriptionText.TabIndex = 45
        '
        'Rootckbox
        '
        Me.Rootckbox.AutoSize = True
        Me.Rootckbox.BackColor = System.Drawing.Color.Transparent
        Me.Rootckbox.Checked = True
        Me.Rootckbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Rootckbox.Enabled = False
        Me.Rootckbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rootckbox.Location = New System.Drawing.Point(442, 322)
        Me.Rootckbox.Name = "Rootckbox"
        Me.Rootckbox.Size = New System.Drawing.Size(73, 20)
        Me.Rootckbox.TabIndex = 52
        Me.Rootckbox.Text = "Root / 1"
        Me.Rootckbox.UseVisualStyleBackColor = False
        '
        'Clearbtn
        '
        Me.Clearbtn.Location = New System.Drawing.Point(931, 385)
        Me.Clearbtn.Name = "Clearbtn"
        Me.Clearbtn.Size = New System.Drawing.Size(84, 36)
        Me.Clearbtn.TabIndex = 64
        Me.Clearbtn.Text = "Clear All"
        Me.Clearbtn.UseVisualStyleBackColor = True
        '
        'Flat7
        '
        Me.Flat7.AutoSize = True
        Me.Flat7.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flat7.Location = New System.Drawing.Point(12, 14)
        Me.Flat7.Name = "Flat7"
        Me.Flat7.Size = New System.Drawing.Size(37, 19)
        Me.Flat7.TabIndex = 29
        Me.Flat7.TabStop = True
        Me.Flat7.Text = "b7"
        Me.Flat7.UseVisualStyleBackColor = True
        '
        'Flat9
        '
        Me.Flat9.AutoSize = True
        Me.Flat9.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flat9.Location = New System.Drawing.Point(12, 8)
        Me.Flat9.Name = "Flat9"
        Me.Flat9.Size = New System.Drawing.Size(37, 19)
        Me.Flat9.TabIndex = 30
        Me.Flat9.TabStop = True
        Me.Flat9.Text = "b9"
        Me.Flat9.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(795, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Name"
        '
        'FlatThree
        '
        Me.FlatThree.AutoSize = True
        Me.FlatThree.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlatThree.Location = New System.Drawing.Point(12, 16)
        Me.FlatThree.Name = "FlatThree"
        Me.FlatThree.Size = New System.Drawing.Size(37, 19)
        Me.FlatThree.TabIndex = 25
        Me.FlatThree.TabStop = True
        Me.FlatThree.Text = "b3"
        Me.FlatThree.UseVisualStyleBackColor = True
        '
        'Sharp5
        '
        Me.Sharp5.AutoSize = True
        Me.Sharp5.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sharp5.Location = New System.Drawing.Point(12, 13)
        Me.Sharp5.Name = "Sharp5"
        Me.Sharp5.Size = New System.Drawing.Size(36, 19)
        Me.Sharp5.TabIndex = 0
        Me.Sharp5.TabStop = True
        Me.Sharp5.Text = "#5"
        Me.Sharp5.UseVisualStyleBackColor = True
        '
        'Flat6
        '
        Me.Flat6.AutoSize = True
        Me.Flat6.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flat6.Location = New System.Drawing.Point(79, 13)
        Me.Flat6.Name = "Flat6"
        Me.Flat6.Size = New System.Drawing.Size(37, 19)
        Me.Flat6.TabIndex = 1
        Me.Flat6.TabStop = True
        Me.Flat6.Text = "b6"
        Me.Flat6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.clearb3)
        Me.GroupBox1.Controls.Add(Me.Sharp9)
        Me.GroupBox1.Controls.Add(Me.FlatThree)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(565, 369)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 36)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'clearb3
        '
        Me.clearb3.AutoSize = True
        Me.clearb3.Location = New System.Drawing.Point(144, 16)
        Me.clearb3.Name = "clearb3"
        Me.clearb3.Size = New System.Drawing.Size(58, 20)
        Me.clearb3.TabIndex = 27
        Me.clearb3.TabStop = True
        Me.clearb3.Text = "Clear"
        Me.clearb3.UseVisualStyleBackColor = True
        '
        'Sharp9
        '
        Me.Sharp9.AutoSize = True
        Me.Sharp9.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sharp9.Location = New System.Drawing.Point(78, 16)
        Me.Sharp9.Name = "Sharp9"
        Me.Sharp9.Size = New System.Drawing.Size(36, 19)
        Me.Sharp9.TabIndex = 26
        Me.Sharp9.TabStop = True
        Me.Sharp9.Text = "#9"
        Me.Sharp9.UseVisualStyleBackColor = True
        '
        'ClearS5
        '
        Me.ClearS5.AutoSize = True
        Me.ClearS5.Location = New System.Drawing.Point(144, 13)
        Me.ClearS5.Name = "ClearS5"
        Me.ClearS5.Size = New System.Drawing.Size(58, 20)
        Me.ClearS5.TabIndex = 28
        Me.ClearS5.TabStop = True
        Me.ClearS5.Text = "Clear"
        Me.ClearS5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.ClearS5)
        Me.GroupBox3.Controls.Add(Me.Flat6)
        Me.GroupBox3.Controls.Add(Me.Sharp5)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(565, 445)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 35)
        Me.GroupBox3.TabIndex = 61
        Me.GroupBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Clearb5)
        Me.GroupBox2.Controls.Add(Me.Flat5)
        Me.GroupBox2.Controls.Add(Me.Sharp11)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(565, 404)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(203, 41)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        '
        'Clearb5
        '
        Me.Clearb5.AutoSize = True
        Me.Clearb5.Location = New System.Drawing.Point(144, 18)
        Me.Clearb5.Name = "Clearb5"
        Me.Clearb5.Size = New System.Drawing.Size(58, 20)
        Me.Clearb5.TabIndex = 28
        Me.Clearb5.TabStop = True
        Me.Clearb5.Text = "Clear"
        Me.Clearb5.UseVisualStyleBackColor = True
        '
        'Flat5
        '
        Me.Flat5.AutoSize = True
        Me.Flat5.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flat5.Location = New System.Drawing.Point(79, 18)
        Me.Flat5.Name = "Flat5"
        Me.Flat5.Size = New System.Drawing.Size(37, 19)
        Me.Flat5.TabIndex = 1
        Me.Flat5.TabStop = True
        Me.Flat5.Text = "b5"
        Me.Flat5.UseVisualStyleBackColor = True
        '
        'Sharp11
        '
        Me.Sharp11.AutoSize = True
        Me.Sharp11.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sharp11.Location = New System.Drawing.Point(12, 18)
        Me.Sharp11.Name = "Sharp11"
        Me.Sharp11.Size = New System.Drawing.Size(43, 19)
        Me.Sharp11.TabIndex = 0
        Me.Sharp11.TabStop = True
        Me.Sharp11.Text = "#11"
        Me.Sharp11.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Thirteen)
        Me.GroupBox6.Controls.Add(Me.Clear6)
        Me.GroupBox6.Controls.Add(Me.Six)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(565, 481)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(205, 34)
        Me.GroupBox6.TabIndex = 72
        Me.GroupBox6.TabStop = False
        '
        'Thirteen
        '
        Me.Thirteen.AutoSize = True
        Me.Thirteen.Location = New System.Drawing.Point(79, 10)
        Me.Thirteen.Name = "Thirteen"
        Me.Thirteen.Size = New System.Drawing.Size(40, 20)
        Me.Thirteen.TabIndex = 32
        Me.Thirteen.TabStop = True
        Me.Thirteen.Text = "13"
        Me.Thirteen.UseVisualStyleBackColor = True
        '
        'Clear6
        '
        Me.Clear6.AutoSize = True
        Me.Clear6.Location = New System.Drawing.Point(144, 10)
        Me.Clear6.Name = "Clear6"
        Me.Clear6.Size = New System.Drawing.Size(58, 20)
        Me.Clear6.TabIndex = 31
        Me.Clear6.TabStop = True
        Me.Clear6.Text = "Clear"
        Me.Clear6.UseVisualStyleBackColor = True
        '
        'Six
        '
        Me.Six.AutoSize = True
        Me.Six.Location = New System.Drawing.Point(12, 10)
        Me.Six.Name = "Six"
        Me.Six.Size = New System.Drawing.Size(33, 20)
        Me.Six.TabIndex = 29
        Me.Six.TabStop = True
        Me.Six.Text = "6"
        Me.Six.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripButton1, Me.OpenMetronomeToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1076, 46)
        Me.ToolStrip1.TabIndex = 73
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuitarToolStripMenuItem, Me.BassToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.guitarsmall
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(93, 43)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'GuitarToolStripMenuItem
        '
        Me.GuitarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Gatnormal})
        Me.GuitarToolStripMenuItem.Name = "GuitarToolStripMenuItem"
        Me.GuitarToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.GuitarToolStripMenuItem.Text = "Guitar"
        '
        'Gatnormal
        '
        Me.Gatnormal.Name = "Gatnormal"
        Me.Gatnormal.Size = New System.Drawing.Size(159, 22)
        Me.Gatnormal.Text = "Normal Register"
        '
        'BassToolStripMenuItem
        '
        Me.BassToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bass4String, Me.Bass5String, Me.Bass6String})
        Me.BassToolStripMenuItem.Name = "BassToolStripMenuItem"
        Me.BassToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.BassToolStripMenuItem.Text = "Bass"
        '
        'Bass4String
        '
        Me.Bass4String.Name = "Bass4String"
        Me.Bass4String.Size = New System.Drawing.Size(114, 22)
        Me.Bass4String.Text = "4 String"
        '
        'Bass5String
        '
        Me.Bass5String.Name = "Bass5String"
        Me.Bass5String.Size = New System.Drawing.Size(114, 22)
        Me.Bass5String.Text = "5 String"
        '
        'Bass6String
        '
        Me.Bass6String.Name = "Bass6String"
        Me.Bass6String.Size = New System.Drawing.Size(114, 22)
        Me.Bass6String.Text = "6 String"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(6, 46)
        '
        'OpenMetronomeToolStripMenuItem
        '
        Me.OpenMetronomeToolStripMenuItem.Name = "OpenMetronomeToolStripMenuItem"
        Me.OpenMetronomeToolStripMenuItem.Size = New System.Drawing.Size(124, 46)
        Me.OpenMetronomeToolStripMenuItem.Text = "Launch Metronome"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(131, 43)
        Me.ToolStripLabel1.Text = "Open Help for this Tool"
        '
        'Timer1
        '
        '
        'Notespeed_list
        '
        Me.Notespeed_list.BackColor = System.Drawing.Color.Black
        Me.Notespeed_list.ForeColor = System.Drawing.Color.Yellow
        Me.Notespeed_list.FormattingEnabled = True
        Me.Notespeed_list.Items.AddRange(New Object() {"1/4 notes", "1/8 notes", "1/16 notes", "1/32 notes"})
        Me.Notespeed_list.Location = New System.Drawing.Point(824, 584)
        Me.Notespeed_list.Name = "Notespeed_list"
        Me.Notespeed_list.Size = New System.Drawing.Size(105, 17)
        Me.Notespeed_list.TabIndex = 129
        '
        'Tempo_label
        '
        Me.Tempo_label.AutoSize = True
        Me.Tempo_label.BackColor = System.Drawing.Color.Transparent
        Me.Tempo_label.Location = New System.Drawing.Point(874, 566)
        Me.Tempo_label.Name = "Tempo_label"
        Me.Tempo_label.Size = New System.Drawing.Size(25, 13)
        Me.Tempo_label.TabIndex = 128
        Me.Tempo_label.Text = "120"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(821, 566)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Tempo = "
        '
        'TempoTrackBar
        '
        Me.TempoTrackBar.AutoSize = False
        Me.TempoTrackBar.BackColor = System.Drawing.Color.SeaShell
        Me.TempoTrackBar.Location = New System.Drawing.Point(824, 537)
        Me.TempoTrackBar.Maximum = 240
        Me.TempoTrackBar.Minimum = 30
        Me.TempoTrackBar.Name = "TempoTrackBar"
        Me.TempoTrackBar.Size = New System.Drawing.Size(194, 26)
        Me.TempoTrackBar.TabIndex = 126
        Me.TempoTrackBar.Value = 120
        '
        'Three
        '
        Me.Three.AutoSize = True
        Me.Three.Location = New System.Drawing.Point(7, 16)
        Me.Three.Name = "Three"
        Me.Three.Size = New System.Drawing.Size(33, 20)
        Me.Three.TabIndex = 130
        Me.Three.TabStop = True
        Me.Three.Text = "3"
        Me.Three.UseVisualStyleBackColor = True
        '
        'Five
        '
        Me.Five.AutoSize = True
        Me.Five.Location = New System.Drawing.Point(8, 13)
        Me.Five.Name = "Five"
        Me.Five.Size = New System.Drawing.Size(33, 20)
        Me.Five.TabIndex = 131
        Me.Five.TabStop = True
        Me.Five.Text = "5"
        Me.Five.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.clear2)
        Me.GroupBox5.Controls.Add(Me.nine)
        Me.GroupBox5.Controls.Add(Me.twobox)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(386, 337)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(234, 31)
        Me.GroupBox5.TabIndex = 60
        Me.GroupBox5.TabStop = False
        '
        'clear2
        '
        Me.clear2.AutoSize = True
        Me.clear2.Location = New System.Drawing.Point(153, 8)
        Me.clear2.Name = "clear2"
        Me.clear2.Size = New System.Drawing.Size(58, 20)
        Me.clear2.TabIndex = 27
        Me.clear2.TabStop = True
        Me.clear2.Text = "Clear"
        Me.clear2.UseVisualStyleBackColor = True
        '
        'nine
        '
        Me.nine.AutoSize = True
        Me.nine.Location = New System.Drawing.Point(86, 7)
        Me.nine.Name = "nine"
        Me.nine.Size = New System.Drawing.Size(33, 20)
        Me.nine.TabIndex = 26
        Me.nine.TabStop = True
        Me.nine.Text = "9"
        Me.nine.UseVisualStyleBackColor = True
        '
        'twobox
        '
        Me.twobox.AutoSize = True
        Me.twobox.Location = New System.Drawing.Point(6, 7)
        Me.twobox.Name = "twobox"
        Me.twobox.Size = New System.Drawing.Size(33, 20)
        Me.twobox.TabIndex = 25
        Me.twobox.TabStop = True
        Me.twobox.Text = "2"
        Me.twobox.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Clear4)
        Me.GroupBox7.Controls.Add(Me.eleven)
        Me.GroupBox7.Controls.Add(Me.Four)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(386, 404)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(167, 41)
        Me.GroupBox7.TabIndex = 61
        Me.GroupBox7.TabStop = False
        '
        'Clear4
        '
        Me.Clear4.AutoSize = True
        Me.Clear4.Location = New System.Drawing.Point(87, 18)
        Me.Clear4.Name = "Clear4"
        Me.Clear4.Size = New System.Drawing.Size(58, 20)
        Me.Clear4.TabIndex = 27
        Me.Clear4.TabStop = True
        Me.Clear4.Text = "Clear"
        Me.Clear4.UseVisualStyleBackColor = True
        '
        'eleven
        '
        Me.eleven.AutoSize = True
        Me.eleven.BackColor = System.Drawing.Color.Transparent
        Me.eleven.Location = New System.Drawing.Point(44, 18)
        Me.eleven.Name = "eleven"
        Me.eleven.Size = New System.Drawing.Size(40, 20)
        Me.eleven.TabIndex = 26
        Me.eleven.TabStop = True
        Me.eleven.Text = "11"
        Me.eleven.UseVisualStyleBackColor = False
        '
        'Four
        '
        Me.Four.AutoSize = True
        Me.Four.BackColor = System.Drawing.Color.Transparent
        Me.Four.Location = New System.Drawing.Point(7, 18)
        Me.Four.Name = "Four"
        Me.Four.Size = New System.Drawing.Size(33, 20)
        Me.Four.TabIndex = 25
        Me.Four.TabStop = True
        Me.Four.Text = "4"
        Me.Four.UseVisualStyleBackColor = False
        '
        'Seven
        '
        Me.Seven.AutoSize = True
        Me.Seven.Location = New System.Drawing.Point(12, 14)
        Me.Seven.Name = "Seven"
        Me.Seven.Size = New System.Drawing.Size(31, 17)
        Me.Seven.TabIndex = 132
        Me.Seven.TabStop = True
        Me.Seven.Text = "7"
        Me.Seven.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Clear5)
        Me.GroupBox4.Controls.Add(Me.Five)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(385, 445)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 35)
        Me.GroupBox4.TabIndex = 133
        Me.GroupBox4.TabStop = False
        '
        'Clear5
        '
        Me.Clear5.AutoSize = True
        Me.Clear5.Location = New System.Drawing.Point(88, 13)
        Me.Clear5.Name = "Clear5"
        Me.Clear5.Size = New System.Drawing.Size(58, 20)
        Me.Clear5.TabIndex = 134
        Me.Clear5.TabStop = True
        Me.Clear5.Text = "Clear"
        Me.Clear5.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Clearb9)
        Me.GroupBox8.Controls.Add(Me.Flat9)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(632, 337)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(136, 32)
        Me.GroupBox8.TabIndex = 134
        Me.GroupBox8.TabStop = False
        '
        'Clearb9
        '
        Me.Clearb9.AutoSize = True
        Me.Clearb9.Location = New System.Drawing.Point(77, 8)
        Me.Clearb9.Name = "Clearb9"
        Me.Clearb9.Size = New System.Drawing.Size(58, 20)
        Me.Clearb9.TabIndex = 28
        Me.Clearb9.TabStop = True
        Me.Clearb9.Text = "Clear"
        Me.Clearb9.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.clear3)
        Me.GroupBox9.Controls.Add(Me.Three)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(385, 369)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(167, 36)
        Me.GroupBox9.TabIndex = 135
        Me.GroupBox9.TabStop = False
        '
        'clear3
        '
        Me.clear3.AutoSize = True
        Me.clear3.Location = New System.Drawing.Point(87, 16)
        Me.clear3.Name = "clear3"
        Me.clear3.Size = New System.Drawing.Size(58, 20)
        Me.clear3.TabIndex = 133
        Me.clear3.TabStop = True
        Me.clear3.Text = "Clear"
        Me.clear3.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.Clearb7)
        Me.GroupBox10.Controls.Add(Me.Flat7)
        Me.GroupBox10.Location = New System.Drawing.Point(424, 516)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(136, 37)
        Me.GroupBox10.TabIndex = 136
        Me.GroupBox10.TabStop = False
        '
        'Clearb7
        '
        Me.Clearb7.AutoSize = True
        Me.Clearb7.Location = New System.Drawing.Point(49, 14)
        Me.Clearb7.Name = "Clearb7"
        Me.Clearb7.Size = New System.Drawing.Size(49, 17)
        Me.Clearb7.TabIndex = 32
        Me.Clearb7.TabStop = True
        Me.Clearb7.Text = "Clear"
        Me.Clearb7.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.Clear7)
        Me.GroupBox11.Controls.Add(Me.Seven)
        Me.GroupBox11.Location = New System.Drawing.Point(565, 516)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(205, 37)
        Me.GroupBox11.TabIndex = 137
        Me.GroupBox11.TabStop = False
        '
        'Clear7
        '
        Me.Clear7.AutoSize = True
        Me.Clear7.Location = New System.Drawing.Point(144, 14)
        Me.Clear7.Name = "Clear7"
        Me.Clear7.Size = New System.Drawing.Size(49, 17)
        Me.Clear7.TabIndex = 33
        Me.Clear7.TabStop = True
        Me.Clear7.Text = "Clear"
        Me.Clear7.UseVisualStyleBackColor = True
        '
        'Camerabttn
        '
        Me.Camerabttn.Image = CType(resources.GetObject("Camerabttn.Image"), System.Drawing.Image)
        Me.Camerabttn.Location = New System.Drawing.Point(856, 277)
        Me.Camerabttn.Name = "Camerabttn"
        Me.Camerabttn.Size = New System.Drawing.Size(41, 42)
        Me.Camerabttn.TabIndex = 138
        Me.Camerabttn.UseVisualStyleBackColor = True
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
        Me.PictureBox4.Location = New System.Drawing.Point(1014, 110)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(62, 562)
        Me.PictureBox4.TabIndex = 143
        Me.PictureBox4.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.leftgrey
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox8.Location = New System.Drawing.Point(0, 110)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(63, 562)
        Me.PictureBox8.TabIndex = 142
        Me.PictureBox8.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.bottomframe
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 672)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1076, 76)
        Me.PictureBox1.TabIndex = 141
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.topgrey
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox5.Location = New System.Drawing.Point(0, 46)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1076, 64)
        Me.PictureBox5.TabIndex = 140
        Me.PictureBox5.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(966, 338)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 19)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "OFF"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(968, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 19)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "ON"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.onswitch
        Me.PictureBox7.Location = New System.Drawing.Point(948, 166)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(66, 65)
        Me.PictureBox7.TabIndex = 145
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.toggleup
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(951, 270)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(67, 65)
        Me.PictureBox6.TabIndex = 144
        Me.PictureBox6.TabStop = False
        '
        'Timer2
        '
        '
        'AddChord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1076, 748)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Camerabttn)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Notespeed_list)
        Me.Controls.Add(Me.Tempo_label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TempoTrackBar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Chordslistbox)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Fretboard)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LoadBtn)
        Me.Controls.Add(Me.EnharmonicCheckbox)
        Me.Controls.Add(Me.Keylist)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.DescriptionText)
        Me.Controls.Add(Me.Rootckbox)
        Me.Controls.Add(Me.Clearbtn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddChord"
        Me.Text = "Manage Your Chords"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Fretboard.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
