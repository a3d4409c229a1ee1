<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChordChart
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nt12 = New System.Windows.Forms.Label()
        Me.Dg12 = New System.Windows.Forms.Label()
        Me.nt8 = New System.Windows.Forms.Label()
        Me.nt11 = New System.Windows.Forms.Label()
        Me.nt10 = New System.Windows.Forms.Label()
        Me.nt9 = New System.Windows.Forms.Label()
        Me.nt7 = New System.Windows.Forms.Label()
        Me.nt6 = New System.Windows.Forms.Label()
        Me.nt5 = New System.Windows.Forms.Label()
        Me.nt4 = New System.Windows.Forms.Label()
        Me.nt3 = New System.Windows.Forms.Label()
        Me.nt2 = New System.Windows.Forms.Label()
        Me.nt1 = New System.Windows.Forms.Label()
        Me.dg8 = New System.Windows.Forms.Label()
        Me.Dg11 = New System.Windows.Forms.Label()
        Me.Dg10 = New System.Windows.Forms.Label()
        Me.Dg9 = New System.Windows.Forms.Label()
        Me.Dg7 = New System.Windows.Forms.Label()
        Me.Dg6 = New System.Windows.Forms.Label()
        Me.Dg5 = New System.Windows.Forms.Label()
        Me.Dg4 = New System.Windows.Forms.Label()
        Me.Dg3 = New System.Windows.Forms.Label()
        Me.Dg2 = New System.Windows.Forms.Label()
        Me.Dg1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(598, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 55
        '
        'nt12
        '
        Me.nt12.AutoSize = True
        Me.nt12.BackColor = System.Drawing.Color.Transparent
        Me.nt12.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt12.Location = New System.Drawing.Point(901, 87)
        Me.nt12.Name = "nt12"
        Me.nt12.Size = New System.Drawing.Size(25, 21)
        Me.nt12.TabIndex = 54
        Me.nt12.Text = "R"
        '
        'Dg12
        '
        Me.Dg12.AutoSize = True
        Me.Dg12.BackColor = System.Drawing.Color.Transparent
        Me.Dg12.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg12.Location = New System.Drawing.Point(901, 53)
        Me.Dg12.Name = "Dg12"
        Me.Dg12.Size = New System.Drawing.Size(25, 21)
        Me.Dg12.TabIndex = 53
        Me.Dg12.Text = "R"
        '
        'nt8
        '
        Me.nt8.AutoSize = True
        Me.nt8.BackColor = System.Drawing.Color.Transparent
        Me.nt8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt8.Location = New System.Drawing.Point(580, 87)
        Me.nt8.Name = "nt8"
        Me.nt8.Size = New System.Drawing.Size(25, 21)
        Me.nt8.TabIndex = 52
        Me.nt8.Text = "R"
        '
        'nt11
        '
        Me.nt11.AutoSize = True
        Me.nt11.BackColor = System.Drawing.Color.Transparent
        Me.nt11.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt11.Location = New System.Drawing.Point(823, 87)
        Me.nt11.Name = "nt11"
        Me.nt11.Size = New System.Drawing.Size(25, 21)
        Me.nt11.TabIndex = 51
        Me.nt11.Text = "R"
        '
        'nt10
        '
        Me.nt10.AutoSize = True
        Me.nt10.BackColor = System.Drawing.Color.Transparent
        Me.nt10.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt10.Location = New System.Drawing.Point(742, 87)
        Me.nt10.Name = "nt10"
        Me.nt10.Size = New System.Drawing.Size(25, 21)
        Me.nt10.TabIndex = 50
        Me.nt10.Text = "R"
        '
        'nt9
        '
        Me.nt9.AutoSize = True
        Me.nt9.BackColor = System.Drawing.Color.Transparent
        Me.nt9.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt9.Location = New System.Drawing.Point(661, 87)
        Me.nt9.Name = "nt9"
        Me.nt9.Size = New System.Drawing.Size(25, 21)
        Me.nt9.TabIndex = 49
        Me.nt9.Text = "R"
        '
        'nt7
        '
        Me.nt7.AutoSize = True
        Me.nt7.BackColor = System.Drawing.Color.Transparent
        Me.nt7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt7.Location = New System.Drawing.Point(499, 87)
        Me.nt7.Name = "nt7"
        Me.nt7.Size = New System.Drawing.Size(25, 21)
        Me.nt7.TabIndex = 48
        Me.nt7.Text = "R"
        '
        'nt6
        '
        Me.nt6.AutoSize = True
        Me.nt6.BackColor = System.Drawing.Color.Transparent
        Me.nt6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt6.Location = New System.Drawing.Point(418, 87)
        Me.nt6.Name = "nt6"
        Me.nt6.Size = New System.Drawing.Size(25, 21)
        Me.nt6.TabIndex = 47
        Me.nt6.Text = "R"
        '
        'nt5
        '
        Me.nt5.AutoSize = True
        Me.nt5.BackColor = System.Drawing.Color.Transparent
        Me.nt5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt5.Location = New System.Drawing.Point(337, 87)
        Me.nt5.Name = "nt5"
        Me.nt5.Size = New System.Drawing.Size(25, 21)
        Me.nt5.TabIndex = 46
        Me.nt5.Text = "R"
        '
        'nt4
        '
        Me.nt4.AutoSize = True
        Me.nt4.BackColor = System.Drawing.Color.Transparent
        Me.nt4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt4.Location = New System.Drawing.Point(256, 87)
        Me.nt4.Name = "nt4"
        Me.nt4.Size = New System.Drawing.Size(25, 21)
        Me.nt4.TabIndex = 45
        Me.nt4.Text = "R"
        '
        'nt3
        '
        Me.nt3.AutoSize = True
        Me.nt3.BackColor = System.Drawing.Color.Transparent
        Me.nt3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt3.Location = New System.Drawing.Point(175, 87)
        Me.nt3.Name = "nt3"
        Me.nt3.Size = New System.Drawing.Size(25, 21)
        Me.nt3.TabIndex = 44
        Me.nt3.Text = "R"
        '
        'nt2
        '
        Me.nt2.AutoSize = True
        Me.nt2.BackColor = System.Drawing.Color.Transparent
        Me.nt2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt2.Location = New System.Drawing.Point(94, 87)
        Me.nt2.Name = "nt2"
        Me.nt2.Size = New System.Drawing.Size(25, 21)
        Me.nt2.TabIndex = 43
        Me.nt2.Text = "R"
        '
        'nt1
        '
        Me.nt1.AutoSize = True
        Me.nt1.BackColor = System.Drawing.Color.Transparent
        Me.nt1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt1.Location = New System.Drawing.Point(12, 87)
        Me.nt1.Name = "nt1"
        Me.nt1.Size = New System.Drawing.Size(25, 21)
        Me.nt1.TabIndex = 42
        Me.nt1.Text = "R"
        '
        'dg8
        '
        Me.dg8.AutoSize = True
        Me.dg8.BackColor = System.Drawing.Color.Transparent
        Me.dg8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dg8.Location = New System.Drawing.Point(580, 53)
        Me.dg8.Name = "dg8"
        Me.dg8.Size = New System.Drawing.Size(25, 21)
        Me.dg8.TabIndex = 41
        Me.dg8.Text = "R"
        '
        'Dg11
        '
        Me.Dg11.AutoSize = True
        Me.Dg11.BackColor = System.Drawing.Color.Transparent
        Me.Dg11.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg11.Location = New System.Drawing.Point(823, 53)
        Me.Dg11.Name = "Dg11"
        Me.Dg11.Size = New System.Drawing.Size(25, 21)
        Me.Dg11.TabIndex = 40
        Me.Dg11.Text = "R"
        '
        'Dg10
        '
        Me.Dg10.AutoSize = True
        Me.Dg10.BackColor = System.Drawing.Color.Transparent
        Me.Dg10.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg10.Location = New System.Drawing.Point(742, 53)
        Me.Dg10.Name = "Dg10"
        Me.Dg10.Size = New System.Drawing.Size(25, 21)
        Me.Dg10.TabIndex = 39
        Me.Dg10.Text = "R"
        '
        'Dg9
        '
        Me.Dg9.AutoSize = True
        Me.Dg9.BackColor = System.Drawing.Color.Transparent
        Me.Dg9.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg9.Location = New System.Drawing.Point(661, 53)
        Me.Dg9.Name = "Dg9"
        Me.Dg9.Size = New System.Drawing.Size(25, 21)
        Me.Dg9.TabIndex = 38
        Me.Dg9.Text = "R"
        '
        'Dg7
        '
        Me.Dg7.AutoSize = True
        Me.Dg7.BackColor = System.Drawing.Color.Transparent
        Me.Dg7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg7.Location = New System.Drawing.Point(499, 53)
        Me.Dg7.Name = "Dg7"
        Me.Dg7.Size = New System.Drawing.Size(25, 21)
        Me.Dg7.TabIndex = 37
        Me.Dg7.Text = "R"
        '
        'Dg6
        '
        Me.Dg6.AutoSize = True
        Me.Dg6.BackColor = System.Drawing.Color.Transparent
        Me.Dg6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg6.Location = New System.Drawing.Point(418, 53)
        Me.Dg6.Name = "Dg6"
        Me.Dg6.Size = New System.Drawing.Size(25, 21)
        Me.Dg6.TabIndex = 36
        Me.Dg6.Text = "R"
        '
        'Dg5
        '
        Me.Dg5.AutoSize = True
        Me.Dg5.BackColor = System.Drawing.Color.Transparent
        Me.Dg5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg5.Location = New System.Drawing.Point(337, 53)
        Me.Dg5.Name = "Dg5"
        Me.Dg5.Size = New System.Drawing.Size(25, 21)
        Me.Dg5.TabIndex = 35
        Me.Dg5.Text = "R"
        '
        'Dg4
        '
        Me.Dg4.AutoSize = True
        Me.Dg4.BackColor = System.Drawing.Color.Transparent
        Me.Dg4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg4.Location = New System.Drawing.Point(256, 53)
        Me.Dg4.Name = "Dg4"
        Me.Dg4.Size = New System.Drawing.Size(25, 21)
        Me.Dg4.TabIndex = 34
        Me.Dg4.Text = "R"
        '
        'Dg3
        '
        Me.Dg3.AutoSize = True
        Me.Dg3.BackColor = System.Drawing.Color.Transparent
        Me.Dg3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg3.Location = New System.Drawing.Point(175, 53)
        Me.Dg3.Name = "Dg3"
        Me.Dg3.Size = New System.Drawing.Size(25, 21)
        Me.Dg3.TabIndex = 33
        Me.Dg3.Text = "R"
        '
        'Dg2
        '
        Me.Dg2.AutoSize = True
        Me.Dg2.BackColor = System.Drawing.Color.Transparent
        Me.Dg2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg2.Location = New System.Drawing.Point(94, 53)
        Me.Dg2.Name = "Dg2"
        Me.Dg2.Size = New System.Drawing.Size(25, 21)
        Me.Dg2.TabIndex = 32
        Me.Dg2.Text = "R"
        '
        'Dg1
        '
        Me.Dg1.AutoSize = True
        Me.Dg1.BackColor = System.Drawing.Color.Transparent
        Me.Dg1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg1.Location = New System.Drawing.Point(13, 53)
        Me.Dg1.Name = "Dg1"
        Me.Dg1.Size = New System.Drawing.Size(25, 21)
        Me.Dg1.TabIndex = 31
        Me.Dg1.Text = "R"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(809, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 23)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(330, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 22)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "C "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 22)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "The Harmonized Chord Series for "
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(501, 9)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(121, 30)
        Me.ListBox1.TabIndex = 56
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(628, 9)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(121, 30)
        Me.ListBox2.TabIndex = 57
        Me.ListBox2.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\da" & _
            "ta\GuitarFreakWorkstation.chm"
        '
        'ChordChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(934, 586)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nt12)
        Me.Controls.Add(Me.Dg12)
        Me.Controls.Add(Me.nt8)
        Me.Controls.Add(Me.nt11)
        Me.Controls.Add(Me.nt10)
        Me.Controls.Add(Me.nt9)
        Me.Controls.Add(Me.nt7)
        Me.Controls.Add(Me.nt6)
        Me.Controls.Add(Me.nt5)
        Me.Controls.Add(Me.nt4)
        Me.Controls.Add(Me.nt3)
        Me.Controls.Add(Me.nt2)
        Me.Controls.Add(Me.nt1)
        Me.Controls.Add(Me.dg8)
        Me.Controls.Add(Me.Dg11)
        Me.Controls.Add(Me.Dg10)
        Me.Controls.Add(Me.Dg9)
        Me.Controls.Add(Me.Dg7)
        Me.Controls.Add(Me.Dg6)
        Me.Controls.Add(Me.Dg5)
        Me.Controls.Add(Me.Dg4)
        Me.Controls.Add(Me.Dg3)
        Me.Controls.Add(Me.Dg2)
        Me.Controls.Add(Me.Dg1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.Name = "ChordChart"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "ChordChart"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nt12 As System.Windows.Forms.Label
    Friend WithEvents Dg12 As System.Windows.Forms.Label
    Friend WithEvents nt8 As System.Windows.Forms.Label
    Friend WithEvents nt11 As System.Windows.Forms.Label
    Friend WithEvents nt10 As System.Windows.Forms.Label
    Friend WithEvents nt9 As System.Windows.Forms.Label
    Friend WithEvents nt7 As System.Windows.Forms.Label
    Friend WithEvents nt6 As System.Windows.Forms.Label
    Friend WithEvents nt5 As System.Windows.Forms.Label
    Friend WithEvents nt4 As System.Windows.Forms.Label
    Friend WithEvents nt3 As System.Windows.Forms.Label
    Friend WithEvents nt2 As System.Windows.Forms.Label
    Friend WithEvents nt1 As System.Windows.Forms.Label
    Friend WithEvents dg8 As System.Windows.Forms.Label
    Friend WithEvents Dg11 As System.Windows.Forms.Label
    Friend WithEvents Dg10 As System.Windows.Forms.Label
    Friend WithEvents Dg9 As System.Windows.Forms.Label
    Friend WithEvents Dg7 As System.Windows.Forms.Label
    Friend WithEvents Dg6 As System.Windows.Forms.Label
    Friend WithEvents Dg5 As System.Windows.Forms.Label
    Friend WithEvents Dg4 As System.Windows.Forms.Label
    Friend WithEvents Dg3 As System.Windows.Forms.Label
    Friend WithEvents Dg2 As System.Windows.Forms.Label
    Friend WithEvents Dg1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
