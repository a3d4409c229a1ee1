<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chordchooser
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
        Me.Rootchoice = New System.Windows.Forms.ListBox
        Me.chordtype = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Rootchoice
        '
        Me.Rootchoice.BackColor = System.Drawing.Color.Black
        Me.Rootchoice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rootchoice.Font = New System.Drawing.Font("Nom2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rootchoice.ForeColor = System.Drawing.Color.Yellow
        Me.Rootchoice.FormattingEnabled = True
        Me.Rootchoice.ItemHeight = 21
        Me.Rootchoice.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "A", "B", "Cb", "Db", "Eb", "Fb", "Gb", "Ab", "Bb", "C#", "D#", "E#", "F#", "G#", "A#", "B#"})
        Me.Rootchoice.Location = New System.Drawing.Point(1, 0)
        Me.Rootchoice.MultiColumn = True
        Me.Rootchoice.Name = "Rootchoice"
        Me.Rootchoice.Size = New System.Drawing.Size(243, 252)
        Me.Rootchoice.TabIndex = 0
        '
        'chordtype
        '
        Me.chordtype.BackColor = System.Drawing.Color.Black
        Me.chordtype.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chordtype.ForeColor = System.Drawing.Color.Yellow
        Me.chordtype.FormattingEnabled = True
        Me.chordtype.ItemHeight = 23
        Me.chordtype.Location = New System.Drawing.Point(202, 0)
        Me.chordtype.MultiColumn = True
        Me.chordtype.Name = "chordtype"
        Me.chordtype.Size = New System.Drawing.Size(447, 326)
        Me.chordtype.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(23, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 42)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chordchooser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 324)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chordtype)
        Me.Controls.Add(Me.Rootchoice)
        Me.Name = "chordchooser"
        Me.Opacity = 0.5
        Me.Text = "Chord Chooser"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Rootchoice As System.Windows.Forms.ListBox
    Friend WithEvents chordtype As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
