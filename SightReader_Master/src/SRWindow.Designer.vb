Partial Class SRWindow
 Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SRWindow))
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Gatnormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.GatConcert = New System.Windows.Forms.ToolStripMenuItem()
        Me.BassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bass4String = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bass5String = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bass6String = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cleftop = New System.Windows.Forms.PictureBox()
        Me.Clefbottom = New System.Windows.Forms.PictureBox()
        Me.topkey = New System.Windows.Forms.PictureBox()
        Me.Bottomkey = New System.Windows.Forms.PictureBox()
        Me.timesig1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.timesig2 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SeeNoteNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.On2And4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoClickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowNoteNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SlashNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mute = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.pBpitch = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GuitarOrBassTransposedPitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConcertPitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bartime = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CurtainDrop = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CurtainLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurtainRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.SeeTheHelpForThisToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTheTipsOnSightreadingPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TempoLabel = New System.Windows.Forms.Label()
        Me.TempoTrackBar = New System.Windows.Forms.TrackBar()
        Me.Tempo = New System.Windows.Forms.Timer(Me.components)
        Me.Notetimer = New System.Windows.Forms.Timer(Me.components)
        Me.PlayBttn = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.FBPicturebox = New System.Windows.Forms.PictureBox()
        Me.Scalelabel = New System.Windows.Forms.Label()
        Me.ExtraTimer = New System.Windows.Forms.Timer(Me.components)
        Me.loop1 = New System.Windows.Forms.Label()
        Me.Loop2 = New System.Windows.Forms.Label()
        Me.ChordChartBttn = New System.Windows.Forms.Button()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Volpanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.notevol1 = New knob.UserControl1()
        Me.clickVol = New knob.UserControl1()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.keybox = New System.Windows.Forms.Label()
        Me.CurtainL = New System.Windows.Forms.PictureBox()
        Me.CurtainR = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clefbottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topkey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bottomkey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timesig1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timesig2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FBPicturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Volpanel.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurtainL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurtainR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.GuitarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Gatnormal, Me.GatConcert})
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
        'GatConcert
        '
        Me.GatConcert.Name = "GatConcert"
        Me.GatConcert.Size = New System.Drawing.Size(159, 22)
        Me.GatConcert.Text = "Concert Pitch"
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
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(143, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(476, 235)
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'cleftop
        '
        Me.cleftop.BackColor = System.Drawing.Color.White
        Me.cleftop.Image = My.Resources.Resources.trebleclef
        Me.cleftop.Location = New System.Drawing.Point(75, 136)
        Me.cleftop.Name = "cleftop"
        Me.cleftop.Size = New System.Drawing.Size(30, 98)
        Me.cleftop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cleftop.TabIndex = 54
        Me.cleftop.TabStop = False
        '
        'Clefbottom
        '
        Me.Clefbottom.BackColor = System.Drawing.Color.White
        Me.Clefbottom.Image = My.Resources.Resources.trebleclef
        Me.Clefbottom.Location = New System.Drawing.Point(75, 370)
        Me.Clefbottom.Name = "Clefbottom"
        Me.Clefbottom.Size = New System.Drawing.Size(30, 98)
        Me.Clefbottom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Clefbottom.TabIndex = 55
        Me.Clefbottom.TabStop = False
        '
        'topkey
        '
        Me.topkey.BackColor = System.Drawing.Color.White
        Me.topkey.Image = My.Resources.Resources.basssharps
        Me.topkey.Location = New System.Drawing.Point(127, 143)
        Me.topkey.Name = "topkey"
        Me.topkey.Size = New System.Drawing.Size(0, 91)
        Me.topkey.TabIndex = 56
        Me.topkey.TabStop = False
        '
        'Bottomkey
        '
        Me.Bottomkey.BackColor = System.Drawing.Color.White
        Me.Bottomkey.Image = My.Resources.Resources.trebsharps
        Me.Bottomkey.Location = New System.Drawing.Point(127, 377)
        Me.Bottomkey.Name = "Bottomkey"
        Me.Bottomkey.Size = New System.Drawing.Size(0, 91)
        Me.Bottomkey.TabIndex = 57
        Me.Bottomkey.TabStop = False
        '
        'timesig1
        '
        Me.timesig1.BackColor = System.Drawing.Color.White
        Me.timesig1.Location = New System.Drawing.Point(105, 136)
        Me.timesig1.Name = "timesig1"
        Me.timesig1.Size = New System.Drawing.Size(22, 98)
        Me.timesig1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.timesig1.TabIndex = 62
        Me.timesig1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(143, 288)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(476, 276)
        Me.PictureBox3.TabIndex = 64
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(619, 288)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(476, 276)
        Me.PictureBox4.TabIndex = 65
        Me.PictureBox4.TabStop = False
        '
        'timesig2
        '
        Me.timesig2.BackColor = System.Drawing.Color.White
        Me.timesig2.Location = New System.Drawing.Point(105, 370)
        Me.timesig2.Name = "timesig2"
        Me.timesig2.Size = New System.Drawing.Size(22, 98)
        Me.timesig2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.timesig2.TabIndex = 66
        Me.timesig2.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Black
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripTextBox2, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.Mute, Me.ToolStripSeparator2, Me.pBpitch, Me.ToolStripSeparator4, Me.Bartime, Me.ToolStripSeparator5, Me.CurtainDrop, Me.ToolStripButton5, Me.ToolStripLabel3, Me.ToolStripSeparator3, Me.ToolStripTextBox1, Me.ToolStripSeparator6, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1173, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 75
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripTextBox2.Text = "Options"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeeNoteNamesToolStripMenuItem, Me.On2And4ToolStripMenuItem, Me.NoClickToolStripMenuItem})
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripButton3.Text = "Click"
        '
        'SeeNoteNamesToolStripMenuItem
        '
        Me.SeeNoteNamesToolStripMenuItem.Checked = True
        Me.SeeNoteNamesToolStripMenuItem.CheckOnClick = True
        Me.SeeNoteNamesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SeeNoteNamesToolStripMenuItem.Name = "SeeNoteNamesToolStripMenuItem"
        Me.SeeNoteNamesToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SeeNoteNamesToolStripMenuItem.Text = "on all quarter Notes"
        '
        'On2And4ToolStripMenuItem
        '
        Me.On2And4ToolStripMenuItem.CheckOnClick = True
        Me.On2And4ToolStripMenuItem.Name = "On2And4ToolStripMenuItem"
        Me.On2And4ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.On2And4ToolStripMenuItem.Text = "On 2 and 4"
        '
        'NoClickToolStripMenuItem
        '
        Me.NoClickToolStripMenuItem.CheckOnClick = True
        Me.NoClickToolStripMenuItem.Name = "NoClickToolStripMenuItem"
        Me.NoClickToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.NoClickToolStripMenuItem.Text = "no click"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowNoteNamesToolStripMenuItem, Me.SlashNotesToolStripMenuItem})
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripLabel1.Text = "Note Options"
        '
        'ShowNoteNamesToolStripMenuItem
        '
        Me.ShowNoteNamesToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ShowNoteNamesToolStripMenuItem.CheckOnClick = True
        Me.ShowNoteNamesToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.ShowNoteNamesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ShowNoteNamesToolStripMenuItem.Name = "ShowNoteNamesToolStripMenuItem"
        Me.ShowNoteNamesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ShowNoteNamesToolStripMenuItem.Text = "Show Note Names"
        '
        'SlashNotesToolStripMenuItem
        '
        Me.SlashNotesToolStripMenuItem.CheckOnClick = True
        Me.SlashNotesToolStripMenuItem.Name = "SlashNotesToolStripMenuItem"
        Me.SlashNotesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SlashNotesToolStripMenuItem.Text = "Slash Notes"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Mute
        '
        Me.Mute.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Mute.ForeColor = System.Drawing.Color.Yellow
        Me.Mute.Image = CType(resources.GetObject("Mute.Image"), System.Drawing.Image)
        Me.Mute.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mute.Name = "Mute"
        Me.Mute.Size = New System.Drawing.Size(96, 22)
        Me.Mute.Text = "Music Notes On"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'pBpitch
        '
        Me.pBpitch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.pBpitch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuitarOrBassTransposedPitchToolStripMenuItem, Me.ConcertPitchToolStripMenuItem})
        Me.pBpitch.ForeColor = System.Drawing.Color.Yellow
        Me.pBpitch.Image = CType(resources.GetObject("pBpitch.Image"), System.Drawing.Image)
        Me.pBpitch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pBpitch.Name = "pBpitch"
        Me.pBpitch.Size = New System.Drawing.Size(97, 22)
        Me.pBpitch.Text = "Playback Pitch"
        '
        'GuitarOrBassTransposedPitchToolStripMenuItem
        '
        Me.GuitarOrBassTransposedPitchToolStripMenuItem.Checked = True
        Me.GuitarOrBassTransposedPitchToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GuitarOrBassTransposedPitchToolStripMenuItem.Name = "GuitarOrBassTransposedPitchToolStripMenuItem"
        Me.GuitarOrBassTransposedPitchToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.GuitarOrBassTransposedPitchToolStripMenuItem.Text = "Guitar or bass transposed pitch"
        '
        'ConcertPitchToolStripMenuItem
        '
        Me.ConcertPitchToolStripMenuItem.Name = "ConcertPitchToolStripMenuItem"
        Me.ConcertPitchToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.ConcertPitchToolStripMenuItem.Text = "Concert Pitch"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Bartime
        '
        Me.Bartime.BackColor = System.Drawing.Color.Black
        Me.Bartime.ForeColor = System.Drawing.Color.Yellow
        Me.Bartime.Items.AddRange(New Object() {"4/4 Time", "3/4 Time", "6/8 Time"})
        Me.Bartime.Name = "Bartime"
        Me.Bartime.Size = New System.Drawing.Size(95, 25)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'CurtainDrop
        '
        Me.CurtainDrop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CurtainDrop.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurtainLeft, Me.CurtainRight})
        Me.CurtainDrop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CurtainDrop.Image = CType(resources.GetObject("CurtainDrop.Image"), System.Drawing.Image)
        Me.CurtainDrop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CurtainDrop.Name = "CurtainDrop"
        Me.CurtainDrop.Size = New System.Drawing.Size(83, 22)
        Me.CurtainDrop.Text = "Look-ahead"
        '
        'CurtainLeft
        '
        Me.CurtainLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CurtainLeft.CheckOnClick = True
        Me.CurtainLeft.Name = "CurtainLeft"
        Me.CurtainLeft.Size = New System.Drawing.Size(167, 22)
        Me.CurtainLeft.Text = "Cover Left Stave"
        '
        'CurtainRight
        '
        Me.CurtainRight.CheckOnClick = True
        Me.CurtainRight.Name = "CurtainRight"
        Me.CurtainRight.Size = New System.Drawing.Size(167, 22)
        Me.CurtainRight.Text = "Cover Right Stave"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeeTheHelpForThisToolToolStripMenuItem, Me.SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem, Me.SeeTheTipsOnSightreadingPDFToolStripMenuItem})
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel3.Text = "Help"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(106, 22)
        Me.ToolStripTextBox1.Text = "Use ""L"" to loop Bar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(25, 22)
        Me.ToolStripLabel2.Text = "Exit"
        '
        'SeeTheHelpForThisToolToolStripMenuItem
        '
        Me.SeeTheHelpForThisToolToolStripMenuItem.Name = "SeeTheHelpForThisToolToolStripMenuItem"
        Me.SeeTheHelpForThisToolToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.SeeTheHelpForThisToolToolStripMenuItem.Text = "See the Help for This Tool"
        '
        'SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem
        '
        Me.SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem.Name = "SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem"
        Me.SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem.Text = "See the Help for the SightReader Options PDF"
        '
        'SeeTheTipsOnSightreadingPDFToolStripMenuItem
        '
        Me.SeeTheTipsOnSightreadingPDFToolStripMenuItem.Name = "SeeTheTipsOnSightreadingPDFToolStripMenuItem"
        Me.SeeTheTipsOnSightreadingPDFToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.SeeTheTipsOnSightreadingPDFToolStripMenuItem.Text = "See the Tips on Sight-reading PDF"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.srmet
        Me.PictureBox5.Location = New System.Drawing.Point(75, 597)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(143, 93)
        Me.PictureBox5.TabIndex = 80
        Me.PictureBox5.TabStop = False
        '
        'TempoLabel
        '
        Me.TempoLabel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TempoLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempoLabel.Location = New System.Drawing.Point(101, 638)
        Me.TempoLabel.Name = "TempoLabel"
        Me.TempoLabel.Size = New System.Drawing.Size(36, 18)
        Me.TempoLabel.TabIndex = 81
        Me.TempoLabel.Text = "60"
        Me.TempoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TempoTrackBar
        '
        Me.TempoTrackBar.AutoSize = False
        Me.TempoTrackBar.BackColor = System.Drawing.Color.GhostWhite
        Me.TempoTrackBar.Location = New System.Drawing.Point(82, 690)
        Me.TempoTrackBar.Maximum = 360
        Me.TempoTrackBar.Minimum = 10
        Me.TempoTrackBar.Name = "TempoTrackBar"
        Me.TempoTrackBar.Size = New System.Drawing.Size(125, 18)
        Me.TempoTrackBar.TabIndex = 105
        Me.TempoTrackBar.Value = 60
        '
        'PlayBttn
        '
        Me.PlayBttn.BackgroundImage = CType(resources.GetObject("PlayBttn.BackgroundImage"), System.Drawing.Image)
        Me.PlayBttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayBttn.Location = New System.Drawing.Point(289, 597)
        Me.PlayBttn.Name = "PlayBttn"
        Me.PlayBttn.Size = New System.Drawing.Size(59, 39)
        Me.PlayBttn.TabIndex = 106
        Me.PlayBttn.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Black
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.Location = New System.Drawing.Point(289, 642)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(59, 39)
        Me.Button10.TabIndex = 107
        Me.Button10.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(619, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(476, 235)
        Me.PictureBox2.TabIndex = 109
        Me.PictureBox2.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(75, 54)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(92, 234)
        Me.PictureBox6.TabIndex = 110
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(75, 288)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(92, 276)
        Me.PictureBox7.TabIndex = 111
        Me.PictureBox7.TabStop = False
        '
        'FBPicturebox
        '
        Me.FBPicturebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FBPicturebox.Image = CType(resources.GetObject("FBPicturebox.Image"), System.Drawing.Image)
        Me.FBPicturebox.Location = New System.Drawing.Point(507, 597)
        Me.FBPicturebox.Name = "FBPicturebox"
        Me.FBPicturebox.Size = New System.Drawing.Size(559, 106)
        Me.FBPicturebox.TabIndex = 112
        Me.FBPicturebox.TabStop = False
        '
        'Scalelabel
        '
        Me.Scalelabel.AutoSize = True
        Me.Scalelabel.BackColor = System.Drawing.Color.Yellow
        Me.Scalelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Scalelabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scalelabel.Location = New System.Drawing.Point(210, 687)
        Me.Scalelabel.Name = "Scalelabel"
        Me.Scalelabel.Size = New System.Drawing.Size(90, 18)
        Me.Scalelabel.TabIndex = 113
        Me.Scalelabel.Text = "No Scale Yet"
        '
        'loop1
        '
        Me.loop1.BackColor = System.Drawing.Color.White
        Me.loop1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loop1.Location = New System.Drawing.Point(332, 54)
        Me.loop1.Name = "loop1"
        Me.loop1.Size = New System.Drawing.Size(61, 15)
        Me.loop1.TabIndex = 114
        Me.loop1.Text = "LOOP"
        Me.loop1.Visible = False
        '
        'Loop2
        '
        Me.Loop2.BackColor = System.Drawing.Color.White
        Me.Loop2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Loop2.Location = New System.Drawing.Point(844, 54)
        Me.Loop2.Name = "Loop2"
        Me.Loop2.Size = New System.Drawing.Size(61, 15)
        Me.Loop2.TabIndex = 115
        Me.Loop2.Text = "LOOP"
        Me.Loop2.Visible = False
        '
        'ChordChartBttn
        '
        Me.ChordChartBttn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChordChartBttn.Location = New System.Drawing.Point(86, 580)
        Me.ChordChartBttn.Name = "ChordChartBttn"
        Me.ChordChartBttn.Size = New System.Drawing.Size(102, 22)
        Me.ChordChartBttn.TabIndex = 116
        Me.ChordChartBttn.Text = "Bass Play On"
        Me.ChordChartBttn.UseVisualStyleBackColor = True
        Me.ChordChartBttn.Visible = False
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripButton6.Text = "Register"
        Me.ToolStripButton6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton6.ToolTipText = "Register"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\da" & _
            "ta\GuitarFreakWorkstation.chm"
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.musicstand
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.Location = New System.Drawing.Point(75, 27)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(1034, 704)
        Me.PictureBox8.TabIndex = 122
        Me.PictureBox8.TabStop = False
        '
        'Volpanel
        '
        Me.Volpanel.BackgroundImage = My.Resources.Resources.volbackdrop
        Me.Volpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Volpanel.Controls.Add(Me.Label3)
        Me.Volpanel.Controls.Add(Me.Label1)
        Me.Volpanel.Controls.Add(Me.notevol1)
        Me.Volpanel.Controls.Add(Me.clickVol)
        Me.Volpanel.Location = New System.Drawing.Point(356, 597)
        Me.Volpanel.Name = "Volpanel"
        Me.Volpanel.Size = New System.Drawing.Size(145, 84)
        Me.Volpanel.TabIndex = 123
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(80, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Note Vol"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "Click Vol"
        '
        'notevol1
        '
        Me.notevol1.BackColor = System.Drawing.Color.Transparent
        Me.notevol1.cur_ang = 315
        Me.notevol1.haslimits = True
        Me.notevol1.islocked = False
        Me.notevol1.labeler = True
        Me.notevol1.level = 10
        Me.notevol1.Location = New System.Drawing.Point(74, 5)
        Me.notevol1.max_ang = 315
        Me.notevol1.min_ang = 0
        Me.notevol1.myscale = "0.4"
        Me.notevol1.Name = "notevol1"
        Me.notevol1.Size = New System.Drawing.Size(60, 60)
        Me.notevol1.TabIndex = 122
        '
        'clickVol
        '
        Me.clickVol.BackColor = System.Drawing.Color.Transparent
        Me.clickVol.cur_ang = 315
        Me.clickVol.haslimits = True
        Me.clickVol.islocked = False
        Me.clickVol.labeler = True
        Me.clickVol.level = 10
        Me.clickVol.Location = New System.Drawing.Point(10, 5)
        Me.clickVol.max_ang = 315
        Me.clickVol.min_ang = 0
        Me.clickVol.myscale = "0.4"
        Me.clickVol.Name = "clickVol"
        Me.clickVol.Size = New System.Drawing.Size(60, 60)
        Me.clickVol.TabIndex = 121
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.Stavebottom
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox9.Location = New System.Drawing.Point(75, 707)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(1033, 55)
        Me.PictureBox9.TabIndex = 124
        Me.PictureBox9.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(359, 681)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 24)
        Me.Button1.TabIndex = 125
        Me.Button1.Text = "Options Control"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'keybox
        '
        Me.keybox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.keybox.Font = New System.Drawing.Font("Freak", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keybox.Location = New System.Drawing.Point(230, 597)
        Me.keybox.Name = "keybox"
        Me.keybox.Size = New System.Drawing.Size(53, 39)
        Me.keybox.TabIndex = 126
        Me.keybox.Text = "C"
        Me.keybox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurtainL
        '
        Me.CurtainL.BackColor = System.Drawing.Color.White
        Me.CurtainL.BackgroundImage = My.Resources.Resources.theatre_curtain
        Me.CurtainL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CurtainL.Location = New System.Drawing.Point(1078, 33)
        Me.CurtainL.Name = "CurtainL"
        Me.CurtainL.Size = New System.Drawing.Size(22, 22)
        Me.CurtainL.TabIndex = 127
        Me.CurtainL.TabStop = False
        Me.CurtainL.Visible = False
        '
        'CurtainR
        '
        Me.CurtainR.BackColor = System.Drawing.Color.White
        Me.CurtainR.BackgroundImage = My.Resources.Resources.theatre_curtain
        Me.CurtainR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CurtainR.Location = New System.Drawing.Point(1078, 61)
        Me.CurtainR.Name = "CurtainR"
        Me.CurtainR.Size = New System.Drawing.Size(22, 22)
        Me.CurtainR.TabIndex = 128
        Me.CurtainR.TabStop = False
        Me.CurtainR.Visible = False
        '
        'SRWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 762)
        Me.Controls.Add(Me.CurtainR)
        Me.Controls.Add(Me.CurtainL)
        Me.Controls.Add(Me.TempoLabel)
        Me.Controls.Add(Me.keybox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Volpanel)
        Me.Controls.Add(Me.ChordChartBttn)
        Me.Controls.Add(Me.Loop2)
        Me.Controls.Add(Me.loop1)
        Me.Controls.Add(Me.Scalelabel)
        Me.Controls.Add(Me.FBPicturebox)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.PlayBttn)
        Me.Controls.Add(Me.TempoTrackBar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.timesig2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.timesig1)
        Me.Controls.Add(Me.Bottomkey)
        Me.Controls.Add(Me.topkey)
        Me.Controls.Add(Me.cleftop)
        Me.Controls.Add(Me.Clefbottom)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SRWindow"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "SightReader Master Extreme"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cleftop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Clefbottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topkey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bottomkey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timesig1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timesig2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FBPicturebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Volpanel.ResumeLayout(False)
        Me.Volpanel.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurtainL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurtainR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
