<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordUDevice
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.SuperButton1 = New SightReader_Master.SuperButton()
        Me.RecorderBttn = New SightReader_Master.SuperButton()
        Me.PlayBttn = New SightReader_Master.SuperButton()
        Me.PauseBttn = New SightReader_Master.SuperButton()
        Me.RecPicture = New System.Windows.Forms.PictureBox()
        Me.starterbar = New System.Windows.Forms.HScrollBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SpeedRadio1 = New System.Windows.Forms.RadioButton()
        Me.SpeedRadio2 = New System.Windows.Forms.RadioButton()
        Me.SpeedRadio3 = New System.Windows.Forms.RadioButton()
        Me.InputerLabel = New System.Windows.Forms.Label()
        Me.WMplayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.checkuptimer = New System.Windows.Forms.Timer(Me.components)
        Me.InitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'RecorderBttn
        '
        Me.RecorderBttn.ButtonFunction = "Record"
        Me.RecorderBttn.Location = New System.Drawing.Point(3, 3)
        Me.RecorderBttn.Name = "RecorderBttn"
        Me.RecorderBttn.Size = New System.Drawing.Size(59, 60)
        '
        'PlayBttn
        '
        Me.PlayBttn.ButtonFunction = "Play"
        Me.PlayBttn.Location = New System.Drawing.Point(68, 3)
        Me.PlayBttn.Name = "PlayBttn"
        Me.PlayBttn.Size = New System.Drawing.Size(59, 60)
        Me.PlayBttn.Visible = False
        '
        'PauseBttn
        '
        Me.PauseBttn.ButtonFunction = "Pause"
        Me.PauseBttn.Location = New System.Drawing.Point(133, 3)
        Me.PauseBttn.Name = "PauseBttn"
        Me.PauseBttn.Size = New System.Drawing.Size(59, 60)
        Me.PauseBttn.Visible = False
        '
        'RecPicture
        '
        Me.RecPicture.Location = New System.Drawing.Point(198, 23)
        Me.RecPicture.Name = "RecPicture"
        Me.RecPicture.Size = New System.Drawing.Size(20, 20)
        '
        'starterbar
        '
        Me.starterbar.LargeChange = 1
        Me.starterbar.Location = New System.Drawing.Point(3, 70)
        Me.starterbar.Name = "starterbar"
        Me.starterbar.Size = New System.Drawing.Size(215, 17)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SpeedRadio3)
        Me.GroupBox1.Controls.Add(Me.SpeedRadio2)
        Me.GroupBox1.Controls.Add(Me.SpeedRadio1)
        Me.GroupBox1.Location = New System.Drawing.Point(224, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(81, 90)
        Me.GroupBox1.Text = "Speed"
        '
        'SpeedRadio1
        '
        Me.SpeedRadio1.AutoSize = True
        Me.SpeedRadio1.Checked = True
        Me.SpeedRadio1.Location = New System.Drawing.Point(6, 17)
        Me.SpeedRadio1.Name = "SpeedRadio1"
        Me.SpeedRadio1.Text = "100%"
        '
        'SpeedRadio2
        '
        Me.SpeedRadio2.AutoSize = True
        Me.SpeedRadio2.Location = New System.Drawing.Point(6, 40)
        Me.SpeedRadio2.Name = "SpeedRadio2"
        Me.SpeedRadio2.Text = "50%"
        '
        'SpeedRadio3
        '
        Me.SpeedRadio3.AutoSize = True
        Me.SpeedRadio3.Location = New System.Drawing.Point(6, 63)
        Me.SpeedRadio3.Name = "SpeedRadio3"
        Me.SpeedRadio3.Text = "150%"
        '
        'InputerLabel
        '
        Me.InputerLabel.AutoSize = True
        Me.InputerLabel.Location = New System.Drawing.Point(3, 95)
        Me.InputerLabel.Name = "InputerLabel"
        Me.InputerLabel.Text = "Input"
        '
        'WMplayer
        '
        Me.WMplayer.Location = New System.Drawing.Point(3, 115)
        Me.WMplayer.Name = "WMplayer"
        Me.WMplayer.Size = New System.Drawing.Size(56, 30)
        Me.WMplayer.Visible = False
        '
        'SuperButton1
        '
        Me.SuperButton1.BackColor = System.Drawing.Color.Transparent
        Me.SuperButton1.ButtonFunction = Nothing
        Me.SuperButton1.Location = New System.Drawing.Point(140, 119)
        Me.SuperButton1.Name = "SuperButton1"
        Me.SuperButton1.Size = New System.Drawing.Size(300, 394)
        Me.SuperButton1.SizeButton = 0
        Me.SuperButton1.TabIndex = 0
        Me.Controls.Add(Me.SuperButton1)
        Me.Controls.Add(Me.RecorderBttn)
        Me.Controls.Add(Me.PlayBttn)
        Me.Controls.Add(Me.PauseBttn)
        Me.Controls.Add(Me.RecPicture)
        Me.Controls.Add(Me.starterbar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.InputerLabel)
        Me.Controls.Add(Me.WMplayer)
        '
        'RecordUDevice
        '
        Me.Name = "RecordUDevice"
        Me.Size = New System.Drawing.Size(308, 150)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RecPicture As System.Windows.Forms.PictureBox
    Friend WithEvents RecorderBttn As SightReader_Master.SuperButton
    Friend WithEvents PlayBttn As SightReader_Master.SuperButton
    Friend WithEvents PauseBttn As SightReader_Master.SuperButton
    Friend WithEvents starterbar As System.Windows.Forms.HScrollBar
    Friend WithEvents InputerLabel As System.Windows.Forms.Label
    Friend WithEvents checkuptimer As System.Windows.Forms.Timer
    Friend WithEvents WMplayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SpeedRadio3 As System.Windows.Forms.RadioButton
    Friend WithEvents SpeedRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents SpeedRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents InitTimer As System.Windows.Forms.Timer
    Friend WithEvents SuperButton1 As SightReader_Master.SuperButton
End Class
