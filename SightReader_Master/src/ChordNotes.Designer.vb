<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChordNotes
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nt8 = New System.Windows.Forms.Label()
        Me.nt7 = New System.Windows.Forms.Label()
        Me.nt6 = New System.Windows.Forms.Label()
        Me.nt5 = New System.Windows.Forms.Label()
        Me.nt4 = New System.Windows.Forms.Label()
        Me.nt3 = New System.Windows.Forms.Label()
        Me.nt2 = New System.Windows.Forms.Label()
        Me.nt1 = New System.Windows.Forms.Label()
        Me.dg8 = New System.Windows.Forms.Label()
        Me.Dg7 = New System.Windows.Forms.Label()
        Me.Dg6 = New System.Windows.Forms.Label()
        Me.Dg5 = New System.Windows.Forms.Label()
        Me.Dg4 = New System.Windows.Forms.Label()
        Me.Dg3 = New System.Windows.Forms.Label()
        Me.Dg2 = New System.Windows.Forms.Label()
        Me.Dg1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(130, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 19)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 19)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Degrees of the "
        '
        'nt8
        '
        Me.nt8.AutoSize = True
        Me.nt8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt8.Location = New System.Drawing.Point(383, 82)
        Me.nt8.Name = "nt8"
        Me.nt8.Size = New System.Drawing.Size(25, 21)
        Me.nt8.TabIndex = 74
        Me.nt8.Text = "R"
        '
        'nt7
        '
        Me.nt7.AutoSize = True
        Me.nt7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt7.Location = New System.Drawing.Point(330, 82)
        Me.nt7.Name = "nt7"
        Me.nt7.Size = New System.Drawing.Size(25, 21)
        Me.nt7.TabIndex = 70
        Me.nt7.Text = "R"
        '
        'nt6
        '
        Me.nt6.AutoSize = True
        Me.nt6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt6.Location = New System.Drawing.Point(277, 82)
        Me.nt6.Name = "nt6"
        Me.nt6.Size = New System.Drawing.Size(25, 21)
        Me.nt6.TabIndex = 69
        Me.nt6.Text = "R"
        '
        'nt5
        '
        Me.nt5.AutoSize = True
        Me.nt5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt5.Location = New System.Drawing.Point(224, 82)
        Me.nt5.Name = "nt5"
        Me.nt5.Size = New System.Drawing.Size(25, 21)
        Me.nt5.TabIndex = 68
        Me.nt5.Text = "R"
        '
        'nt4
        '
        Me.nt4.AutoSize = True
        Me.nt4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt4.Location = New System.Drawing.Point(171, 82)
        Me.nt4.Name = "nt4"
        Me.nt4.Size = New System.Drawing.Size(25, 21)
        Me.nt4.TabIndex = 67
        Me.nt4.Text = "R"
        '
        'nt3
        '
        Me.nt3.AutoSize = True
        Me.nt3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt3.Location = New System.Drawing.Point(118, 82)
        Me.nt3.Name = "nt3"
        Me.nt3.Size = New System.Drawing.Size(25, 21)
        Me.nt3.TabIndex = 66
        Me.nt3.Text = "R"
        '
        'nt2
        '
        Me.nt2.AutoSize = True
        Me.nt2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt2.Location = New System.Drawing.Point(65, 82)
        Me.nt2.Name = "nt2"
        Me.nt2.Size = New System.Drawing.Size(25, 21)
        Me.nt2.TabIndex = 65
        Me.nt2.Text = "R"
        '
        'nt1
        '
        Me.nt1.AutoSize = True
        Me.nt1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt1.Location = New System.Drawing.Point(10, 82)
        Me.nt1.Name = "nt1"
        Me.nt1.Size = New System.Drawing.Size(25, 21)
        Me.nt1.TabIndex = 64
        Me.nt1.Text = "R"
        '
        'dg8
        '
        Me.dg8.AutoSize = True
        Me.dg8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dg8.Location = New System.Drawing.Point(383, 48)
        Me.dg8.Name = "dg8"
        Me.dg8.Size = New System.Drawing.Size(25, 21)
        Me.dg8.TabIndex = 63
        Me.dg8.Text = "R"
        '
        'Dg7
        '
        Me.Dg7.AutoSize = True
        Me.Dg7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg7.Location = New System.Drawing.Point(330, 48)
        Me.Dg7.Name = "Dg7"
        Me.Dg7.Size = New System.Drawing.Size(25, 21)
        Me.Dg7.TabIndex = 59
        Me.Dg7.Text = "R"
        '
        'Dg6
        '
        Me.Dg6.AutoSize = True
        Me.Dg6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg6.Location = New System.Drawing.Point(277, 48)
        Me.Dg6.Name = "Dg6"
        Me.Dg6.Size = New System.Drawing.Size(25, 21)
        Me.Dg6.TabIndex = 58
        Me.Dg6.Text = "R"
        '
        'Dg5
        '
        Me.Dg5.AutoSize = True
        Me.Dg5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg5.Location = New System.Drawing.Point(224, 48)
        Me.Dg5.Name = "Dg5"
        Me.Dg5.Size = New System.Drawing.Size(25, 21)
        Me.Dg5.TabIndex = 57
        Me.Dg5.Text = "R"
        '
        'Dg4
        '
        Me.Dg4.AutoSize = True
        Me.Dg4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg4.Location = New System.Drawing.Point(171, 48)
        Me.Dg4.Name = "Dg4"
        Me.Dg4.Size = New System.Drawing.Size(25, 21)
        Me.Dg4.TabIndex = 56
        Me.Dg4.Text = "R"
        '
        'Dg3
        '
        Me.Dg3.AutoSize = True
        Me.Dg3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg3.Location = New System.Drawing.Point(118, 48)
        Me.Dg3.Name = "Dg3"
        Me.Dg3.Size = New System.Drawing.Size(25, 21)
        Me.Dg3.TabIndex = 55
        Me.Dg3.Text = "R"
        '
        'Dg2
        '
        Me.Dg2.AutoSize = True
        Me.Dg2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg2.Location = New System.Drawing.Point(65, 48)
        Me.Dg2.Name = "Dg2"
        Me.Dg2.Size = New System.Drawing.Size(25, 21)
        Me.Dg2.TabIndex = 54
        Me.Dg2.Text = "R"
        '
        'Dg1
        '
        Me.Dg1.AutoSize = True
        Me.Dg1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg1.Location = New System.Drawing.Point(12, 48)
        Me.Dg1.Name = "Dg1"
        Me.Dg1.Size = New System.Drawing.Size(25, 21)
        Me.Dg1.TabIndex = 53
        Me.Dg1.Text = "R"
        '
        'ChordNotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(450, 126)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nt8)
        Me.Controls.Add(Me.nt7)
        Me.Controls.Add(Me.nt6)
        Me.Controls.Add(Me.nt5)
        Me.Controls.Add(Me.nt4)
        Me.Controls.Add(Me.nt3)
        Me.Controls.Add(Me.nt2)
        Me.Controls.Add(Me.nt1)
        Me.Controls.Add(Me.dg8)
        Me.Controls.Add(Me.Dg7)
        Me.Controls.Add(Me.Dg6)
        Me.Controls.Add(Me.Dg5)
        Me.Controls.Add(Me.Dg4)
        Me.Controls.Add(Me.Dg3)
        Me.Controls.Add(Me.Dg2)
        Me.Controls.Add(Me.Dg1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ChordNotes"
        Me.Text = "ChordNotes"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nt8 As System.Windows.Forms.Label
    Friend WithEvents nt7 As System.Windows.Forms.Label
    Friend WithEvents nt6 As System.Windows.Forms.Label
    Friend WithEvents nt5 As System.Windows.Forms.Label
    Friend WithEvents nt4 As System.Windows.Forms.Label
    Friend WithEvents nt3 As System.Windows.Forms.Label
    Friend WithEvents nt2 As System.Windows.Forms.Label
    Friend WithEvents nt1 As System.Windows.Forms.Label
    Friend WithEvents dg8 As System.Windows.Forms.Label
    Friend WithEvents Dg7 As System.Windows.Forms.Label
    Friend WithEvents Dg6 As System.Windows.Forms.Label
    Friend WithEvents Dg5 As System.Windows.Forms.Label
    Friend WithEvents Dg4 As System.Windows.Forms.Label
    Friend WithEvents Dg3 As System.Windows.Forms.Label
    Friend WithEvents Dg2 As System.Windows.Forms.Label
    Friend WithEvents Dg1 As System.Windows.Forms.Label
End Class
