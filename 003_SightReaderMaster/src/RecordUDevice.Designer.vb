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
        Me.SuperButton1 = New SightReader_Master.SuperButton()
        Me.SuspendLayout()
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
