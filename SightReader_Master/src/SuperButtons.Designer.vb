<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuperButton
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SuperButton))
        Me.StopPress = New System.Windows.Forms.PictureBox
        Me.StopS = New System.Windows.Forms.PictureBox
        Me.StopNS = New System.Windows.Forms.PictureBox
        Me.RecordPress = New System.Windows.Forms.PictureBox
        Me.RecordS = New System.Windows.Forms.PictureBox
        Me.RecordNS = New System.Windows.Forms.PictureBox
        Me.PausePress = New System.Windows.Forms.PictureBox
        Me.PauseS = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PauseNS = New System.Windows.Forms.PictureBox
        Me.PlayPress = New System.Windows.Forms.PictureBox
        Me.PlayS = New System.Windows.Forms.PictureBox
        Me.PlayNS = New System.Windows.Forms.PictureBox
        Me.NormalPress = New System.Windows.Forms.PictureBox
        Me.NormalS = New System.Windows.Forms.PictureBox
        Me.NormalNS = New System.Windows.Forms.PictureBox
        CType(Me.StopPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PausePress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalNS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StopPress
        '
        Me.StopPress.BackColor = System.Drawing.Color.Transparent
        Me.StopPress.BackgroundImage = CType(resources.GetObject("StopPress.BackgroundImage"), System.Drawing.Image)
        Me.StopPress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopPress.Location = New System.Drawing.Point(130, 264)
        Me.StopPress.Name = "StopPress"
        Me.StopPress.Size = New System.Drawing.Size(59, 60)
        Me.StopPress.TabIndex = 59
        Me.StopPress.TabStop = False
        '
        'StopS
        '
        Me.StopS.BackColor = System.Drawing.Color.Transparent
        Me.StopS.BackgroundImage = CType(resources.GetObject("StopS.BackgroundImage"), System.Drawing.Image)
        Me.StopS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopS.Location = New System.Drawing.Point(65, 264)
        Me.StopS.Name = "StopS"
        Me.StopS.Size = New System.Drawing.Size(59, 60)
        Me.StopS.TabIndex = 58
        Me.StopS.TabStop = False
        '
        'StopNS
        '
        Me.StopNS.BackColor = System.Drawing.Color.Transparent
        Me.StopNS.BackgroundImage = CType(resources.GetObject("StopNS.BackgroundImage"), System.Drawing.Image)
        Me.StopNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopNS.Location = New System.Drawing.Point(0, 264)
        Me.StopNS.Name = "StopNS"
        Me.StopNS.Size = New System.Drawing.Size(59, 60)
        Me.StopNS.TabIndex = 57
        Me.StopNS.TabStop = False
        '
        'RecordPress
        '
        Me.RecordPress.BackColor = System.Drawing.Color.Transparent
        Me.RecordPress.BackgroundImage = CType(resources.GetObject("RecordPress.BackgroundImage"), System.Drawing.Image)
        Me.RecordPress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RecordPress.Location = New System.Drawing.Point(130, 198)
        Me.RecordPress.Name = "RecordPress"
        Me.RecordPress.Size = New System.Drawing.Size(59, 60)
        Me.RecordPress.TabIndex = 56
        Me.RecordPress.TabStop = False
        '
        'RecordS
        '
        Me.RecordS.BackColor = System.Drawing.Color.Transparent
        Me.RecordS.BackgroundImage = CType(resources.GetObject("RecordS.BackgroundImage"), System.Drawing.Image)
        Me.RecordS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RecordS.Location = New System.Drawing.Point(65, 198)
        Me.RecordS.Name = "RecordS"
        Me.RecordS.Size = New System.Drawing.Size(59, 60)
        Me.RecordS.TabIndex = 55
        Me.RecordS.TabStop = False
        '
        'RecordNS
        '
        Me.RecordNS.BackColor = System.Drawing.Color.Transparent
        Me.RecordNS.BackgroundImage = CType(resources.GetObject("RecordNS.BackgroundImage"), System.Drawing.Image)
        Me.RecordNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RecordNS.Location = New System.Drawing.Point(0, 198)
        Me.RecordNS.Name = "RecordNS"
        Me.RecordNS.Size = New System.Drawing.Size(59, 60)
        Me.RecordNS.TabIndex = 54
        Me.RecordNS.TabStop = False
        '
        'PausePress
        '
        Me.PausePress.BackColor = System.Drawing.Color.Transparent
        Me.PausePress.BackgroundImage = CType(resources.GetObject("PausePress.BackgroundImage"), System.Drawing.Image)
        Me.PausePress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PausePress.Location = New System.Drawing.Point(130, 132)
        Me.PausePress.Name = "PausePress"
        Me.PausePress.Size = New System.Drawing.Size(59, 60)
        Me.PausePress.TabIndex = 53
        Me.PausePress.TabStop = False
        '
        'PauseS
        '
        Me.PauseS.BackColor = System.Drawing.Color.Transparent
        Me.PauseS.BackgroundImage = CType(resources.GetObject("PauseS.BackgroundImage"), System.Drawing.Image)
        Me.PauseS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PauseS.Location = New System.Drawing.Point(65, 132)
        Me.PauseS.Name = "PauseS"
        Me.PauseS.Size = New System.Drawing.Size(59, 60)
        Me.PauseS.TabIndex = 52
        Me.PauseS.TabStop = False
        '
        'Timer1
        '
        '
        'PauseNS
        '
        Me.PauseNS.BackColor = System.Drawing.Color.Transparent
        Me.PauseNS.BackgroundImage = CType(resources.GetObject("PauseNS.BackgroundImage"), System.Drawing.Image)
        Me.PauseNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PauseNS.Location = New System.Drawing.Point(0, 132)
        Me.PauseNS.Name = "PauseNS"
        Me.PauseNS.Size = New System.Drawing.Size(59, 60)
        Me.PauseNS.TabIndex = 51
        Me.PauseNS.TabStop = False
        '
        'PlayPress
        '
        Me.PlayPress.BackColor = System.Drawing.Color.Transparent
        Me.PlayPress.BackgroundImage = CType(resources.GetObject("PlayPress.BackgroundImage"), System.Drawing.Image)
        Me.PlayPress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayPress.Location = New System.Drawing.Point(130, 66)
        Me.PlayPress.Name = "PlayPress"
        Me.PlayPress.Size = New System.Drawing.Size(59, 60)
        Me.PlayPress.TabIndex = 50
        Me.PlayPress.TabStop = False
        '
        'PlayS
        '
        Me.PlayS.BackColor = System.Drawing.Color.Transparent
        Me.PlayS.BackgroundImage = CType(resources.GetObject("PlayS.BackgroundImage"), System.Drawing.Image)
        Me.PlayS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayS.Location = New System.Drawing.Point(65, 66)
        Me.PlayS.Name = "PlayS"
        Me.PlayS.Size = New System.Drawing.Size(59, 60)
        Me.PlayS.TabIndex = 49
        Me.PlayS.TabStop = False
        '
        'PlayNS
        '
        Me.PlayNS.BackColor = System.Drawing.Color.Transparent
        Me.PlayNS.BackgroundImage = CType(resources.GetObject("PlayNS.BackgroundImage"), System.Drawing.Image)
        Me.PlayNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayNS.Location = New System.Drawing.Point(0, 66)
        Me.PlayNS.Name = "PlayNS"
        Me.PlayNS.Size = New System.Drawing.Size(59, 60)
        Me.PlayNS.TabIndex = 48
        Me.PlayNS.TabStop = False
        '
        'NormalPress
        '
        Me.NormalPress.BackColor = System.Drawing.Color.Transparent
        Me.NormalPress.BackgroundImage = CType(resources.GetObject("NormalPress.BackgroundImage"), System.Drawing.Image)
        Me.NormalPress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NormalPress.Location = New System.Drawing.Point(130, 0)
        Me.NormalPress.Name = "NormalPress"
        Me.NormalPress.Size = New System.Drawing.Size(59, 60)
        Me.NormalPress.TabIndex = 47
        Me.NormalPress.TabStop = False
        '
        'NormalS
        '
        Me.NormalS.BackColor = System.Drawing.Color.Transparent
        Me.NormalS.BackgroundImage = CType(resources.GetObject("NormalS.BackgroundImage"), System.Drawing.Image)
        Me.NormalS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NormalS.Location = New System.Drawing.Point(65, 0)
        Me.NormalS.Name = "NormalS"
        Me.NormalS.Size = New System.Drawing.Size(59, 60)
        Me.NormalS.TabIndex = 46
        Me.NormalS.TabStop = False
        '
        'NormalNS
        '
        Me.NormalNS.BackColor = System.Drawing.Color.Transparent
        Me.NormalNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NormalNS.Image = CType(resources.GetObject("NormalNS.Image"), System.Drawing.Image)
        Me.NormalNS.Location = New System.Drawing.Point(0, 0)
        Me.NormalNS.Name = "NormalNS"
        Me.NormalNS.Size = New System.Drawing.Size(59, 60)
        Me.NormalNS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.NormalNS.TabIndex = 45
        Me.NormalNS.TabStop = False
        '
        'SuperButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.StopPress)
        Me.Controls.Add(Me.StopS)
        Me.Controls.Add(Me.StopNS)
        Me.Controls.Add(Me.RecordPress)
        Me.Controls.Add(Me.RecordS)
        Me.Controls.Add(Me.RecordNS)
        Me.Controls.Add(Me.PausePress)
        Me.Controls.Add(Me.PauseS)
        Me.Controls.Add(Me.PauseNS)
        Me.Controls.Add(Me.PlayPress)
        Me.Controls.Add(Me.PlayS)
        Me.Controls.Add(Me.PlayNS)
        Me.Controls.Add(Me.NormalPress)
        Me.Controls.Add(Me.NormalS)
        Me.Controls.Add(Me.NormalNS)
        Me.Name = "SuperButton"
        Me.Size = New System.Drawing.Size(195, 351)
        CType(Me.StopPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PausePress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalNS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StopPress As System.Windows.Forms.PictureBox
    Friend WithEvents StopS As System.Windows.Forms.PictureBox
    Friend WithEvents StopNS As System.Windows.Forms.PictureBox
    Friend WithEvents RecordPress As System.Windows.Forms.PictureBox
    Friend WithEvents RecordS As System.Windows.Forms.PictureBox
    Friend WithEvents RecordNS As System.Windows.Forms.PictureBox
    Friend WithEvents PausePress As System.Windows.Forms.PictureBox
    Friend WithEvents PauseS As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PauseNS As System.Windows.Forms.PictureBox
    Friend WithEvents PlayPress As System.Windows.Forms.PictureBox
    Friend WithEvents PlayS As System.Windows.Forms.PictureBox
    Friend WithEvents PlayNS As System.Windows.Forms.PictureBox
    Friend WithEvents NormalPress As System.Windows.Forms.PictureBox
    Friend WithEvents NormalS As System.Windows.Forms.PictureBox
    Friend WithEvents NormalNS As System.Windows.Forms.PictureBox

End Class
