Partial Class QuickChords
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QuickChords))
        Me.Play_button = New System.Windows.Forms.Button()
        Me.ChordNametextbox = New System.Windows.Forms.TextBox()
        Me.Keylist = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.MainPicture = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Chordslistbox = New System.Windows.Forms.ComboBox()
        Me.chordplaybttn = New System.Windows.Forms.ComboBox()
        Me.ScaleNametextbox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ScalestoChordButton = New System.Windows.Forms.Button()
        Me.ScalestoChordsCombo = New System.Windows.Forms.ComboBox()
        Me.ChordstoScalesCombo = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Fretter = New System.Windows.Forms.Label()
        Me.info1 = New System.Windows.Forms.Label()
        Me.chordmusicbttn = New System.Windows.Forms.Button()
        Me.Scaleplaybttn = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcousticSteelStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JazzGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverdrivenGuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HearTheChordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SlowStrumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickStrumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMetronomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaunchQuickNeckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintChordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RootToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChordToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScaleNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChordToneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuideNoteChordToneForMinorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QChordsProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.Notespeed_list = New System.Windows.Forms.ListBox()
        Me.Tempo_label = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TempoTrackBar = New System.Windows.Forms.TrackBar()
        Me.Stop_button = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Description = New System.Windows.Forms.Label()
        Me.Camerabttn = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintWin = New System.Windows.Forms.PrintDialog()
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog()
        Me.ChPlBox = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.transTrackBar = New System.Windows.Forms.TrackBar()
        Me.translabel = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.transTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Play_button
        '
        Me.Play_button.Image = My.Resources.Resources.playbutton
        Me.Play_button.Location = New System.Drawing.Point(316, 413)
        Me.Play_button.Name = "Play_button"
        Me.Play_button.Size = New System.Drawing.Size(62, 46)
        Me.Play_button.TabIndex = 14
        Me.Play_button.UseVisualStyleBackColor = True
        '
        'ChordNametextbox
        '
        Me.ChordNametextbox.BackColor = System.Drawing.Color.Black
        Me.ChordNametextbox.Font = New System.Drawing.Font("Freak", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChordNametextbox.ForeColor = System.Drawing.Color.Yellow
        Me.ChordNametextbox.Location = New System.Drawing.Point(201, 109)
        Me.ChordNametextbox.Name = "ChordNametextbox"
        Me.ChordNametextbox.Size = New System.Drawing.Size(255, 30)
        Me.ChordNametextbox.TabIndex = 97
        Me.ChordNametextbox.Text = "Major Chord"
        '
        'Keylist
        '
        Me.Keylist.BackColor = System.Drawing.Color.Black
        Me.Keylist.Font = New System.Drawing.Font("Nom", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Keylist.ForeColor = System.Drawing.Color.Yellow
        Me.Keylist.FormattingEnabled = True
        Me.Keylist.Location = New System.Drawing.Point(132, 106)
        Me.Keylist.Name = "Keylist"
        Me.Keylist.Size = New System.Drawing.Size(63, 35)
        Me.Keylist.TabIndex = 96
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(534, 106)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(667, 106)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 122)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 99
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(800, 106)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 100
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(933, 106)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(85, 122)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 101
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1066, 106)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 102
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(534, 234)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(82, 122)
        Me.PictureBox6.TabIndex = 103
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(667, 234)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 104
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(800, 234)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 105
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(534, 364)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(82, 122)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 106
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(667, 364)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 107
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(800, 364)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 108
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(534, 494)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(82, 122)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 109
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(667, 494)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(84, 122)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 110
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(800, 494)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(85, 122)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 111
        Me.PictureBox14.TabStop = False
        '
        'MainPicture
        '
        Me.MainPicture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainPicture.Location = New System.Drawing.Point(316, 229)
        Me.MainPicture.Name = "MainPicture"
        Me.MainPicture.Size = New System.Drawing.Size(141, 179)
        Me.MainPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MainPicture.TabIndex = 112
        Me.MainPicture.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(933, 494)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(83, 122)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 116
        Me.PictureBox15.TabStop = False
        '
        'Chordslistbox
        '
        Me.Chordslistbox.BackColor = System.Drawing.Color.Black
        Me.Chordslistbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chordslistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Chordslistbox.FormattingEnabled = True
        Me.Chordslistbox.Location = New System.Drawing.Point(126, 500)
        Me.Chordslistbox.Name = "Chordslistbox"
        Me.Chordslistbox.Size = New System.Drawing.Size(207, 24)
        Me.Chordslistbox.TabIndex = 117
        '
        'chordplaybttn
        '
        Me.chordplaybttn.BackColor = System.Drawing.Color.Black
        Me.chordplaybttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chordplaybttn.ForeColor = System.Drawing.Color.Yellow
        Me.chordplaybttn.FormattingEnabled = True
        Me.chordplaybttn.Location = New System.Drawing.Point(344, 500)
        Me.chordplaybttn.Name = "chordplaybttn"
        Me.chordplaybttn.Size = New System.Drawing.Size(187, 24)
        Me.chordplaybttn.TabIndex = 118
        '
        'ScaleNametextbox
        '
        Me.ScaleNametextbox.BackColor = System.Drawing.Color.Black
        Me.ScaleNametextbox.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleNametextbox.ForeColor = System.Drawing.Color.Yellow
        Me.ScaleNametextbox.Location = New System.Drawing.Point(201, 147)
        Me.ScaleNametextbox.Name = "ScaleNametextbox"
        Me.ScaleNametextbox.Size = New System.Drawing.Size(255, 32)
        Me.ScaleNametextbox.TabIndex = 119
        Me.ScaleNametextbox.Text = "Major Scale"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(509, 147)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 16)
        Me.Label15.TabIndex = 123
        Me.Label15.Text = "8"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(647, 108)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 16)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "5"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(775, 147)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 16)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "8"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(908, 185)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 16)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "10"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1041, 149)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 16)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "8"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(509, 238)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 16)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "10"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(642, 297)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 16)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "10"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(775, 238)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 16)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "10"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(509, 387)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 16)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(642, 410)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 16)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "13"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(775, 388)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 16)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(509, 539)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 16)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(642, 519)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 16)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(775, 539)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(22, 16)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(908, 534)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 16)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "3"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ScalestoChordButton
        '
        Me.ScalestoChordButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScalestoChordButton.Location = New System.Drawing.Point(126, 526)
        Me.ScalestoChordButton.Name = "ScalestoChordButton"
        Me.ScalestoChordButton.Size = New System.Drawing.Size(93, 50)
        Me.ScalestoChordButton.TabIndex = 138
        Me.ScalestoChordButton.Text = "View Scales that work over this Chord"
        Me.ScalestoChordButton.UseVisualStyleBackColor = True
        '
        'ScalestoChordsCombo
        '
        Me.ScalestoChordsCombo.BackColor = System.Drawing.Color.Black
        Me.ScalestoChordsCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScalestoChordsCombo.ForeColor = System.Drawing.Color.Yellow
        Me.ScalestoChordsCombo.FormattingEnabled = True
        Me.ScalestoChordsCombo.Location = New System.Drawing.Point(124, 582)
        Me.ScalestoChordsCombo.Name = "ScalestoChordsCombo"
        Me.ScalestoChordsCombo.Size = New System.Drawing.Size(209, 24)
        Me.ScalestoChordsCombo.TabIndex = 139
        Me.ScalestoChordsCombo.Visible = False
        '
        'ChordstoScalesCombo
        '
        Me.ChordstoScalesCombo.BackColor = System.Drawing.Color.Black
        Me.ChordstoScalesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChordstoScalesCombo.ForeColor = System.Drawing.Color.Yellow
        Me.ChordstoScalesCombo.FormattingEnabled = True
        Me.ChordstoScalesCombo.Location = New System.Drawing.Point(344, 582)
        Me.ChordstoScalesCombo.Name = "ChordstoScalesCombo"
        Me.ChordstoScalesCombo.Size = New System.Drawing.Size(187, 24)
        Me.ChordstoScalesCombo.TabIndex = 140
        Me.ChordstoScalesCombo.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(344, 527)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 50)
        Me.Button1.TabIndex = 141
        Me.Button1.Text = "View Chords that work over this Scale"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Fretter
        '
        Me.Fretter.BackColor = System.Drawing.Color.Transparent
        Me.Fretter.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fretter.Location = New System.Drawing.Point(273, 229)
        Me.Fretter.Name = "Fretter"
        Me.Fretter.Size = New System.Drawing.Size(42, 35)
        Me.Fretter.TabIndex = 142
        Me.Fretter.Text = "5"
        Me.Fretter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Fretter.Visible = False
        '
        'info1
        '
        Me.info1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info1.Location = New System.Drawing.Point(327, 261)
        Me.info1.Name = "info1"
        Me.info1.Size = New System.Drawing.Size(118, 129)
        Me.info1.TabIndex = 145
        Me.info1.Text = "Large Display - click on the chosen Picture Chords on the right to enlarge and us" & _
            "e the play controls on."
        Me.info1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chordmusicbttn
        '
        Me.chordmusicbttn.BackColor = System.Drawing.Color.White
        Me.chordmusicbttn.Image = CType(resources.GetObject("chordmusicbttn.Image"), System.Drawing.Image)
        Me.chordmusicbttn.Location = New System.Drawing.Point(205, 232)
        Me.chordmusicbttn.Name = "chordmusicbttn"
        Me.chordmusicbttn.Size = New System.Drawing.Size(70, 57)
        Me.chordmusicbttn.TabIndex = 146
        Me.chordmusicbttn.UseVisualStyleBackColor = False
        Me.chordmusicbttn.Visible = False
        '
        'Scaleplaybttn
        '
        Me.Scaleplaybttn.Image = CType(resources.GetObject("Scaleplaybttn.Image"), System.Drawing.Image)
        Me.Scaleplaybttn.Location = New System.Drawing.Point(205, 291)
        Me.Scaleplaybttn.Name = "Scaleplaybttn"
        Me.Scaleplaybttn.Size = New System.Drawing.Size(70, 60)
        Me.Scaleplaybttn.TabIndex = 147
        Me.Scaleplaybttn.UseVisualStyleBackColor = True
        Me.Scaleplaybttn.Visible = False
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.HearTheChordToolStripMenuItem, Me.OpenMetronomeToolStripMenuItem, Me.LaunchQuickNeckToolStripMenuItem, Me.PrintToolStripMenuItem, Me.KeyToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AdvancedToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 155
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Black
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
        'HearTheChordToolStripMenuItem
        '
        Me.HearTheChordToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.HearTheChordToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SlowStrumToolStripMenuItem, Me.QuickStrumToolStripMenuItem})
        Me.HearTheChordToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.HearTheChordToolStripMenuItem.Name = "HearTheChordToolStripMenuItem"
        Me.HearTheChordToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.HearTheChordToolStripMenuItem.Text = "Chord Play"
        '
        'SlowStrumToolStripMenuItem
        '
        Me.SlowStrumToolStripMenuItem.Checked = True
        Me.SlowStrumToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SlowStrumToolStripMenuItem.Name = "SlowStrumToolStripMenuItem"
        Me.SlowStrumToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.SlowStrumToolStripMenuItem.Text = "Arpeggiated"
        '
        'QuickStrumToolStripMenuItem
        '
        Me.QuickStrumToolStripMenuItem.Name = "QuickStrumToolStripMenuItem"
        Me.QuickStrumToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.QuickStrumToolStripMenuItem.Text = "quick strum"
        '
        'OpenMetronomeToolStripMenuItem
        '
        Me.OpenMetronomeToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.OpenMetronomeToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.OpenMetronomeToolStripMenuItem.Name = "OpenMetronomeToolStripMenuItem"
        Me.OpenMetronomeToolStripMenuItem.Size = New System.Drawing.Size(124, 20)
        Me.OpenMetronomeToolStripMenuItem.Text = "Launch Metronome"
        '
        'LaunchQuickNeckToolStripMenuItem
        '
        Me.LaunchQuickNeckToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.LaunchQuickNeckToolStripMenuItem.Name = "LaunchQuickNeckToolStripMenuItem"
        Me.LaunchQuickNeckToolStripMenuItem.Size = New System.Drawing.Size(159, 20)
        Me.LaunchQuickNeckToolStripMenuItem.Text = "launch mini-Quick Chords"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintChordsToolStripMenuItem, Me.PageSetupToolStripMenuItem})
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintChordsToolStripMenuItem
        '
        Me.PrintChordsToolStripMenuItem.Name = "PrintChordsToolStripMenuItem"
        Me.PrintChordsToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PrintChordsToolStripMenuItem.Text = "Print Chords"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup"
        '
        'KeyToolStripMenuItem
        '
        Me.KeyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RootToolStripMenuItem, Me.RootToolStripMenuItem1, Me.ChordToneToolStripMenuItem, Me.ScaleNoteToolStripMenuItem, Me.ChordToneToolStripMenuItem1, Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem, Me.GuideNoteChordToneForMinorToolStripMenuItem, Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem, Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem})
        Me.KeyToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.KeyToolStripMenuItem.Name = "KeyToolStripMenuItem"
        Me.KeyToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.KeyToolStripMenuItem.Text = "Key"
        '
        'RootToolStripMenuItem
        '
        Me.RootToolStripMenuItem.Image = My.Resources.Resources.root
        Me.RootToolStripMenuItem.Name = "RootToolStripMenuItem"
        Me.RootToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.RootToolStripMenuItem.Text = "Root"
        '
        'RootToolStripMenuItem1
        '
        Me.RootToolStripMenuItem1.Image = My.Resources.Resources.scaleroot
        Me.RootToolStripMenuItem1.Name = "RootToolStripMenuItem1"
        Me.RootToolStripMenuItem1.Size = New System.Drawing.Size(348, 22)
        Me.RootToolStripMenuItem1.Text = "Root"
        '
        'ChordToneToolStripMenuItem
        '
        Me.ChordToneToolStripMenuItem.Image = My.Resources.Resources.chordnote
        Me.ChordToneToolStripMenuItem.Name = "ChordToneToolStripMenuItem"
        Me.ChordToneToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.ChordToneToolStripMenuItem.Text = "Chord Tone in scale"
        '
        'ScaleNoteToolStripMenuItem
        '
        Me.ScaleNoteToolStripMenuItem.Image = My.Resources.Resources.scalenote
        Me.ScaleNoteToolStripMenuItem.Name = "ScaleNoteToolStripMenuItem"
        Me.ScaleNoteToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.ScaleNoteToolStripMenuItem.Text = "Scale note"
        '
        'ChordToneToolStripMenuItem1
        '
        Me.ChordToneToolStripMenuItem1.Image = My.Resources.Resources._9note
        Me.ChordToneToolStripMenuItem1.Name = "ChordToneToolStripMenuItem1"
        Me.ChordToneToolStripMenuItem1.Size = New System.Drawing.Size(348, 22)
        Me.ChordToneToolStripMenuItem1.Text = "Chord Tone"
        '
        'GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem
        '
        Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem.Image = My.Resources.Resources._3note
        Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem.Name = "GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem"
        Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem.Text = "Guide note chord tone (3) for major and dominant"
        '
        'GuideNoteChordToneForMinorToolStripMenuItem
        '
        Me.GuideNoteChordToneForMinorToolStripMenuItem.Image = My.Resources.Resources.b3note
        Me.GuideNoteChordToneForMinorToolStripMenuItem.Name = "GuideNoteChordToneForMinorToolStripMenuItem"
        Me.GuideNoteChordToneForMinorToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.GuideNoteChordToneForMinorToolStripMenuItem.Text = "Guide note chord tone(b3) for minor"
        '
        'GuideNoteChord7ToneForMajor7thToolStripMenuItem
        '
        Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem.Image = My.Resources.Resources._7note
        Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem.Name = "GuideNoteChord7ToneForMajor7thToolStripMenuItem"
        Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.GuideNoteChord7ToneForMajor7thToolStripMenuItem.Text = "Guide note chord tone (7) tone for major"
        '
        'GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem
        '
        Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem.Image = My.Resources.Resources.b7note
        Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem.Name = "GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem"
        Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem.Size = New System.Drawing.Size(348, 22)
        Me.GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem.Text = "Guide note chord tone (b7) for minor and dominant"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.HelpToolStripMenuItem1.Text = "See the help for this tool"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QChordsProg})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.AdvancedToolStripMenuItem.Text = "Advanced"
        Me.AdvancedToolStripMenuItem.Visible = False
        '
        'QChordsProg
        '
        Me.QChordsProg.Name = "QChordsProg"
        Me.QChordsProg.Size = New System.Drawing.Size(213, 22)
        Me.QChordsProg.Text = "QuickChords Programmer"
        '
        'Notespeed_list
        '
        Me.Notespeed_list.BackColor = System.Drawing.Color.Black
        Me.Notespeed_list.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notespeed_list.ForeColor = System.Drawing.Color.Yellow
        Me.Notespeed_list.FormattingEnabled = True
        Me.Notespeed_list.ItemHeight = 16
        Me.Notespeed_list.Items.AddRange(New Object() {"1/4 notes", "1/8 notes", "1/16 notes", "1/32 notes"})
        Me.Notespeed_list.Location = New System.Drawing.Point(132, 394)
        Me.Notespeed_list.Name = "Notespeed_list"
        Me.Notespeed_list.Size = New System.Drawing.Size(105, 4)
        Me.Notespeed_list.TabIndex = 159
        '
        'Tempo_label
        '
        Me.Tempo_label.AutoSize = True
        Me.Tempo_label.BackColor = System.Drawing.Color.Transparent
        Me.Tempo_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tempo_label.Location = New System.Drawing.Point(197, 436)
        Me.Tempo_label.Name = "Tempo_label"
        Me.Tempo_label.Size = New System.Drawing.Size(29, 16)
        Me.Tempo_label.TabIndex = 158
        Me.Tempo_label.Text = "120"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(136, 436)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 16)
        Me.Label16.TabIndex = 157
        Me.Label16.Text = "Tempo = "
        '
        'TempoTrackBar
        '
        Me.TempoTrackBar.AutoSize = False
        Me.TempoTrackBar.Location = New System.Drawing.Point(130, 409)
        Me.TempoTrackBar.Maximum = 240
        Me.TempoTrackBar.Minimum = 30
        Me.TempoTrackBar.Name = "TempoTrackBar"
        Me.TempoTrackBar.Size = New System.Drawing.Size(105, 26)
        Me.TempoTrackBar.TabIndex = 156
        Me.TempoTrackBar.Value = 120
        '
        'Stop_button
        '
        Me.Stop_button.Image = My.Resources.Resources.stopbutton
        Me.Stop_button.Location = New System.Drawing.Point(395, 414)
        Me.Stop_button.Name = "Stop_button"
        Me.Stop_button.Size = New System.Drawing.Size(62, 46)
        Me.Stop_button.TabIndex = 113
        Me.Stop_button.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        '
        'Description
        '
        Me.Description.BackColor = System.Drawing.Color.Transparent
        Me.Description.Location = New System.Drawing.Point(907, 251)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(289, 218)
        Me.Description.TabIndex = 168
        '
        'Camerabttn
        '
        Me.Camerabttn.Image = CType(resources.GetObject("Camerabttn.Image"), System.Drawing.Image)
        Me.Camerabttn.Location = New System.Drawing.Point(371, 187)
        Me.Camerabttn.Name = "Camerabttn"
        Me.Camerabttn.Size = New System.Drawing.Size(41, 42)
        Me.Camerabttn.TabIndex = 170
        Me.Camerabttn.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\dat" & _
            "a\GuitarFreakWorkstation.chm"
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.lgrey
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox16.Location = New System.Drawing.Point(1202, 88)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(62, 550)
        Me.PictureBox16.TabIndex = 174
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.leftgrey
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox17.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox17.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(63, 550)
        Me.PictureBox17.TabIndex = 173
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = My.Resources.Resources.bottomframe
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox18.Location = New System.Drawing.Point(0, 638)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(1264, 76)
        Me.PictureBox18.TabIndex = 172
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = My.Resources.Resources.topgrey
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox19.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox19.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(1264, 64)
        Me.PictureBox19.TabIndex = 171
        Me.PictureBox19.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(147, 353)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 19)
        Me.Label17.TabIndex = 178
        Me.Label17.Text = "OFF"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(149, 263)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 19)
        Me.Label18.TabIndex = 177
        Me.Label18.Text = "ON"
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.BackgroundImage = My.Resources.Resources.onswitch
        Me.PictureBox20.Location = New System.Drawing.Point(129, 181)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(66, 65)
        Me.PictureBox20.TabIndex = 176
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.BackgroundImage = My.Resources.Resources.toggleup
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox21.Location = New System.Drawing.Point(132, 285)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(67, 65)
        Me.PictureBox21.TabIndex = 175
        Me.PictureBox21.TabStop = False
        '
        'Timer4
        '
        '
        'PrintWin
        '
        Me.PrintWin.UseEXDialog = True
        '
        'ChPlBox
        '
        Me.ChPlBox.Location = New System.Drawing.Point(205, 366)
        Me.ChPlBox.Name = "ChPlBox"
        Me.ChPlBox.Size = New System.Drawing.Size(67, 24)
        Me.ChPlBox.TabIndex = 179
        Me.ChPlBox.Text = "pluralities"
        Me.ChPlBox.UseVisualStyleBackColor = True
        Me.ChPlBox.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(344, 477)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(128, 17)
        Me.RadioButton1.TabIndex = 180
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "GuideTones (3 and 7)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(244, 184)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 33)
        Me.Button2.TabIndex = 181
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(126, 472)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(164, 28)
        Me.Button3.TabIndex = 182
        Me.Button3.Text = "Open Easy Chord Chooser"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'transTrackBar
        '
        Me.transTrackBar.AutoSize = False
        Me.transTrackBar.Location = New System.Drawing.Point(129, 617)
        Me.transTrackBar.Minimum = 4
        Me.transTrackBar.Name = "transTrackBar"
        Me.transTrackBar.Size = New System.Drawing.Size(280, 21)
        Me.transTrackBar.TabIndex = 166
        Me.transTrackBar.Value = 10
        Me.transTrackBar.Visible = False
        '
        'translabel
        '
        Me.translabel.AutoSize = True
        Me.translabel.BackColor = System.Drawing.Color.Transparent
        Me.translabel.Location = New System.Drawing.Point(128, 603)
        Me.translabel.Name = "translabel"
        Me.translabel.Size = New System.Drawing.Size(72, 13)
        Me.translabel.TabIndex = 167
        Me.translabel.Text = "Transparency"
        Me.translabel.Visible = False
        '
        'QuickChords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 714)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.ChPlBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.Camerabttn)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.translabel)
        Me.Controls.Add(Me.transTrackBar)
        Me.Controls.Add(Me.Notespeed_list)
        Me.Controls.Add(Me.Tempo_label)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TempoTrackBar)
        Me.Controls.Add(Me.Scaleplaybttn)
        Me.Controls.Add(Me.chordmusicbttn)
        Me.Controls.Add(Me.info1)
        Me.Controls.Add(Me.Fretter)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ChordstoScalesCombo)
        Me.Controls.Add(Me.ScalestoChordsCombo)
        Me.Controls.Add(Me.ScalestoChordButton)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ScaleNametextbox)
        Me.Controls.Add(Me.chordplaybttn)
        Me.Controls.Add(Me.Chordslistbox)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.Stop_button)
        Me.Controls.Add(Me.MainPicture)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ChordNametextbox)
        Me.Controls.Add(Me.Keylist)
        Me.Controls.Add(Me.Play_button)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "QuickChords"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Quick Chords"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TempoTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.transTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
