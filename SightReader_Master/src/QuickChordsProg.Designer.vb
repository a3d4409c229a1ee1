<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickChordsProg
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
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.AddBttn = New System.Windows.Forms.Button()
        Me.PlayBttn = New System.Windows.Forms.Button()
        Me.ClearBttn = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 212)
        Me.ListBox1.TabIndex = 0
        '
        'AddBttn
        '
        Me.AddBttn.Location = New System.Drawing.Point(218, 12)
        Me.AddBttn.Name = "AddBttn"
        Me.AddBttn.Size = New System.Drawing.Size(110, 24)
        Me.AddBttn.TabIndex = 1
        Me.AddBttn.Text = "Add Shown Chord"
        Me.AddBttn.UseVisualStyleBackColor = True
        '
        'PlayBttn
        '
        Me.PlayBttn.Location = New System.Drawing.Point(218, 42)
        Me.PlayBttn.Name = "PlayBttn"
        Me.PlayBttn.Size = New System.Drawing.Size(110, 24)
        Me.PlayBttn.TabIndex = 2
        Me.PlayBttn.Text = "Play / Stop"
        Me.PlayBttn.UseVisualStyleBackColor = True
        '
        'ClearBttn
        '
        Me.ClearBttn.Location = New System.Drawing.Point(218, 72)
        Me.ClearBttn.Name = "ClearBttn"
        Me.ClearBttn.Size = New System.Drawing.Size(110, 24)
        Me.ClearBttn.TabIndex = 3
        Me.ClearBttn.Text = "Clear"
        Me.ClearBttn.UseVisualStyleBackColor = True
        '
        'QuickChordsProg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 236)
        Me.Controls.Add(Me.ClearBttn)
        Me.Controls.Add(Me.PlayBttn)
        Me.Controls.Add(Me.AddBttn)
        Me.Controls.Add(Me.ListBox1)
        Me.Name = "QuickChordsProg"
        Me.Text = "QuickChords Programmer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents AddBttn As System.Windows.Forms.Button
    Friend WithEvents PlayBttn As System.Windows.Forms.Button
    Friend WithEvents ClearBttn As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
