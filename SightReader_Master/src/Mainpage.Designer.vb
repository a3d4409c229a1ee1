<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainpage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTheWholeHelpFileForGFWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdatesAndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutGFW = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdatesAndToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Mainebook = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.UpgradeBttn = New System.Windows.Forms.Button()
        Me.GFWTool = New AxVBOLock.AxLockIt()
        Me.SRTool = New AxVBOLock.AxLockIt()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.UPTool = New AxVBOLock.AxLockIt()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.updatebutton = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.GFWTool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SRTool, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPTool, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(17, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 44)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "SightReader Master"
        Me.ToolTip1.SetToolTip(Me.Button2, "SightReader Master for Guitar players and Bass players (4,5 and 6 string)")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(263, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 44)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Add Scales"
        Me.ToolTip1.SetToolTip(Me.Button3, "Add any new scales that aren't included")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(263, 69)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(105, 47)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Add Chords"
        Me.ToolTip1.SetToolTip(Me.Button4, "Found a new chord?  Add it here!")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.Button5, "Invertor")
        Me.HelpProvider1.SetHelpNavigator(Me.Button5, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.Button5, "Invertor")
        Me.Button5.Location = New System.Drawing.Point(386, 20)
        Me.Button5.Name = "Button5"
        Me.HelpProvider1.SetShowHelp(Me.Button5, True)
        Me.Button5.Size = New System.Drawing.Size(105, 44)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Guitar Invertor"
        Me.ToolTip1.SetToolTip(Me.Button5, "Choose any key, scale or chord and take any shape up or down diatonically on the " & _
        "guitar fretboard.  Great for scales, sweeps and chord melodies.")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(17, 131)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 49)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Quick Chords"
        Me.ToolTip1.SetToolTip(Me.Button6, "15 different voicings of every guitar chord and scale and a cross-reference tool " & _
        "(what scales go over what chords and vica versa)")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(509, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(105, 44)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Progression Creator"
        Me.ToolTip1.SetToolTip(Me.Button7, "Create your own progressions here to use in the progression Player")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button8.Enabled = False
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(386, 70)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(105, 47)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "Bass Invertor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Button8, "Choose any key, scale or chord and take any shape up or down diatonically on the " & _
        "bass fretboard.  Great for scales, sweeps and chord melodies.")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button9.Enabled = False
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(17, 181)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(105, 43)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Metronome"
        Me.ToolTip1.SetToolTip(Me.Button9, "An uber metronome - not only to keep time but to practice your timing subdivision" & _
        "s and learning your chord or phrases in every key!")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button10.Enabled = False
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(509, 70)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(105, 47)
        Me.Button10.TabIndex = 11
        Me.Button10.Text = "Progression Player"
        Me.ToolTip1.SetToolTip(Me.Button10, "Use the progression player for practicing your accompaniment playing, your scales" & _
        ", licks and time.  You use the progressions that you made in the Progression Crea" & _
        "tor")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(140, 19)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(105, 44)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = "Real World Eartraining"
        Me.ToolTip1.SetToolTip(Me.Button11, "Ear Training that will help you with your soloing, bass movement and overall rela" & _
        "tive pitch")
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(17, 64)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(105, 68)
        Me.Button12.TabIndex = 13
        Me.Button12.Text = "Manage Your Chord Libraries"
        Me.ToolTip1.SetToolTip(Me.Button12, "Manage the Chord Libraries for use in SIghtReader")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(140, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 49)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Perfect Pitch Training" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Button1, "4 methods of Perfect pitch development!")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button13.Enabled = False
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(448, 130)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(97, 39)
        Me.Button13.TabIndex = 15
        Me.Button13.Text = "Worksheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Button13, "Create Worksheets of any ""photographed"" graphics for your students or yourself")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button14.Enabled = False
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(552, 130)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(86, 39)
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "Resources"
        Me.ToolTip1.SetToolTip(Me.Button14, "Here you can call up any created worksheets you've made - or additional extras su" & _
        "ch as tab amd music sheets")
        Me.Button14.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.CheckUpdatesAndToolStripMenuItem, Me.aboutGFW, Me.RegisterGuitarFreakWorkshopToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "Midi Driver"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeeTheWholeHelpFileForGFWToolStripMenuItem})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(146, 20)
        Me.ToolStripMenuItem1.Text = "Help for This Main Page"
        '
        'SeeTheWholeHelpFileForGFWToolStripMenuItem
        '
        Me.SeeTheWholeHelpFileForGFWToolStripMenuItem.Name = "SeeTheWholeHelpFileForGFWToolStripMenuItem"
        Me.SeeTheWholeHelpFileForGFWToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SeeTheWholeHelpFileForGFWToolStripMenuItem.Text = "See the Complete Guide file for GFW"
        '
        'CheckUpdatesAndToolStripMenuItem
        '
        Me.CheckUpdatesAndToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.CheckUpdatesAndToolStripMenuItem.Name = "CheckUpdatesAndToolStripMenuItem"
        Me.CheckUpdatesAndToolStripMenuItem.Size = New System.Drawing.Size(313, 20)
        Me.CheckUpdatesAndToolStripMenuItem.Text = "Use the Browser for other goodies at Lornefen.com"
        '
        'aboutGFW
        '
        Me.aboutGFW.ForeColor = System.Drawing.Color.Yellow
        Me.aboutGFW.Name = "aboutGFW"
        Me.aboutGFW.Size = New System.Drawing.Size(52, 20)
        Me.aboutGFW.Text = "About"
        '
        'RegisterGuitarFreakWorkshopToolStripMenuItem
        '
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem.Name = "RegisterGuitarFreakWorkshopToolStripMenuItem"
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem.Size = New System.Drawing.Size(12, 20)
        '
        'RegisterGuitarFreakWorkshopToolStripMenuItem1
        '
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem1.ForeColor = System.Drawing.Color.Yellow
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem1.Name = "RegisterGuitarFreakWorkshopToolStripMenuItem1"
        Me.RegisterGuitarFreakWorkshopToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1
        '
        Me.RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.ForeColor = System.Drawing.Color.Yellow
        Me.RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.Name = "RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1"
        Me.RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'CheckUpdatesAndToolStripMenuItem1
        '
        Me.CheckUpdatesAndToolStripMenuItem1.ForeColor = System.Drawing.Color.Yellow
        Me.CheckUpdatesAndToolStripMenuItem1.Name = "CheckUpdatesAndToolStripMenuItem1"
        Me.CheckUpdatesAndToolStripMenuItem1.Size = New System.Drawing.Size(330, 20)
        Me.CheckUpdatesAndToolStripMenuItem1.Text = "Check for updates and other goodies at Lornefen.com"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1, Me.AboutToolStripMenuItem3})
        Me.AboutToolStripMenuItem2.ForeColor = System.Drawing.Color.Yellow
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem2.Text = "Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.HelpToolStripMenuItem.Text = "Open Help About this Page"
        '
        'OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1
        '
        Me.OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1.Name = "OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1"
        Me.OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1.Size = New System.Drawing.Size(337, 22)
        Me.OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1.Text = "Open Complete Help for Guitar Freak Workstation"
        '
        'AboutToolStripMenuItem3
        '
        Me.AboutToolStripMenuItem3.Name = "AboutToolStripMenuItem3"
        Me.AboutToolStripMenuItem3.Size = New System.Drawing.Size(337, 22)
        Me.AboutToolStripMenuItem3.Text = "About"
        '
        'Button16
        '
        Me.Button16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button16.Enabled = False
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(140, 64)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(105, 67)
        Me.Button16.TabIndex = 20
        Me.Button16.Text = "Chords and Scales Eartraining"
        Me.ToolTip1.SetToolTip(Me.Button16, "Get really good at the scales and chords you'd be tested on music exams (good for " & _
        "total music swots!)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(140, 181)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(105, 43)
        Me.Button17.TabIndex = 22
        Me.Button17.Text = "Tuner"
        Me.ToolTip1.SetToolTip(Me.Button17, "Tune up your guitar or Bass!")
        Me.Button17.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.Black
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(912, 200)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(284, 24)
        Me.ComboBox1.TabIndex = 23
        Me.ComboBox1.Visible = False
        '
        'Timer1
        '
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(912, 173)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(125, 27)
        Me.Button18.TabIndex = 24
        Me.Button18.Text = "Midi Output"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Button18, "Use this to change your computer's midi output")
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(912, 275)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(121, 25)
        Me.Button19.TabIndex = 25
        Me.Button19.Text = "Panic Button"
        Me.ToolTip1.SetToolTip(Me.Button19, "This turns off all midi notes")
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(552, 175)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(86, 43)
        Me.Button26.TabIndex = 43
        Me.Button26.Text = "Learn Fretboard"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button26, "Learn the notes on your fretboard really easily!")
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(551, 223)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(86, 41)
        Me.Button23.TabIndex = 42
        Me.Button23.Text = "open Transcriber"
        Me.ToolTip1.SetToolTip(Me.Button23, "Slow down songs and learn them!")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(447, 223)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(98, 41)
        Me.Button22.TabIndex = 41
        Me.Button22.Text = "Ability Trainer"
        Me.ToolTip1.SetToolTip(Me.Button22, "Play your licks and speed them up to set new goals!")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(448, 175)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(98, 45)
        Me.Button21.TabIndex = 40
        Me.Button21.Text = "Theory Testing Station"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Button21, "Theory Lessons for the complete musician!")
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Mainebook
        '
        Me.Mainebook.Enabled = False
        Me.Mainebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mainebook.Location = New System.Drawing.Point(17, 251)
        Me.Mainebook.Name = "Mainebook"
        Me.Mainebook.Size = New System.Drawing.Size(240, 24)
        Me.Mainebook.TabIndex = 39
        Me.Mainebook.Text = "Guitar Virtuosity for the Everyday Man"
        Me.ToolTip1.SetToolTip(Me.Mainebook, "187 E-book for learning to Play guitar from beginners right to advanced Jazz!")
        Me.Mainebook.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(17, 226)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(240, 24)
        Me.Button15.TabIndex = 38
        Me.Button15.Text = "Bonus E-books"
        Me.ToolTip1.SetToolTip(Me.Button15, "Bonus E-books free with your Purchase!")
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(256, 122)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(78, 42)
        Me.Button24.TabIndex = 66
        Me.Button24.Text = "Export Settings"
        Me.ToolTip1.SetToolTip(Me.Button24, "Save all your settings to be recalled after downloading down a new update!")
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(334, 122)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(71, 41)
        Me.Button25.TabIndex = 67
        Me.Button25.Text = "Import Settings"
        Me.ToolTip1.SetToolTip(Me.Button25, "Bring back your settings after a re-install")
        Me.Button25.UseVisualStyleBackColor = True
        '
        'UpgradeBttn
        '
        Me.UpgradeBttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpgradeBttn.Location = New System.Drawing.Point(411, 121)
        Me.UpgradeBttn.Name = "UpgradeBttn"
        Me.UpgradeBttn.Size = New System.Drawing.Size(233, 42)
        Me.UpgradeBttn.TabIndex = 68
        Me.UpgradeBttn.Text = "Upgrade from SightReader to full GFW"
        Me.ToolTip1.SetToolTip(Me.UpgradeBttn, "Click here to upgrade from SightReader Master Extreme to Fuul Activated Guitar Fr" & _
        "eak Workstation with all the features.")
        Me.UpgradeBttn.UseVisualStyleBackColor = True
        Me.UpgradeBttn.Visible = False
        '
        'GFWTool
        '
        Me.GFWTool.Location = New System.Drawing.Point(910, 306)
        Me.GFWTool.Name = "GFWTool"
        Me.GFWTool.OcxState = CType(resources.GetObject("GFWTool.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GFWTool.Size = New System.Drawing.Size(123, 45)
        Me.GFWTool.TabIndex = 35
        Me.GFWTool.Visible = False
        '
        'SRTool
        '
        Me.SRTool.Location = New System.Drawing.Point(910, 357)
        Me.SRTool.Name = "SRTool"
        Me.SRTool.OcxState = CType(resources.GetObject("SRTool.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SRTool.Size = New System.Drawing.Size(88, 45)
        Me.SRTool.TabIndex = 34
        Me.SRTool.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(263, 123)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 152)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tuning"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 84)
        Me.Label1.TabIndex = 2
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(10, 39)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(157, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Down tuned 1/2 a step"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(10, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(114, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Normal Tuning"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.toggleup
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(184, 315)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(67, 65)
        Me.PictureBox6.TabIndex = 44
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.onswitch
        Me.PictureBox7.Location = New System.Drawing.Point(181, 211)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(66, 65)
        Me.PictureBox7.TabIndex = 45
        Me.PictureBox7.TabStop = False
        '
        'Timer2
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(201, 293)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 19)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "ON"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(199, 383)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 19)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "OFF"
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Button26)
        Me.GroupBox2.Controls.Add(Me.Button23)
        Me.GroupBox2.Controls.Add(Me.Button22)
        Me.GroupBox2.Controls.Add(Me.Button21)
        Me.GroupBox2.Controls.Add(Me.Mainebook)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(257, 169)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(647, 281)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Guitar and Bass Gym"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.bottomframe
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox4.Location = New System.Drawing.Point(0, 668)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1264, 76)
        Me.PictureBox4.TabIndex = 54
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.topgrey
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox5.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1264, 64)
        Me.PictureBox5.TabIndex = 55
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.leftgrey
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox3.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(63, 580)
        Me.PictureBox3.TabIndex = 56
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.lgrey
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Location = New System.Drawing.Point(1202, 88)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(62, 580)
        Me.PictureBox2.TabIndex = 57
        Me.PictureBox2.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.horgrey
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox8.Location = New System.Drawing.Point(63, 489)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(1139, 179)
        Me.PictureBox8.TabIndex = 58
        Me.PictureBox8.TabStop = False
        '
        'UPTool
        '
        Me.UPTool.Location = New System.Drawing.Point(910, 408)
        Me.UPTool.Name = "UPTool"
        Me.UPTool.OcxState = CType(resources.GetObject("UPTool.OcxState"), System.Windows.Forms.AxHost.State)
        Me.UPTool.Size = New System.Drawing.Size(58, 45)
        Me.UPTool.TabIndex = 59
        Me.UPTool.Visible = False
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(337, 456)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(85, 28)
        Me.Button20.TabIndex = 60
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(482, 461)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(67, 20)
        Me.TextBox1.TabIndex = 61
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(568, 462)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(30, 20)
        Me.TextBox2.TabIndex = 62
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(613, 464)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(28, 20)
        Me.TextBox3.TabIndex = 63
        Me.TextBox3.Visible = False
        '
        'updatebutton
        '
        Me.updatebutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.updatebutton.Image = My.Resources.Resources.UpdateButton
        Me.updatebutton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.updatebutton.Location = New System.Drawing.Point(910, 124)
        Me.updatebutton.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.updatebutton.Name = "updatebutton"
        Me.updatebutton.Size = New System.Drawing.Size(161, 42)
        Me.updatebutton.TabIndex = 65
        Me.updatebutton.Text = "version 6.0.0"
        Me.updatebutton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.updatebutton.UseVisualStyleBackColor = True
        Me.updatebutton.Visible = False
        '
        'Mainpage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(1264, 744)
        Me.Controls.Add(Me.UpgradeBttn)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.updatebutton)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.UPTool)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.GFWTool)
        Me.Controls.Add(Me.SRTool)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Mainpage"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Guitar Freak Workstation with SightReader Master Extreme"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.GFWTool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SRTool, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPTool, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RegisterGuitarFreakWorkshopToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents RegisterSightReaderMasterExtremeOnlyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdatesAndToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents AboutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GFWTool As AxVBOLock.AxLockIt
    Friend WithEvents SRTool As AxVBOLock.AxLockIt
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents UPTool As AxVBOLock.AxLockIt
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Mainebook As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents OpenCompleteHelpForGuitarFreakWorkstationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTheWholeHelpFileForGFWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdatesAndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutGFW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterGuitarFreakWorkshopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents updatebutton As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents UpgradeBttn As System.Windows.Forms.Button

End Class
