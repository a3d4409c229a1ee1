<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Transcriber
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Transcriber))
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.speedBar = New System.Windows.Forms.ProgressBar
        Me.Startbar = New System.Windows.Forms.TrackBar
        Me.FinishBar = New System.Windows.Forms.TrackBar
        Me.LoopBtn = New System.Windows.Forms.Button
        Me.InitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.startlabel = New System.Windows.Forms.Label
        Me.FinishLabel = New System.Windows.Forms.Label
        Me.checkuptimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpTranscribe = New System.Windows.Forms.ToolStripMenuItem
        Me.HotKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpacebarStopStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PPauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommaMinusSlowDownBy5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FullstopPlusSpeedUpBy5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LLoopOnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button11 = New System.Windows.Forms.Button
        Me.plusbuttn = New System.Windows.Forms.Button
        Me.minusbttn = New System.Windows.Forms.Button
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinishBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(12, 42)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(936, 87)
        Me.Player.TabIndex = 19
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(15, 390)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 40)
        Me.Button2.TabIndex = 119
        Me.Button2.Text = "50%"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(117, 390)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(34, 40)
        Me.Button3.TabIndex = 120
        Me.Button3.Text = "75%"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(228, 390)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(37, 40)
        Me.Button4.TabIndex = 121
        Me.Button4.Text = "100%"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(348, 390)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(37, 40)
        Me.Button5.TabIndex = 122
        Me.Button5.Text = "125%"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(462, 390)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(37, 40)
        Me.Button6.TabIndex = 123
        Me.Button6.Text = "150%"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(583, 390)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(37, 40)
        Me.Button7.TabIndex = 124
        Me.Button7.Text = "175%"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(699, 390)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(37, 40)
        Me.Button8.TabIndex = 125
        Me.Button8.Text = "200%"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(923, 390)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(37, 40)
        Me.Button9.TabIndex = 126
        Me.Button9.Text = "250%"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(623, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(159, 16)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Playing at 100% of speed"
        '
        'speedBar
        '
        Me.speedBar.Location = New System.Drawing.Point(15, 365)
        Me.speedBar.Maximum = 250
        Me.speedBar.Minimum = 50
        Me.speedBar.Name = "speedBar"
        Me.speedBar.Size = New System.Drawing.Size(933, 25)
        Me.speedBar.TabIndex = 128
        Me.speedBar.Value = 100
        '
        'Startbar
        '
        Me.Startbar.AutoSize = False
        Me.Startbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Startbar.Location = New System.Drawing.Point(34, 135)
        Me.Startbar.Maximum = 1000
        Me.Startbar.Name = "Startbar"
        Me.Startbar.Size = New System.Drawing.Size(888, 35)
        Me.Startbar.TabIndex = 129
        '
        'FinishBar
        '
        Me.FinishBar.AutoSize = False
        Me.FinishBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FinishBar.Location = New System.Drawing.Point(34, 162)
        Me.FinishBar.Maximum = 1000
        Me.FinishBar.Name = "FinishBar"
        Me.FinishBar.Size = New System.Drawing.Size(888, 27)
        Me.FinishBar.TabIndex = 130
        Me.FinishBar.Value = 1000
        '
        'LoopBtn
        '
        Me.LoopBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoopBtn.Location = New System.Drawing.Point(928, 135)
        Me.LoopBtn.Name = "LoopBtn"
        Me.LoopBtn.Size = New System.Drawing.Size(54, 57)
        Me.LoopBtn.TabIndex = 131
        Me.LoopBtn.Text = "Turn on Loop"
        Me.LoopBtn.UseVisualStyleBackColor = True
        '
        'InitTimer
        '
        '
        'startlabel
        '
        Me.startlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startlabel.Location = New System.Drawing.Point(394, 16)
        Me.startlabel.Name = "startlabel"
        Me.startlabel.Size = New System.Drawing.Size(55, 20)
        Me.startlabel.TabIndex = 132
        Me.startlabel.Text = "0"
        '
        'FinishLabel
        '
        Me.FinishLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinishLabel.Location = New System.Drawing.Point(561, 15)
        Me.FinishLabel.Name = "FinishLabel"
        Me.FinishLabel.Size = New System.Drawing.Size(65, 20)
        Me.FinishLabel.TabIndex = 133
        Me.FinishLabel.Text = "0"
        '
        'checkuptimer
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.FinishLabel)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.startlabel)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(42, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(932, 35)
        Me.GroupBox1.TabIndex = 134
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(793, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 26)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "Make Bookmark"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(469, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 133
        Me.Label12.Text = "Finish Marker"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(308, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Start Marker"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(278, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Title"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpTranscribe, Me.HotKeysToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1051, 24)
        Me.MenuStrip1.TabIndex = 135
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.RecentFilesToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'RecentFilesToolStripMenuItem
        '
        Me.RecentFilesToolStripMenuItem.Name = "RecentFilesToolStripMenuItem"
        Me.RecentFilesToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.RecentFilesToolStripMenuItem.Text = "Recent Files"
        '
        'HelpTranscribe
        '
        Me.HelpTranscribe.Name = "HelpTranscribe"
        Me.HelpTranscribe.Size = New System.Drawing.Size(141, 20)
        Me.HelpTranscribe.Text = "How to use Transcriber"
        '
        'HotKeysToolStripMenuItem
        '
        Me.HotKeysToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpacebarStopStartToolStripMenuItem, Me.PPauseToolStripMenuItem, Me.CommaMinusSlowDownBy5ToolStripMenuItem, Me.FullstopPlusSpeedUpBy5ToolStripMenuItem, Me.LLoopOnOffToolStripMenuItem})
        Me.HotKeysToolStripMenuItem.Name = "HotKeysToolStripMenuItem"
        Me.HotKeysToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.HotKeysToolStripMenuItem.Text = "Hot Keys"
        '
        'SpacebarStopStartToolStripMenuItem
        '
        Me.SpacebarStopStartToolStripMenuItem.Name = "SpacebarStopStartToolStripMenuItem"
        Me.SpacebarStopStartToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.SpacebarStopStartToolStripMenuItem.Text = "Spacebar - stop / start"
        '
        'PPauseToolStripMenuItem
        '
        Me.PPauseToolStripMenuItem.Name = "PPauseToolStripMenuItem"
        Me.PPauseToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.PPauseToolStripMenuItem.Text = "P - Pause"
        '
        'CommaMinusSlowDownBy5ToolStripMenuItem
        '
        Me.CommaMinusSlowDownBy5ToolStripMenuItem.Name = "CommaMinusSlowDownBy5ToolStripMenuItem"
        Me.CommaMinusSlowDownBy5ToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.CommaMinusSlowDownBy5ToolStripMenuItem.Text = "comma / minus - slow down by 5%"
        '
        'FullstopPlusSpeedUpBy5ToolStripMenuItem
        '
        Me.FullstopPlusSpeedUpBy5ToolStripMenuItem.Name = "FullstopPlusSpeedUpBy5ToolStripMenuItem"
        Me.FullstopPlusSpeedUpBy5ToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.FullstopPlusSpeedUpBy5ToolStripMenuItem.Text = "fullstop / plus     - Speed up by 5%"
        '
        'LLoopOnOffToolStripMenuItem
        '
        Me.LLoopOnOffToolStripMenuItem.Name = "LLoopOnOffToolStripMenuItem"
        Me.LLoopOnOffToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.LLoopOnOffToolStripMenuItem.Text = "L - Loop on / off"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Yellow
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(15, 264)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(928, 84)
        Me.ListBox1.TabIndex = 136
        Me.ListBox1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(15, 238)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(747, 22)
        Me.TextBox1.TabIndex = 137
        Me.TextBox1.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(758, 241)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 18)
        Me.Label13.TabIndex = 138
        Me.Label13.Text = "Label13"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(840, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 18)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Label14"
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(818, 241)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 18)
        Me.Label15.TabIndex = 140
        Me.Label15.Text = "to"
        Me.Label15.Visible = False
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(923, 234)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(58, 25)
        Me.Button10.TabIndex = 141
        Me.Button10.Text = "Add"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(982, 234)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(57, 25)
        Me.Button11.TabIndex = 142
        Me.Button11.Text = "delete"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'plusbuttn
        '
        Me.plusbuttn.Location = New System.Drawing.Point(946, 366)
        Me.plusbuttn.Name = "plusbuttn"
        Me.plusbuttn.Size = New System.Drawing.Size(20, 25)
        Me.plusbuttn.TabIndex = 143
        Me.plusbuttn.Text = "+"
        Me.plusbuttn.UseVisualStyleBackColor = True
        '
        'minusbttn
        '
        Me.minusbttn.Location = New System.Drawing.Point(0, 366)
        Me.minusbttn.Name = "minusbttn"
        Me.minusbttn.Size = New System.Drawing.Size(15, 24)
        Me.minusbttn.TabIndex = 144
        Me.minusbttn.Text = "-"
        Me.minusbttn.UseVisualStyleBackColor = True
        '
        'Transcriber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SightReader_Master.My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(1051, 456)
        Me.Controls.Add(Me.minusbttn)
        Me.Controls.Add(Me.plusbuttn)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LoopBtn)
        Me.Controls.Add(Me.FinishBar)
        Me.Controls.Add(Me.Startbar)
        Me.Controls.Add(Me.speedBar)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.Name = "Transcriber"
        Me.Text = "Transcriber"
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinishBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents speedBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Startbar As System.Windows.Forms.TrackBar
    Friend WithEvents FinishBar As System.Windows.Forms.TrackBar
    Friend WithEvents LoopBtn As System.Windows.Forms.Button
    Friend WithEvents InitTimer As System.Windows.Forms.Timer
    Friend WithEvents startlabel As System.Windows.Forms.Label
    Friend WithEvents FinishLabel As System.Windows.Forms.Label
    Friend WithEvents checkuptimer As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents HelpTranscribe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HotKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpacebarStopStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommaMinusSlowDownBy5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullstopPlusSpeedUpBy5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LLoopOnOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents plusbuttn As System.Windows.Forms.Button
    Friend WithEvents minusbttn As System.Windows.Forms.Button
End Class
