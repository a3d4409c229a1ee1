<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbilityTrainer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AbilityTrainer))
        Me.StopRec = New System.Windows.Forms.Button()
        Me.RecBttn = New System.Windows.Forms.Button()
        Me.SundcontrolsBTN = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.FinishLabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.startlabel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LoopBtn = New System.Windows.Forms.Button()
        Me.FinishBar = New System.Windows.Forms.TrackBar()
        Me.Startbar = New System.Windows.Forms.TrackBar()
        Me.speedBar = New System.Windows.Forms.ProgressBar()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.HowToUseAbilityTrainerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.checkuptimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HotKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpacebarStopStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SStopRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PPauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMixerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommaMinusSlowDownBy5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullstopPlusSpeedUpBy5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LLoopOnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mp3checker = New System.Windows.Forms.Timer(Me.components)
        Me.plusbuttn = New System.Windows.Forms.Button()
        Me.minusbttn = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pausetimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.FinishBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StopRec
        '
        Me.StopRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopRec.Location = New System.Drawing.Point(623, 47)
        Me.StopRec.Name = "StopRec"
        Me.StopRec.Size = New System.Drawing.Size(103, 48)
        Me.StopRec.TabIndex = 202
        Me.StopRec.Text = "Stop Recording"
        Me.StopRec.UseVisualStyleBackColor = True
        Me.StopRec.Visible = False
        '
        'RecBttn
        '
        Me.RecBttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecBttn.Location = New System.Drawing.Point(514, 47)
        Me.RecBttn.Name = "RecBttn"
        Me.RecBttn.Size = New System.Drawing.Size(103, 48)
        Me.RecBttn.TabIndex = 201
        Me.RecBttn.Text = "Record"
        Me.RecBttn.UseVisualStyleBackColor = True
        Me.RecBttn.Visible = False
        '
        'SundcontrolsBTN
        '
        Me.SundcontrolsBTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SundcontrolsBTN.Location = New System.Drawing.Point(823, 27)
        Me.SundcontrolsBTN.Name = "SundcontrolsBTN"
        Me.SundcontrolsBTN.Size = New System.Drawing.Size(151, 74)
        Me.SundcontrolsBTN.TabIndex = 200
        Me.SundcontrolsBTN.Text = "Sound Controls (choose your default recording input here)"
        Me.SundcontrolsBTN.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.FinishLabel)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.startlabel)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 257)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 35)
        Me.GroupBox1.TabIndex = 198
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(469, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 133
        Me.Label12.Text = "Finish Marker"
        '
        'FinishLabel
        '
        Me.FinishLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinishLabel.Location = New System.Drawing.Point(565, 14)
        Me.FinishLabel.Name = "FinishLabel"
        Me.FinishLabel.Size = New System.Drawing.Size(87, 20)
        Me.FinishLabel.TabIndex = 133
        Me.FinishLabel.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(308, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Start Marker"
        '
        'startlabel
        '
        Me.startlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startlabel.Location = New System.Drawing.Point(394, 14)
        Me.startlabel.Name = "startlabel"
        Me.startlabel.Size = New System.Drawing.Size(63, 18)
        Me.startlabel.TabIndex = 132
        Me.startlabel.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(655, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(159, 16)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Playing at 100% of speed"
        '
        'LoopBtn
        '
        Me.LoopBtn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoopBtn.Location = New System.Drawing.Point(928, 194)
        Me.LoopBtn.Name = "LoopBtn"
        Me.LoopBtn.Size = New System.Drawing.Size(72, 54)
        Me.LoopBtn.TabIndex = 197
        Me.LoopBtn.Text = "Turn on Loop"
        Me.LoopBtn.UseVisualStyleBackColor = True
        '
        'FinishBar
        '
        Me.FinishBar.AutoSize = False
        Me.FinishBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FinishBar.Location = New System.Drawing.Point(34, 221)
        Me.FinishBar.Maximum = 1000
        Me.FinishBar.Name = "FinishBar"
        Me.FinishBar.Size = New System.Drawing.Size(888, 27)
        Me.FinishBar.TabIndex = 196
        Me.FinishBar.Value = 1000
        '
        'Startbar
        '
        Me.Startbar.AutoSize = False
        Me.Startbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Startbar.Location = New System.Drawing.Point(34, 194)
        Me.Startbar.Maximum = 1000
        Me.Startbar.Name = "Startbar"
        Me.Startbar.Size = New System.Drawing.Size(888, 35)
        Me.Startbar.TabIndex = 195
        '
        'speedBar
        '
        Me.speedBar.Location = New System.Drawing.Point(15, 296)
        Me.speedBar.Maximum = 250
        Me.speedBar.Minimum = 50
        Me.speedBar.Name = "speedBar"
        Me.speedBar.Size = New System.Drawing.Size(933, 25)
        Me.speedBar.TabIndex = 194
        Me.speedBar.Value = 100
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(916, 348)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(44, 43)
        Me.Button9.TabIndex = 193
        Me.Button9.Text = "250%"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(455, 348)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(44, 43)
        Me.Button6.TabIndex = 190
        Me.Button6.Text = "150%"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'HowToUseAbilityTrainerToolStripMenuItem
        '
        Me.HowToUseAbilityTrainerToolStripMenuItem.Name = "HowToUseAbilityTrainerToolStripMenuItem"
        Me.HowToUseAbilityTrainerToolStripMenuItem.Size = New System.Drawing.Size(157, 20)
        Me.HowToUseAbilityTrainerToolStripMenuItem.Text = "How to Use Ability Trainer"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(692, 348)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(44, 43)
        Me.Button8.TabIndex = 192
        Me.Button8.Text = "200%"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(576, 348)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(44, 43)
        Me.Button7.TabIndex = 191
        Me.Button7.Text = "175%"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(341, 348)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 43)
        Me.Button5.TabIndex = 189
        Me.Button5.Text = "125%"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(110, 348)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(35, 43)
        Me.Button3.TabIndex = 187
        Me.Button3.Text = "75%"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(221, 348)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(44, 43)
        Me.Button4.TabIndex = 188
        Me.Button4.Text = "100%"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(8, 348)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 43)
        Me.Button2.TabIndex = 186
        Me.Button2.Text = "50%"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 324)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 21)
        Me.Label8.TabIndex = 185
        Me.Label8.Text = "50 %"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(115, 324)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 21)
        Me.Label7.TabIndex = 184
        Me.Label7.Text = "75 %"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(346, 324)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 21)
        Me.Label6.TabIndex = 183
        Me.Label6.Text = "125 %"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'checkuptimer
        '
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(460, 324)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 21)
        Me.Label5.TabIndex = 182
        Me.Label5.Text = "150 %"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OpenToolStripMenuItem.Text = "Save your Recording"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(581, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 21)
        Me.Label4.TabIndex = 181
        Me.Label4.Text = "175 %"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(921, 324)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 21)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "250 %"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(697, 324)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 21)
        Me.Label2.TabIndex = 179
        Me.Label2.Text = "200 %"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 324)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 21)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "Normal 100%"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(12, 101)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(936, 87)
        Me.Player.TabIndex = 177
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HowToUseAbilityTrainerToolStripMenuItem, Me.HotKeysToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 199
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HotKeysToolStripMenuItem
        '
        Me.HotKeysToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpacebarStopStartToolStripMenuItem, Me.RRecordToolStripMenuItem, Me.SStopRecordToolStripMenuItem, Me.PPauseToolStripMenuItem, Me.MMixerToolStripMenuItem, Me.CommaMinusSlowDownBy5ToolStripMenuItem, Me.FullstopPlusSpeedUpBy5ToolStripMenuItem, Me.LLoopOnOffToolStripMenuItem})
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
        'RRecordToolStripMenuItem
        '
        Me.RRecordToolStripMenuItem.Name = "RRecordToolStripMenuItem"
        Me.RRecordToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.RRecordToolStripMenuItem.Text = "R - record"
        '
        'SStopRecordToolStripMenuItem
        '
        Me.SStopRecordToolStripMenuItem.Name = "SStopRecordToolStripMenuItem"
        Me.SStopRecordToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.SStopRecordToolStripMenuItem.Text = "S - Stop Record"
        '
        'PPauseToolStripMenuItem
        '
        Me.PPauseToolStripMenuItem.Name = "PPauseToolStripMenuItem"
        Me.PPauseToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.PPauseToolStripMenuItem.Text = "P - Pause"
        '
        'MMixerToolStripMenuItem
        '
        Me.MMixerToolStripMenuItem.Name = "MMixerToolStripMenuItem"
        Me.MMixerToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.MMixerToolStripMenuItem.Text = "M - Open Sound Inputs"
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
        'Mp3checker
        '
        '
        'plusbuttn
        '
        Me.plusbuttn.Location = New System.Drawing.Point(954, 296)
        Me.plusbuttn.Name = "plusbuttn"
        Me.plusbuttn.Size = New System.Drawing.Size(20, 25)
        Me.plusbuttn.TabIndex = 203
        Me.plusbuttn.Text = "+"
        Me.plusbuttn.UseVisualStyleBackColor = True
        '
        'minusbttn
        '
        Me.minusbttn.Location = New System.Drawing.Point(0, 296)
        Me.minusbttn.Name = "minusbttn"
        Me.minusbttn.Size = New System.Drawing.Size(15, 24)
        Me.minusbttn.TabIndex = 204
        Me.minusbttn.Text = "-"
        Me.minusbttn.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(15, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(65, 63)
        Me.Panel1.TabIndex = 207
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(101, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 208
        Me.Label9.Text = "Processing...wait..."
        Me.Label9.Visible = False
        '
        'pausetimer
        '
        '
        'AbilityTrainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SightReader_Master.My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(1000, 435)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.minusbttn)
        Me.Controls.Add(Me.plusbuttn)
        Me.Controls.Add(Me.StopRec)
        Me.Controls.Add(Me.RecBttn)
        Me.Controls.Add(Me.SundcontrolsBTN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LoopBtn)
        Me.Controls.Add(Me.FinishBar)
        Me.Controls.Add(Me.Startbar)
        Me.Controls.Add(Me.speedBar)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.Name = "AbilityTrainer"
        Me.Text = "AbilityTrainer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.FinishBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StopRec As System.Windows.Forms.Button
    Friend WithEvents RecBttn As System.Windows.Forms.Button
    Friend WithEvents SundcontrolsBTN As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents FinishLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents startlabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LoopBtn As System.Windows.Forms.Button
    Friend WithEvents FinishBar As System.Windows.Forms.TrackBar
    Friend WithEvents Startbar As System.Windows.Forms.TrackBar
    Friend WithEvents speedBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents HowToUseAbilityTrainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents checkuptimer As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Mp3checker As System.Windows.Forms.Timer
    Friend WithEvents HotKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpacebarStopStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SStopRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMixerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommaMinusSlowDownBy5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullstopPlusSpeedUpBy5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LLoopOnOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents plusbuttn As System.Windows.Forms.Button
    Friend WithEvents minusbttn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pausetimer As System.Windows.Forms.Timer
End Class
