<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Speedo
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
        Me.Speedlabel = New System.Windows.Forms.Label()
        Me.Startbttn = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StartTempo = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StepTempo = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TopTempo = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.StartTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StepTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Speedlabel
        '
        Me.Speedlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speedlabel.Location = New System.Drawing.Point(12, 9)
        Me.Speedlabel.Name = "Speedlabel"
        Me.Speedlabel.Size = New System.Drawing.Size(236, 35)
        Me.Speedlabel.TabIndex = 0
        Me.Speedlabel.Text = "60 bpm"
        Me.Speedlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Startbttn
        '
        Me.Startbttn.Location = New System.Drawing.Point(80, 134)
        Me.Startbttn.Name = "Startbttn"
        Me.Startbttn.Size = New System.Drawing.Size(100, 28)
        Me.Startbttn.TabIndex = 7
        Me.Startbttn.Text = "Start"
        Me.Startbttn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Start at"
        '
        'StartTempo
        '
        Me.StartTempo.Location = New System.Drawing.Point(128, 52)
        Me.StartTempo.Maximum = New Decimal(New Integer() {340, 0, 0, 0})
        Me.StartTempo.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.StartTempo.Name = "StartTempo"
        Me.StartTempo.Size = New System.Drawing.Size(60, 20)
        Me.StartTempo.TabIndex = 2
        Me.StartTempo.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Add per bar"
        '
        'StepTempo
        '
        Me.StepTempo.Location = New System.Drawing.Point(128, 78)
        Me.StepTempo.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.StepTempo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StepTempo.Name = "StepTempo"
        Me.StepTempo.Size = New System.Drawing.Size(60, 20)
        Me.StepTempo.TabIndex = 4
        Me.StepTempo.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Up to"
        '
        'TopTempo
        '
        Me.TopTempo.Location = New System.Drawing.Point(128, 104)
        Me.TopTempo.Maximum = New Decimal(New Integer() {340, 0, 0, 0})
        Me.TopTempo.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TopTempo.Name = "TopTempo"
        Me.TopTempo.Size = New System.Drawing.Size(60, 20)
        Me.TopTempo.TabIndex = 6
        Me.TopTempo.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Speedo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 174)
        Me.Controls.Add(Me.Startbttn)
        Me.Controls.Add(Me.StartTempo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StepTempo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TopTempo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Speedlabel)
        Me.Name = "Speedo"
        Me.Text = "Speedo"
        Me.TopMost = True
        CType(Me.StartTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StepTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopTempo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Speedlabel As System.Windows.Forms.Label
    Friend WithEvents Startbttn As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StartTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StepTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TopTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
