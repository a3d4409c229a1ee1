<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgPlayer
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
        Me.Proglistbox = New System.Windows.Forms.ListBox()
        Me.Chordslabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TempoBox = New System.Windows.Forms.NumericUpDown()
        Me.Playbttn = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.TempoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Proglistbox
        '
        Me.Proglistbox.Location = New System.Drawing.Point(12, 12)
        Me.Proglistbox.Name = "Proglistbox"
        Me.Proglistbox.Size = New System.Drawing.Size(180, 160)
        Me.Proglistbox.TabIndex = 0
        '
        'Chordslabel
        '
        Me.Chordslabel.Location = New System.Drawing.Point(12, 180)
        Me.Chordslabel.Name = "Chordslabel"
        Me.Chordslabel.Size = New System.Drawing.Size(360, 40)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(210, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Tempo"
        '
        'TempoBox
        '
        Me.TempoBox.Location = New System.Drawing.Point(260, 12)
        Me.TempoBox.Maximum = New Decimal(New Integer() {340, 0, 0, 0})
        Me.TempoBox.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TempoBox.Name = "TempoBox"
        Me.TempoBox.Size = New System.Drawing.Size(60, 20)
        Me.TempoBox.TabIndex = 1
        Me.TempoBox.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Playbttn
        '
        Me.Playbttn.Location = New System.Drawing.Point(210, 44)
        Me.Playbttn.Name = "Playbttn"
        Me.Playbttn.Size = New System.Drawing.Size(110, 25)
        Me.Playbttn.TabIndex = 2
        Me.Playbttn.Text = "Play"
        Me.Playbttn.UseVisualStyleBackColor = True
        '
        'ProgPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 226)
        Me.Controls.Add(Me.Proglistbox)
        Me.Controls.Add(Me.Chordslabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TempoBox)
        Me.Controls.Add(Me.Playbttn)
        Me.Name = "ProgPlayer"
        Me.Text = "Progression Player"
        CType(Me.TempoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Proglistbox As System.Windows.Forms.ListBox
    Friend WithEvents Chordslabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TempoBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Playbttn As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
