<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Metronome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Metronome))
        Me.Stop_button = New System.Windows.Forms.Button()
        Me.Play_button = New System.Windows.Forms.Button()
        Me.Timesig1 = New System.Windows.Forms.ListBox()
        Me.Timesig2 = New System.Windows.Forms.ListBox()
        Me.TimerA = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Tempolable = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ClickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.No_Accent2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClickToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressF1ForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPDFForThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.extras = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Bass_On_button = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.coming = New System.Windows.Forms.Label()
        Me.going = New System.Windows.Forms.Label()
        Me.Current = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GBVol = New System.Windows.Forms.GroupBox()
        Me.clickVol = New knob.UserControl1()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Clicker_on_Button = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Clicker_list = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.translabel = New System.Windows.Forms.Label()
        Me.tempo_trackbar = New System.Windows.Forms.HScrollBar()
        Me.transTrackBar = New System.Windows.Forms.HScrollBar()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Timer1 = New System.Timers.Timer()
        Me.JazzMetCB = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.clock = New System.Windows.Forms.Timer(Me.components)
        Me.RecControl = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StopBttn = New System.Windows.Forms.Button()
        Me.PauseBttn = New System.Windows.Forms.Button()
        Me.PlayBttn = New System.Windows.Forms.Button()
        Me.starterbar = New System.Windows.Forms.HScrollBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SpeedRadio3 = New System.Windows.Forms.RadioButton()
        Me.SpeedRadio2 = New System.Windows.Forms.RadioButton()
        Me.SpeedRadio1 = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.WMPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.checkuptimer = New System.Windows.Forms.Timer(Me.components)
        Me.InitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Metaudiovol = New knob.UserControl1()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GBVol.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecControl.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.WMPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Stop_button
        '
        Me.Stop_button.BackgroundImage = CType(resources.GetObject("Stop_button.BackgroundImage"), System.Drawing.Image)
        Me.Stop_button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Stop_button.Location = New System.Drawing.Point(185, 362)
        Me.Stop_button.Name = "Stop_button"
        Me.Stop_button.Size = New System.Drawing.Size(81, 52)
        Me.Stop_button.TabIndex = 146
        Me.Stop_button.UseVisualStyleBackColor = True
        '
        'Play_button
        '
        Me.Play_button.AutoSize = True
        Me.Play_button.BackgroundImage = CType(resources.GetObject("Play_button.BackgroundImage"), System.Drawing.Image)
        Me.Play_button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Play_button.Location = New System.Drawing.Point(102, 362)
        Me.Play_button.Name = "Play_button"
        Me.Play_button.Size = New System.Drawing.Size(81, 52)
        Me.Play_button.TabIndex = 145
        Me.Play_button.UseVisualStyleBackColor = True
        '
        'Timesig1
        '
        Me.Timesig1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Timesig1.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Timesig1.FormattingEnabled = True
        Me.Timesig1.ItemHeight = 37
        Me.Timesig1.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "9", "10", "12", "13", "15", "17"})
        Me.Timesig1.Location = New System.Drawing.Point(10, 43)
        Me.Timesig1.Name = "Timesig1"
        Me.Timesig1.Size = New System.Drawing.Size(69, 37)
        Me.Timesig1.TabIndex = 147
        '
        'Timesig2
        '
        Me.Timesig2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Timesig2.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Timesig2.FormattingEnabled = True
        Me.Timesig2.ItemHeight = 37
        Me.Timesig2.Items.AddRange(New Object() {"4", "8", "16", "32", "64"})
        Me.Timesig2.Location = New System.Drawing.Point(10, 80)
        Me.Timesig2.Name = "Timesig2"
        Me.Timesig2.Size = New System.Drawing.Size(69, 37)
        Me.Timesig2.TabIndex = 148
        '
        'TimerA
        '
        '
        'Timer2
        '
        '
        'Button39
        '
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(6, 419)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(73, 38)
        Me.Button39.TabIndex = 153
        Me.Button39.Text = "Exit"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Tempolable
        '
        Me.Tempolable.BackColor = System.Drawing.Color.Transparent
        Me.Tempolable.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tempolable.Location = New System.Drawing.Point(162, 30)
        Me.Tempolable.Name = "Tempolable"
        Me.Tempolable.Size = New System.Drawing.Size(144, 29)
        Me.Tempolable.TabIndex = 154
        Me.Tempolable.Text = "120 bpm"
        Me.Tempolable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickToolStripMenuItem, Me.ControlsToolStripMenuItem, Me.PressF1ForHelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(657, 24)
        Me.MenuStrip1.TabIndex = 156
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ClickToolStripMenuItem
        '
        Me.ClickToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.No_Accent2, Me.ClickToolStripMenuItem1})
        Me.ClickToolStripMenuItem.Name = "ClickToolStripMenuItem"
        Me.ClickToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ClickToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ClickToolStripMenuItem.Text = "Click"
        '
        'No_Accent2
        '
        Me.No_Accent2.Checked = True
        Me.No_Accent2.CheckOnClick = True
        Me.No_Accent2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.No_Accent2.Name = "No_Accent2"
        Me.No_Accent2.Size = New System.Drawing.Size(184, 22)
        Me.No_Accent2.Text = "Click                        F2"
        '
        'ClickToolStripMenuItem1
        '
        Me.ClickToolStripMenuItem1.CheckOnClick = True
        Me.ClickToolStripMenuItem1.Name = "ClickToolStripMenuItem1"
        Me.ClickToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.ClickToolStripMenuItem1.Text = "No Accent on 1     F2"
        '
        'ControlsToolStripMenuItem
        '
        Me.ControlsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideClockToolStripMenuItem})
        Me.ControlsToolStripMenuItem.Name = "ControlsToolStripMenuItem"
        Me.ControlsToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ControlsToolStripMenuItem.Text = "Controls"
        '
        'HideClockToolStripMenuItem
        '
        Me.HideClockToolStripMenuItem.CheckOnClick = True
        Me.HideClockToolStripMenuItem.Name = "HideClockToolStripMenuItem"
        Me.HideClockToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.HideClockToolStripMenuItem.Text = "Hide Clock"
        '
        'PressF1ForHelpToolStripMenuItem
        '
        Me.PressF1ForHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenPDFForThisPageToolStripMenuItem})
        Me.PressF1ForHelpToolStripMenuItem.Name = "PressF1ForHelpToolStripMenuItem"
        Me.PressF1ForHelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PressF1ForHelpToolStripMenuItem.Text = "Help"
        '
        'OpenPDFForThisPageToolStripMenuItem
        '
        Me.OpenPDFForThisPageToolStripMenuItem.Name = "OpenPDFForThisPageToolStripMenuItem"
        Me.OpenPDFForThisPageToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.OpenPDFForThisPageToolStripMenuItem.Text = "Open PDF for this Page"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(150, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(164, 242)
        Me.Panel1.TabIndex = 157
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 58)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(164, 103)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 103)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'extras
        '
        Me.extras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extras.Location = New System.Drawing.Point(348, 116)
        Me.extras.Name = "extras"
        Me.extras.Size = New System.Drawing.Size(20, 166)
        Me.extras.TabIndex = 158
        Me.extras.Text = "ext ras"
        Me.extras.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(371, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(286, 481)
        Me.TabControl1.TabIndex = 159
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.Bass_On_button)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(278, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Practice Chords, Scales and Licks"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Items.AddRange(New Object() {"Change every Bar", "Every 2 Bars", "Every 4 Bars", "Every 8 Bars"})
        Me.ListBox1.Location = New System.Drawing.Point(116, 211)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(138, 52)
        Me.ListBox1.TabIndex = 166
        '
        'Bass_On_button
        '
        Me.Bass_On_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bass_On_button.Location = New System.Drawing.Point(6, 211)
        Me.Bass_On_button.Name = "Bass_On_button"
        Me.Bass_On_button.Size = New System.Drawing.Size(91, 25)
        Me.Bass_On_button.TabIndex = 165
        Me.Bass_On_button.Text = "Activate"
        Me.Bass_On_button.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.coming)
        Me.Panel2.Controls.Add(Me.going)
        Me.Panel2.Controls.Add(Me.Current)
        Me.Panel2.Location = New System.Drawing.Point(35, 269)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(185, 135)
        Me.Panel2.TabIndex = 164
        '
        'coming
        '
        Me.coming.Font = New System.Drawing.Font("Nom", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coming.Location = New System.Drawing.Point(144, 62)
        Me.coming.Name = "coming"
        Me.coming.Size = New System.Drawing.Size(38, 27)
        Me.coming.TabIndex = 3
        Me.coming.Text = "F"
        Me.coming.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'going
        '
        Me.going.Font = New System.Drawing.Font("Nom", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.going.Location = New System.Drawing.Point(5, 67)
        Me.going.Name = "going"
        Me.going.Size = New System.Drawing.Size(38, 27)
        Me.going.TabIndex = 2
        Me.going.Text = "G"
        '
        'Current
        '
        Me.Current.Font = New System.Drawing.Font("Nom", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Current.Location = New System.Drawing.Point(33, 23)
        Me.Current.Name = "Current"
        Me.Current.Size = New System.Drawing.Size(127, 93)
        Me.Current.TabIndex = 1
        Me.Current.Text = "C"
        Me.Current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton13)
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Controls.Add(Me.RadioButton11)
        Me.GroupBox1.Controls.Add(Me.RadioButton12)
        Me.GroupBox1.Controls.Add(Me.RadioButton9)
        Me.GroupBox1.Controls.Add(Me.RadioButton10)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 198)
        Me.GroupBox1.TabIndex = 163
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bass Note practice for Chords, Scales and Licks"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(144, 128)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(114, 20)
        Me.RadioButton13.TabIndex = 13
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Maj 3rds Down"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(4, 128)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(98, 20)
        Me.RadioButton14.TabIndex = 12
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Maj 3rds Up"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(144, 172)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(97, 20)
        Me.RadioButton11.TabIndex = 11
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Aug 5 Down"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(5, 172)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(81, 20)
        Me.RadioButton12.TabIndex = 10
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Aug 5 Up"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(144, 150)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton9.TabIndex = 9
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "dim 5 Down"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(5, 150)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(79, 20)
        Me.RadioButton10.TabIndex = 8
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "dim 5 Up"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(144, 106)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(106, 20)
        Me.RadioButton7.TabIndex = 7
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "mi 3rds Down"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(4, 106)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "mi 3rds Up"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(144, 84)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Maj 2 Down"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(4, 84)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(79, 20)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Maj 2 Up"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(144, 62)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(123, 20)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Chromatic Down"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(4, 62)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(107, 20)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Chromatic Up"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(144, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(101, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Circle of 5ths"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(101, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Circle of 4ths"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GBVol)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Clicker_on_Button)
        Me.TabPage2.Controls.Add(Me.ListBox3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Clicker_list)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(278, 455)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Work on Timing"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GBVol
        '
        Me.GBVol.BackColor = System.Drawing.Color.Transparent
        Me.GBVol.Controls.Add(Me.clickVol)
        Me.GBVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBVol.Location = New System.Drawing.Point(64, 297)
        Me.GBVol.Name = "GBVol"
        Me.GBVol.Size = New System.Drawing.Size(150, 104)
        Me.GBVol.TabIndex = 123
        Me.GBVol.TabStop = False
        Me.GBVol.Text = "Subdivision Volume"
        '
        'clickVol
        '
        Me.clickVol.BackColor = System.Drawing.Color.Transparent
        Me.clickVol.cur_ang = 315
        Me.clickVol.haslimits = True
        Me.clickVol.islocked = False
        Me.clickVol.labeler = True
        Me.clickVol.level = 10
        Me.clickVol.Location = New System.Drawing.Point(38, 13)
        Me.clickVol.max_ang = 315
        Me.clickVol.min_ang = 0
        Me.clickVol.myscale = "0.4"
        Me.clickVol.Name = "clickVol"
        Me.clickVol.Size = New System.Drawing.Size(60, 60)
        Me.clickVol.TabIndex = 118
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(75, 407)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Launch Speedo"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(246, 188)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Clicker_on_Button
        '
        Me.Clicker_on_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clicker_on_Button.Location = New System.Drawing.Point(14, 72)
        Me.Clicker_on_Button.Name = "Clicker_on_Button"
        Me.Clicker_on_Button.Size = New System.Drawing.Size(116, 28)
        Me.Clicker_on_Button.TabIndex = 3
        Me.Clicker_on_Button.Text = "Activate"
        Me.Clicker_on_Button.UseVisualStyleBackColor = True
        '
        'ListBox3
        '
        Me.ListBox3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 29
        Me.ListBox3.Items.AddRange(New Object() {"Click", "Bar"})
        Me.ListBox3.Location = New System.Drawing.Point(145, 33)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(115, 33)
        Me.ListBox3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(82, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "To the"
        '
        'Clicker_list
        '
        Me.Clicker_list.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clicker_list.FormattingEnabled = True
        Me.Clicker_list.ItemHeight = 29
        Me.Clicker_list.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "48", "64", "72", "128"})
        Me.Clicker_list.Location = New System.Drawing.Point(14, 33)
        Me.Clicker_list.Name = "Clicker_list"
        Me.Clicker_list.Size = New System.Drawing.Size(57, 33)
        Me.Clicker_list.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(319, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 23)
        Me.Button1.TabIndex = 160
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(44, 339)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(21, 23)
        Me.Button3.TabIndex = 161
        Me.Button3.Text = "-"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(339, 339)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(21, 23)
        Me.Button4.TabIndex = 162
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(24, 339)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(21, 23)
        Me.Button5.TabIndex = 163
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'translabel
        '
        Me.translabel.AutoSize = True
        Me.translabel.BackColor = System.Drawing.Color.Transparent
        Me.translabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.translabel.Location = New System.Drawing.Point(85, 416)
        Me.translabel.Name = "translabel"
        Me.translabel.Size = New System.Drawing.Size(92, 16)
        Me.translabel.TabIndex = 165
        Me.translabel.Text = "Transparency"
        '
        'tempo_trackbar
        '
        Me.tempo_trackbar.Location = New System.Drawing.Point(67, 346)
        Me.tempo_trackbar.Maximum = 340
        Me.tempo_trackbar.Minimum = 30
        Me.tempo_trackbar.Name = "tempo_trackbar"
        Me.tempo_trackbar.Size = New System.Drawing.Size(249, 16)
        Me.tempo_trackbar.TabIndex = 166
        Me.tempo_trackbar.Value = 120
        '
        'transTrackBar
        '
        Me.transTrackBar.LargeChange = 1
        Me.transTrackBar.Location = New System.Drawing.Point(82, 433)
        Me.transTrackBar.Maximum = 10
        Me.transTrackBar.Minimum = 4
        Me.transTrackBar.Name = "transTrackBar"
        Me.transTrackBar.Size = New System.Drawing.Size(286, 20)
        Me.transTrackBar.TabIndex = 167
        Me.transTrackBar.Value = 10
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        '
        'Timer1
        '
        Me.Timer1.SynchronizingObject = Me
        '
        'JazzMetCB
        '
        Me.JazzMetCB.BackColor = System.Drawing.Color.Transparent
        Me.JazzMetCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JazzMetCB.Location = New System.Drawing.Point(6, 288)
        Me.JazzMetCB.Name = "JazzMetCB"
        Me.JazzMetCB.Size = New System.Drawing.Size(93, 44)
        Me.JazzMetCB.TabIndex = 168
        Me.JazzMetCB.Text = "Click on 2 and 4"
        Me.JazzMetCB.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 307)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 31)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'clock
        '
        Me.clock.Enabled = True
        '
        'RecControl
        '
        Me.RecControl.BackgroundImage = My.Resources.RecCtrOff
        Me.RecControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RecControl.Controls.Add(Me.Label2)
        Me.RecControl.Controls.Add(Me.StopBttn)
        Me.RecControl.Controls.Add(Me.PauseBttn)
        Me.RecControl.Controls.Add(Me.PlayBttn)
        Me.RecControl.Controls.Add(Me.starterbar)
        Me.RecControl.Controls.Add(Me.GroupBox2)
        Me.RecControl.Controls.Add(Me.Label34)
        Me.RecControl.Location = New System.Drawing.Point(53, 456)
        Me.RecControl.Name = "RecControl"
        Me.RecControl.Size = New System.Drawing.Size(272, 104)
        Me.RecControl.TabIndex = 171
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "wait..."
        Me.Label2.Visible = False
        '
        'StopBttn
        '
        Me.StopBttn.BackColor = System.Drawing.Color.Transparent
        Me.StopBttn.BackgroundImage = CType(resources.GetObject("StopBttn.BackgroundImage"), System.Drawing.Image)
        Me.StopBttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopBttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StopBttn.FlatAppearance.BorderSize = 0
        Me.StopBttn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.StopBttn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.StopBttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopBttn.Location = New System.Drawing.Point(89, 17)
        Me.StopBttn.Name = "StopBttn"
        Me.StopBttn.Size = New System.Drawing.Size(35, 35)
        Me.StopBttn.TabIndex = 164
        Me.StopBttn.UseVisualStyleBackColor = True
        '
        'PauseBttn
        '
        Me.PauseBttn.BackColor = System.Drawing.Color.Transparent
        Me.PauseBttn.BackgroundImage = CType(resources.GetObject("PauseBttn.BackgroundImage"), System.Drawing.Image)
        Me.PauseBttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PauseBttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PauseBttn.FlatAppearance.BorderSize = 0
        Me.PauseBttn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PauseBttn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PauseBttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PauseBttn.Location = New System.Drawing.Point(48, 17)
        Me.PauseBttn.Name = "PauseBttn"
        Me.PauseBttn.Size = New System.Drawing.Size(35, 35)
        Me.PauseBttn.TabIndex = 163
        Me.PauseBttn.UseVisualStyleBackColor = False
        '
        'PlayBttn
        '
        Me.PlayBttn.BackColor = System.Drawing.Color.Transparent
        Me.PlayBttn.BackgroundImage = CType(resources.GetObject("PlayBttn.BackgroundImage"), System.Drawing.Image)
        Me.PlayBttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayBttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayBttn.FlatAppearance.BorderSize = 0
        Me.PlayBttn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PlayBttn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PlayBttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PlayBttn.Location = New System.Drawing.Point(7, 17)
        Me.PlayBttn.Name = "PlayBttn"
        Me.PlayBttn.Size = New System.Drawing.Size(35, 35)
        Me.PlayBttn.TabIndex = 162
        Me.PlayBttn.UseVisualStyleBackColor = False
        '
        'starterbar
        '
        Me.starterbar.LargeChange = 1
        Me.starterbar.Location = New System.Drawing.Point(41, 94)
        Me.starterbar.Maximum = 5
        Me.starterbar.Minimum = 1
        Me.starterbar.Name = "starterbar"
        Me.starterbar.Size = New System.Drawing.Size(218, 10)
        Me.starterbar.TabIndex = 161
        Me.starterbar.Value = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.SpeedRadio3)
        Me.GroupBox2.Controls.Add(Me.SpeedRadio2)
        Me.GroupBox2.Controls.Add(Me.SpeedRadio1)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.Location = New System.Drawing.Point(61, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 46)
        Me.GroupBox2.TabIndex = 159
        Me.GroupBox2.TabStop = False
        '
        'SpeedRadio3
        '
        Me.SpeedRadio3.AutoSize = True
        Me.SpeedRadio3.Location = New System.Drawing.Point(107, 17)
        Me.SpeedRadio3.Name = "SpeedRadio3"
        Me.SpeedRadio3.Size = New System.Drawing.Size(51, 17)
        Me.SpeedRadio3.TabIndex = 2
        Me.SpeedRadio3.Text = "150%"
        Me.SpeedRadio3.UseVisualStyleBackColor = True
        '
        'SpeedRadio2
        '
        Me.SpeedRadio2.AutoSize = True
        Me.SpeedRadio2.Location = New System.Drawing.Point(60, 17)
        Me.SpeedRadio2.Name = "SpeedRadio2"
        Me.SpeedRadio2.Size = New System.Drawing.Size(45, 17)
        Me.SpeedRadio2.TabIndex = 1
        Me.SpeedRadio2.Text = "50%"
        Me.SpeedRadio2.UseVisualStyleBackColor = True
        '
        'SpeedRadio1
        '
        Me.SpeedRadio1.AutoSize = True
        Me.SpeedRadio1.Checked = True
        Me.SpeedRadio1.Location = New System.Drawing.Point(6, 17)
        Me.SpeedRadio1.Name = "SpeedRadio1"
        Me.SpeedRadio1.Size = New System.Drawing.Size(51, 17)
        Me.SpeedRadio1.TabIndex = 0
        Me.SpeedRadio1.TabStop = True
        Me.SpeedRadio1.Text = "100%"
        Me.SpeedRadio1.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label34.Location = New System.Drawing.Point(220, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 46)
        Me.Label34.TabIndex = 158
        Me.Label34.Text = "Input"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'WMPlayer
        '
        Me.WMPlayer.Enabled = True
        Me.WMPlayer.Location = New System.Drawing.Point(-2, 495)
        Me.WMPlayer.Name = "WMPlayer"
        Me.WMPlayer.OcxState = CType(resources.GetObject("WMPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMPlayer.Size = New System.Drawing.Size(56, 44)
        Me.WMPlayer.TabIndex = 170
        Me.WMPlayer.Visible = False
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(0, 505)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(47, 55)
        Me.Button10.TabIndex = 172
        Me.Button10.Text = "Rec Off"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'checkuptimer
        '
        '
        'InitTimer
        '
        '
        'Metaudiovol
        '
        Me.Metaudiovol.BackColor = System.Drawing.Color.Transparent
        Me.Metaudiovol.cur_ang = 315
        Me.Metaudiovol.haslimits = True
        Me.Metaudiovol.islocked = False
        Me.Metaudiovol.labeler = True
        Me.Metaudiovol.level = 10
        Me.Metaudiovol.Location = New System.Drawing.Point(3, 214)
        Me.Metaudiovol.max_ang = 315
        Me.Metaudiovol.min_ang = 0
        Me.Metaudiovol.myscale = "0.45"
        Me.Metaudiovol.Name = "Metaudiovol"
        Me.Metaudiovol.Size = New System.Drawing.Size(68, 68)
        Me.Metaudiovol.TabIndex = 173
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(6, 123)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(65, 62)
        Me.Button6.TabIndex = 174
        Me.Button6.Text = "Tap tempo"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Start"
        '
        'Metronome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 561)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Metaudiovol)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.RecControl)
        Me.Controls.Add(Me.WMPlayer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JazzMetCB)
        Me.Controls.Add(Me.transTrackBar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tempo_trackbar)
        Me.Controls.Add(Me.translabel)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.extras)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Tempolable)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Timesig2)
        Me.Controls.Add(Me.Timesig1)
        Me.Controls.Add(Me.Stop_button)
        Me.Controls.Add(Me.Play_button)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Metronome"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Metronome"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GBVol.ResumeLayout(False)
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecControl.ResumeLayout(False)
        Me.RecControl.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.WMPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Stop_button As System.Windows.Forms.Button
    Friend WithEvents Play_button As System.Windows.Forms.Button
    Friend WithEvents Timesig1 As System.Windows.Forms.ListBox
    Friend WithEvents Timesig2 As System.Windows.Forms.ListBox
    Friend WithEvents TimerA As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Tempolable As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ClickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents extras As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Bass_On_button As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents coming As System.Windows.Forms.Label
    Friend WithEvents going As System.Windows.Forms.Label
    Friend WithEvents Current As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Clicker_list As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Clicker_on_Button As System.Windows.Forms.Button
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents translabel As System.Windows.Forms.Label
    Friend WithEvents tempo_trackbar As System.Windows.Forms.HScrollBar
    Friend WithEvents transTrackBar As System.Windows.Forms.HScrollBar
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GBVol As System.Windows.Forms.GroupBox
    Friend WithEvents clickVol As knob.UserControl1
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents No_Accent2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzMetCB As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents clock As System.Windows.Forms.Timer
    Friend WithEvents OpenPDFForThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecControl As System.Windows.Forms.Panel
    Friend WithEvents StopBttn As System.Windows.Forms.Button
    Friend WithEvents PauseBttn As System.Windows.Forms.Button
    Friend WithEvents PlayBttn As System.Windows.Forms.Button
    Friend WithEvents starterbar As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SpeedRadio3 As System.Windows.Forms.RadioButton
    Friend WithEvents SpeedRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents SpeedRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents WMPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents checkuptimer As System.Windows.Forms.Timer
    Friend WithEvents InitTimer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Metaudiovol As knob.UserControl1
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
