Partial Class TheoryTesting
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TheoryTesting))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Intervalstaff = New System.Windows.Forms.PictureBox()
        Me.cleftop = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TestingOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusicalNoteRecognitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntervalRecognitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DegreesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrebleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnharmonicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InforrmationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecallFactorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecognizeOnTheStaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildFromTheChooseboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LearnGuideTones3And7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTheHelpForThisToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.testlabel = New System.Windows.Forms.Label()
        Me.testbttn = New System.Windows.Forms.Button()
        Me.PlaynoteCB = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Namer = New System.Windows.Forms.TextBox()
        Me.SavedBox = New System.Windows.Forms.ListBox()
        Me.Savebttn = New System.Windows.Forms.Button()
        Me.deletebttn = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.populatebttn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chooserListBox = New System.Windows.Forms.CheckedListBox()
        Me.Choicelistbox = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.answer1gb = New System.Windows.Forms.GroupBox()
        Me.submitbttn = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ans1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.wipebttn = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Intervalstaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.answer1gb.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.topgrey
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox5.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1264, 64)
        Me.PictureBox5.TabIndex = 140
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.bottomframe
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 600)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1264, 76)
        Me.PictureBox1.TabIndex = 144
        Me.PictureBox1.TabStop = False
        '
        'Intervalstaff
        '
        Me.Intervalstaff.BackColor = System.Drawing.Color.White
        Me.Intervalstaff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Intervalstaff.Image = CType(resources.GetObject("Intervalstaff.Image"), System.Drawing.Image)
        Me.Intervalstaff.InitialImage = CType(resources.GetObject("Intervalstaff.InitialImage"), System.Drawing.Image)
        Me.Intervalstaff.Location = New System.Drawing.Point(128, 105)
        Me.Intervalstaff.Name = "Intervalstaff"
        Me.Intervalstaff.Size = New System.Drawing.Size(437, 235)
        Me.Intervalstaff.TabIndex = 145
        Me.Intervalstaff.TabStop = False
        '
        'cleftop
        '
        Me.cleftop.BackColor = System.Drawing.Color.White
        Me.cleftop.Image = My.Resources.Resources.trebleclef
        Me.cleftop.Location = New System.Drawing.Point(128, 187)
        Me.cleftop.Name = "cleftop"
        Me.cleftop.Size = New System.Drawing.Size(30, 98)
        Me.cleftop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cleftop.TabIndex = 146
        Me.cleftop.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestingOnToolStripMenuItem, Me.WithToolStripMenuItem, Me.CleffToolStripMenuItem, Me.EnharmonicToolStripMenuItem, Me.ToolStripMenuItem1, Me.InforrmationToolStripMenuItem, Me.RecallFactorToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 147
        Me.MenuStrip1.Text = "Testing on -"
        '
        'TestingOnToolStripMenuItem
        '
        Me.TestingOnToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChordsToolStripMenuItem, Me.ScalesToolStripMenuItem, Me.MusicalNoteRecognitionToolStripMenuItem, Me.IntervalRecognitionToolStripMenuItem})
        Me.TestingOnToolStripMenuItem.Name = "TestingOnToolStripMenuItem"
        Me.TestingOnToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.TestingOnToolStripMenuItem.Text = "Test Type"
        '
        'ChordsToolStripMenuItem
        '
        Me.ChordsToolStripMenuItem.Checked = True
        Me.ChordsToolStripMenuItem.CheckOnClick = True
        Me.ChordsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChordsToolStripMenuItem.Name = "ChordsToolStripMenuItem"
        Me.ChordsToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ChordsToolStripMenuItem.Text = "Chords"
        '
        'ScalesToolStripMenuItem
        '
        Me.ScalesToolStripMenuItem.CheckOnClick = True
        Me.ScalesToolStripMenuItem.Name = "ScalesToolStripMenuItem"
        Me.ScalesToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ScalesToolStripMenuItem.Text = "Scales"
        '
        'MusicalNoteRecognitionToolStripMenuItem
        '
        Me.MusicalNoteRecognitionToolStripMenuItem.CheckOnClick = True
        Me.MusicalNoteRecognitionToolStripMenuItem.Name = "MusicalNoteRecognitionToolStripMenuItem"
        Me.MusicalNoteRecognitionToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.MusicalNoteRecognitionToolStripMenuItem.Text = "Musical Note recognition"
        '
        'IntervalRecognitionToolStripMenuItem
        '
        Me.IntervalRecognitionToolStripMenuItem.Name = "IntervalRecognitionToolStripMenuItem"
        Me.IntervalRecognitionToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.IntervalRecognitionToolStripMenuItem.Text = "Interval recognition"
        Me.IntervalRecognitionToolStripMenuItem.Visible = False
        '
        'WithToolStripMenuItem
        '
        Me.WithToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NotesToolStripMenuItem, Me.DegreesToolStripMenuItem})
        Me.WithToolStripMenuItem.Name = "WithToolStripMenuItem"
        Me.WithToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.WithToolStripMenuItem.Text = "With"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.Checked = True
        Me.NotesToolStripMenuItem.CheckOnClick = True
        Me.NotesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'DegreesToolStripMenuItem
        '
        Me.DegreesToolStripMenuItem.CheckOnClick = True
        Me.DegreesToolStripMenuItem.Name = "DegreesToolStripMenuItem"
        Me.DegreesToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DegreesToolStripMenuItem.Text = "Degrees"
        '
        'CleffToolStripMenuItem
        '
        Me.CleffToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrebleToolStripMenuItem, Me.BassToolStripMenuItem})
        Me.CleffToolStripMenuItem.Name = "CleffToolStripMenuItem"
        Me.CleffToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.CleffToolStripMenuItem.Text = "Cleff"
        '
        'TrebleToolStripMenuItem
        '
        Me.TrebleToolStripMenuItem.Checked = True
        Me.TrebleToolStripMenuItem.CheckOnClick = True
        Me.TrebleToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TrebleToolStripMenuItem.Name = "TrebleToolStripMenuItem"
        Me.TrebleToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.TrebleToolStripMenuItem.Text = "Treble"
        '
        'BassToolStripMenuItem
        '
        Me.BassToolStripMenuItem.CheckOnClick = True
        Me.BassToolStripMenuItem.Name = "BassToolStripMenuItem"
        Me.BassToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.BassToolStripMenuItem.Text = "Bass"
        '
        'EnharmonicToolStripMenuItem
        '
        Me.EnharmonicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoDoubleSharpsOrFlatsToolStripMenuItem, Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem})
        Me.EnharmonicToolStripMenuItem.Name = "EnharmonicToolStripMenuItem"
        Me.EnharmonicToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.EnharmonicToolStripMenuItem.Text = "Enharmonic"
        '
        'NoDoubleSharpsOrFlatsToolStripMenuItem
        '
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.CheckOnClick = True
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.Name = "NoDoubleSharpsOrFlatsToolStripMenuItem"
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.NoDoubleSharpsOrFlatsToolStripMenuItem.Text = "No Double Sharps or Double Flats"
        '
        'IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem
        '
        Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.CheckOnClick = True
        Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Name = "IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem"
        Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Text = "Include Double Sharps and Double Flats"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'InforrmationToolStripMenuItem
        '
        Me.InforrmationToolStripMenuItem.Name = "InforrmationToolStripMenuItem"
        Me.InforrmationToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.InforrmationToolStripMenuItem.Text = "Information"
        Me.InforrmationToolStripMenuItem.Visible = False
        '
        'RecallFactorToolStripMenuItem
        '
        Me.RecallFactorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecognizeOnTheStaveToolStripMenuItem, Me.BuildFromTheChooseboxToolStripMenuItem, Me.LearnGuideTones3And7ToolStripMenuItem})
        Me.RecallFactorToolStripMenuItem.Name = "RecallFactorToolStripMenuItem"
        Me.RecallFactorToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.RecallFactorToolStripMenuItem.Text = "Recall Factor"
        '
        'RecognizeOnTheStaveToolStripMenuItem
        '
        Me.RecognizeOnTheStaveToolStripMenuItem.Checked = True
        Me.RecognizeOnTheStaveToolStripMenuItem.CheckOnClick = True
        Me.RecognizeOnTheStaveToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RecognizeOnTheStaveToolStripMenuItem.Name = "RecognizeOnTheStaveToolStripMenuItem"
        Me.RecognizeOnTheStaveToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.RecognizeOnTheStaveToolStripMenuItem.Text = "recognize on the stave"
        '
        'BuildFromTheChooseboxToolStripMenuItem
        '
        Me.BuildFromTheChooseboxToolStripMenuItem.CheckOnClick = True
        Me.BuildFromTheChooseboxToolStripMenuItem.Name = "BuildFromTheChooseboxToolStripMenuItem"
        Me.BuildFromTheChooseboxToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.BuildFromTheChooseboxToolStripMenuItem.Text = "Build from the choosebox"
        '
        'LearnGuideTones3And7ToolStripMenuItem
        '
        Me.LearnGuideTones3And7ToolStripMenuItem.CheckOnClick = True
        Me.LearnGuideTones3And7ToolStripMenuItem.Name = "LearnGuideTones3And7ToolStripMenuItem"
        Me.LearnGuideTones3And7ToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.LearnGuideTones3And7ToolStripMenuItem.Text = "Learn Guide Tones (3 and 7)"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeeTheHelpForThisToolToolStripMenuItem, Me.SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'SeeTheHelpForThisToolToolStripMenuItem
        '
        Me.SeeTheHelpForThisToolToolStripMenuItem.Name = "SeeTheHelpForThisToolToolStripMenuItem"
        Me.SeeTheHelpForThisToolToolStripMenuItem.Size = New System.Drawing.Size(345, 22)
        Me.SeeTheHelpForThisToolToolStripMenuItem.Text = "See the Help for this tool"
        '
        'SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem
        '
        Me.SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem.Name = "SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem"
        Me.SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem.Size = New System.Drawing.Size(345, 22)
        Me.SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem.Text = "See the whole Help file for Guitar Freak Workstation"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.lgrey
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox4.Location = New System.Drawing.Point(1202, 88)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(62, 512)
        Me.PictureBox4.TabIndex = 148
        Me.PictureBox4.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.leftgrey
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox8.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(63, 512)
        Me.PictureBox8.TabIndex = 149
        Me.PictureBox8.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(84, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 64)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Root Note Choice"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BackColor = System.Drawing.Color.Black
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Font = New System.Drawing.Font("Nom", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.ForeColor = System.Drawing.Color.Yellow
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "A", "B", "Cb", "Db", "Eb", "Fb", "Gb", "Ab", "Bb", "C#", "D#", "E#", "F#", "G#", "A#", "B#"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(8, 23)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(75, 220)
        Me.CheckedListBox1.TabIndex = 165
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button46)
        Me.GroupBox1.Controls.Add(Me.Button47)
        Me.GroupBox1.Controls.Add(Me.Button48)
        Me.GroupBox1.Controls.Add(Me.Button43)
        Me.GroupBox1.Controls.Add(Me.Button44)
        Me.GroupBox1.Controls.Add(Me.Button45)
        Me.GroupBox1.Controls.Add(Me.Button38)
        Me.GroupBox1.Controls.Add(Me.Button41)
        Me.GroupBox1.Controls.Add(Me.Button42)
        Me.GroupBox1.Controls.Add(Me.Button39)
        Me.GroupBox1.Controls.Add(Me.Button40)
        Me.GroupBox1.Controls.Add(Me.Button35)
        Me.GroupBox1.Controls.Add(Me.Button36)
        Me.GroupBox1.Controls.Add(Me.Button37)
        Me.GroupBox1.Controls.Add(Me.Button32)
        Me.GroupBox1.Controls.Add(Me.Button33)
        Me.GroupBox1.Controls.Add(Me.Button34)
        Me.GroupBox1.Controls.Add(Me.Button29)
        Me.GroupBox1.Controls.Add(Me.Button30)
        Me.GroupBox1.Controls.Add(Me.Button31)
        Me.GroupBox1.Controls.Add(Me.Button26)
        Me.GroupBox1.Controls.Add(Me.Button27)
        Me.GroupBox1.Controls.Add(Me.Button28)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.Button25)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Button21)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(129, 519)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(758, 114)
        Me.GroupBox1.TabIndex = 165
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose box"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(71, 73)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(54, 30)
        Me.Button3.TabIndex = 35
        Me.Button3.Text = "Db"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button46.Location = New System.Drawing.Point(692, 73)
        Me.Button46.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(54, 30)
        Me.Button46.TabIndex = 34
        Me.Button46.Text = "Ax"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.Location = New System.Drawing.Point(692, 43)
        Me.Button47.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(54, 30)
        Me.Button47.TabIndex = 33
        Me.Button47.Text = "Cb"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.Location = New System.Drawing.Point(692, 13)
        Me.Button48.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(54, 30)
        Me.Button48.TabIndex = 32
        Me.Button48.Text = "B"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(630, 73)
        Me.Button43.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(54, 30)
        Me.Button43.TabIndex = 31
        Me.Button43.Text = "C^"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(630, 43)
        Me.Button44.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(54, 30)
        Me.Button44.TabIndex = 30
        Me.Button44.Text = "A#"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.Location = New System.Drawing.Point(630, 13)
        Me.Button45.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(54, 30)
        Me.Button45.TabIndex = 29
        Me.Button45.Text = "Bb"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(568, 73)
        Me.Button38.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(54, 30)
        Me.Button38.TabIndex = 28
        Me.Button38.Text = "B^"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(568, 43)
        Me.Button41.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(54, 30)
        Me.Button41.TabIndex = 27
        Me.Button41.Text = "Gx"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(568, 13)
        Me.Button42.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(54, 30)
        Me.Button42.TabIndex = 26
        Me.Button42.Text = "A"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(506, 43)
        Me.Button39.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(54, 30)
        Me.Button39.TabIndex = 25
        Me.Button39.Text = "Ab"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(506, 13)
        Me.Button40.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(54, 30)
        Me.Button40.TabIndex = 24
        Me.Button40.Text = "G#"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(444, 73)
        Me.Button35.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(54, 30)
        Me.Button35.TabIndex = 23
        Me.Button35.Text = "A^"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(444, 43)
        Me.Button36.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(54, 30)
        Me.Button36.TabIndex = 22
        Me.Button36.Text = "Fx"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.Location = New System.Drawing.Point(444, 13)
        Me.Button37.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(54, 30)
        Me.Button37.TabIndex = 21
        Me.Button37.Text = "G"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(382, 73)
        Me.Button32.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(54, 30)
        Me.Button32.TabIndex = 20
        Me.Button32.Text = "Ex"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(382, 43)
        Me.Button33.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(54, 30)
        Me.Button33.TabIndex = 19
        Me.Button33.Text = "Gb"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(382, 13)
        Me.Button34.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(54, 30)
        Me.Button34.TabIndex = 18
        Me.Button34.Text = "F#"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(320, 73)
        Me.Button29.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(54, 30)
        Me.Button29.TabIndex = 17
        Me.Button29.Text = "G^"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(320, 43)
        Me.Button30.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(54, 30)
        Me.Button30.TabIndex = 16
        Me.Button30.Text = "E#"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(320, 13)
        Me.Button31.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(54, 30)
        Me.Button31.TabIndex = 15
        Me.Button31.Text = "F"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(258, 73)
        Me.Button26.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(54, 30)
        Me.Button26.TabIndex = 14
        Me.Button26.Text = "Dx"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(258, 43)
        Me.Button27.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(54, 30)
        Me.Button27.TabIndex = 13
        Me.Button27.Text = "Fb"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(258, 13)
        Me.Button28.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(54, 30)
        Me.Button28.TabIndex = 12
        Me.Button28.Text = "E"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(196, 73)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(54, 30)
        Me.Button23.TabIndex = 11
        Me.Button23.Text = "F^"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(196, 43)
        Me.Button24.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(54, 30)
        Me.Button24.TabIndex = 10
        Me.Button24.Text = "Eb"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(196, 13)
        Me.Button25.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(54, 30)
        Me.Button25.TabIndex = 9
        Me.Button25.Text = "D#"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(133, 73)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(54, 30)
        Me.Button18.TabIndex = 8
        Me.Button18.Text = "E^"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(133, 43)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(54, 30)
        Me.Button21.TabIndex = 7
        Me.Button21.Text = "Cx"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(133, 13)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(54, 30)
        Me.Button22.TabIndex = 6
        Me.Button22.Text = "D"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(70, 43)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(54, 30)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = "Db"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(70, 13)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(54, 30)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "C#"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(8, 73)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(54, 30)
        Me.Button17.TabIndex = 3
        Me.Button17.Text = "D^"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(8, 43)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(54, 30)
        Me.Button16.TabIndex = 2
        Me.Button16.Text = "B#"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Freak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(8, 13)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(54, 30)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "C"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'testlabel
        '
        Me.testlabel.BackColor = System.Drawing.Color.Transparent
        Me.testlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.testlabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testlabel.Location = New System.Drawing.Point(136, 383)
        Me.testlabel.Name = "testlabel"
        Me.testlabel.Size = New System.Drawing.Size(414, 57)
        Me.testlabel.TabIndex = 168
        Me.testlabel.Text = "Test Waiting"
        Me.testlabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'testbttn
        '
        Me.testbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testbttn.Location = New System.Drawing.Point(288, 346)
        Me.testbttn.Name = "testbttn"
        Me.testbttn.Size = New System.Drawing.Size(91, 34)
        Me.testbttn.TabIndex = 169
        Me.testbttn.Text = "Test Me"
        Me.testbttn.UseVisualStyleBackColor = True
        '
        'PlaynoteCB
        '
        Me.PlaynoteCB.AutoSize = True
        Me.PlaynoteCB.BackColor = System.Drawing.Color.Transparent
        Me.PlaynoteCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlaynoteCB.Location = New System.Drawing.Point(478, 346)
        Me.PlaynoteCB.Name = "PlaynoteCB"
        Me.PlaynoteCB.Size = New System.Drawing.Size(86, 20)
        Me.PlaynoteCB.TabIndex = 170
        Me.PlaynoteCB.Text = "Play Note"
        Me.PlaynoteCB.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 16)
        Me.Label2.TabIndex = 178
        Me.Label2.Text = "Name of your Test"
        '
        'Namer
        '
        Me.Namer.BackColor = System.Drawing.Color.Black
        Me.Namer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Namer.ForeColor = System.Drawing.Color.Yellow
        Me.Namer.Location = New System.Drawing.Point(7, 267)
        Me.Namer.Name = "Namer"
        Me.Namer.Size = New System.Drawing.Size(228, 22)
        Me.Namer.TabIndex = 177
        '
        'SavedBox
        '
        Me.SavedBox.BackColor = System.Drawing.Color.Black
        Me.SavedBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavedBox.ForeColor = System.Drawing.Color.Yellow
        Me.SavedBox.FormattingEnabled = True
        Me.SavedBox.ItemHeight = 16
        Me.SavedBox.Location = New System.Drawing.Point(8, 288)
        Me.SavedBox.Name = "SavedBox"
        Me.SavedBox.Size = New System.Drawing.Size(231, 116)
        Me.SavedBox.TabIndex = 176
        '
        'Savebttn
        '
        Me.Savebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Savebttn.Location = New System.Drawing.Point(251, 358)
        Me.Savebttn.Name = "Savebttn"
        Me.Savebttn.Size = New System.Drawing.Size(65, 22)
        Me.Savebttn.TabIndex = 175
        Me.Savebttn.Text = "Save Test"
        Me.Savebttn.UseVisualStyleBackColor = True
        '
        'deletebttn
        '
        Me.deletebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebttn.Location = New System.Drawing.Point(251, 382)
        Me.deletebttn.Name = "deletebttn"
        Me.deletebttn.Size = New System.Drawing.Size(65, 22)
        Me.deletebttn.TabIndex = 174
        Me.deletebttn.Text = "Delete Test"
        Me.deletebttn.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Savebttn)
        Me.Panel1.Controls.Add(Me.deletebttn)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Namer)
        Me.Panel1.Controls.Add(Me.populatebttn)
        Me.Panel1.Controls.Add(Me.SavedBox)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.chooserListBox)
        Me.Panel1.Controls.Add(Me.Choicelistbox)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CheckedListBox1)
        Me.Panel1.Location = New System.Drawing.Point(573, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(599, 419)
        Me.Panel1.TabIndex = 180
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(525, 306)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 46)
        Me.Button2.TabIndex = 184
        Me.Button2.Text = "Select All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(421, 305)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 48)
        Me.Button1.TabIndex = 183
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'populatebttn
        '
        Me.populatebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.populatebttn.Location = New System.Drawing.Point(251, 305)
        Me.populatebttn.Name = "populatebttn"
        Me.populatebttn.Size = New System.Drawing.Size(164, 48)
        Me.populatebttn.TabIndex = 182
        Me.populatebttn.Text = "Clear Box and Import your choices"
        Me.populatebttn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(415, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 23)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "Choice (click and select to add)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(275, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.TabIndex = 179
        Me.Label4.Text = "Testing on"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chooserListBox
        '
        Me.chooserListBox.BackColor = System.Drawing.Color.Black
        Me.chooserListBox.CheckOnClick = True
        Me.chooserListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chooserListBox.ForeColor = System.Drawing.Color.Yellow
        Me.chooserListBox.FormattingEnabled = True
        Me.chooserListBox.Location = New System.Drawing.Point(419, 23)
        Me.chooserListBox.Name = "chooserListBox"
        Me.chooserListBox.Size = New System.Drawing.Size(177, 274)
        Me.chooserListBox.TabIndex = 178
        '
        'Choicelistbox
        '
        Me.Choicelistbox.BackColor = System.Drawing.Color.Black
        Me.Choicelistbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choicelistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Choicelistbox.FormattingEnabled = True
        Me.Choicelistbox.ItemHeight = 16
        Me.Choicelistbox.Location = New System.Drawing.Point(248, 23)
        Me.Choicelistbox.Name = "Choicelistbox"
        Me.Choicelistbox.Size = New System.Drawing.Size(165, 276)
        Me.Choicelistbox.TabIndex = 177
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(402, 358)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(70, 22)
        Me.TextBox1.TabIndex = 181
        Me.TextBox1.Visible = False
        '
        'answer1gb
        '
        Me.answer1gb.BackColor = System.Drawing.Color.Transparent
        Me.answer1gb.Controls.Add(Me.submitbttn)
        Me.answer1gb.Controls.Add(Me.Label6)
        Me.answer1gb.Controls.Add(Me.Label5)
        Me.answer1gb.Location = New System.Drawing.Point(136, 478)
        Me.answer1gb.Name = "answer1gb"
        Me.answer1gb.Size = New System.Drawing.Size(439, 41)
        Me.answer1gb.TabIndex = 182
        Me.answer1gb.TabStop = False
        Me.answer1gb.Text = "Your Answer"
        '
        'submitbttn
        '
        Me.submitbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submitbttn.Location = New System.Drawing.Point(359, 6)
        Me.submitbttn.Name = "submitbttn"
        Me.submitbttn.Size = New System.Drawing.Size(55, 32)
        Me.submitbttn.TabIndex = 2
        Me.submitbttn.Text = "submit"
        Me.submitbttn.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 24)
        Me.Label6.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.ans1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.wipebttn)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(136, 446)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(439, 32)
        Me.FlowLayoutPanel1.TabIndex = 183
        '
        'ans1
        '
        Me.ans1.AutoSize = True
        Me.ans1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans1.Location = New System.Drawing.Point(3, 8)
        Me.ans1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.ans1.Name = "ans1"
        Me.ans1.Size = New System.Drawing.Size(25, 21)
        Me.ans1.TabIndex = 0
        Me.ans1.Text = "C"
        Me.ans1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(34, 8)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 21)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "C"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(65, 8)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 21)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(96, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 21)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "C"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(127, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 21)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "C"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(158, 8)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 21)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "C"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(189, 8)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 21)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "C"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(220, 8)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 21)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "C"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(251, 8)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 21)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "C"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(282, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 21)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "C"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(313, 8)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 21)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "C"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(344, 8)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 21)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "C"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wipebttn
        '
        Me.wipebttn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.wipebttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wipebttn.Location = New System.Drawing.Point(375, 3)
        Me.wipebttn.Name = "wipebttn"
        Me.wipebttn.Size = New System.Drawing.Size(53, 28)
        Me.wipebttn.TabIndex = 12
        Me.wipebttn.Text = "wipe"
        Me.wipebttn.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(137, 411)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(413, 29)
        Me.FlowLayoutPanel2.TabIndex = 184
        Me.FlowLayoutPanel2.Visible = False
        '
        'TheoryTesting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 676)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.answer1gb)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PlaynoteCB)
        Me.Controls.Add(Me.testbttn)
        Me.Controls.Add(Me.testlabel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.cleftop)
        Me.Controls.Add(Me.Intervalstaff)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TheoryTesting"
        Me.Text = "TheoryTesting"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Intervalstaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.answer1gb.ResumeLayout(False)
        Me.answer1gb.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
