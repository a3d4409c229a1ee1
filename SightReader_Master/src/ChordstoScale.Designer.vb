<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChordstoScale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChordstoScale))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Dg1 = New System.Windows.Forms.Label()
        Me.Dg2 = New System.Windows.Forms.Label()
        Me.Dg3 = New System.Windows.Forms.Label()
        Me.Dg4 = New System.Windows.Forms.Label()
        Me.Dg5 = New System.Windows.Forms.Label()
        Me.Dg6 = New System.Windows.Forms.Label()
        Me.Dg7 = New System.Windows.Forms.Label()
        Me.Dg9 = New System.Windows.Forms.Label()
        Me.Dg10 = New System.Windows.Forms.Label()
        Me.Dg11 = New System.Windows.Forms.Label()
        Me.dg8 = New System.Windows.Forms.Label()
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
        Me.Dg12 = New System.Windows.Forms.Label()
        Me.nt12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Camerabttn = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The Harmonized Chord Series for "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(343, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "C Major"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(908, 484)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Dg1
        '
        Me.Dg1.BackColor = System.Drawing.Color.Transparent
        Me.Dg1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg1.ForeColor = System.Drawing.Color.Black
        Me.Dg1.Location = New System.Drawing.Point(26, 53)
        Me.Dg1.Name = "Dg1"
        Me.Dg1.Size = New System.Drawing.Size(25, 21)
        Me.Dg1.TabIndex = 3
        Me.Dg1.Text = "R"
        '
        'Dg2
        '
        Me.Dg2.BackColor = System.Drawing.Color.Transparent
        Me.Dg2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg2.ForeColor = System.Drawing.Color.Black
        Me.Dg2.Location = New System.Drawing.Point(107, 53)
        Me.Dg2.Name = "Dg2"
        Me.Dg2.Size = New System.Drawing.Size(25, 21)
        Me.Dg2.TabIndex = 4
        Me.Dg2.Text = "R"
        '
        'Dg3
        '
        Me.Dg3.BackColor = System.Drawing.Color.Transparent
        Me.Dg3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg3.ForeColor = System.Drawing.Color.Black
        Me.Dg3.Location = New System.Drawing.Point(188, 53)
        Me.Dg3.Name = "Dg3"
        Me.Dg3.Size = New System.Drawing.Size(25, 21)
        Me.Dg3.TabIndex = 5
        Me.Dg3.Text = "R"
        '
        'Dg4
        '
        Me.Dg4.BackColor = System.Drawing.Color.Transparent
        Me.Dg4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg4.ForeColor = System.Drawing.Color.Black
        Me.Dg4.Location = New System.Drawing.Point(269, 53)
        Me.Dg4.Name = "Dg4"
        Me.Dg4.Size = New System.Drawing.Size(25, 21)
        Me.Dg4.TabIndex = 6
        Me.Dg4.Text = "R"
        '
        'Dg5
        '
        Me.Dg5.BackColor = System.Drawing.Color.Transparent
        Me.Dg5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg5.ForeColor = System.Drawing.Color.Black
        Me.Dg5.Location = New System.Drawing.Point(350, 53)
        Me.Dg5.Name = "Dg5"
        Me.Dg5.Size = New System.Drawing.Size(25, 21)
        Me.Dg5.TabIndex = 7
        Me.Dg5.Text = "R"
        '
        'Dg6
        '
        Me.Dg6.BackColor = System.Drawing.Color.Transparent
        Me.Dg6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg6.ForeColor = System.Drawing.Color.Black
        Me.Dg6.Location = New System.Drawing.Point(431, 53)
        Me.Dg6.Name = "Dg6"
        Me.Dg6.Size = New System.Drawing.Size(25, 21)
        Me.Dg6.TabIndex = 8
        Me.Dg6.Text = "R"
        '
        'Dg7
        '
        Me.Dg7.BackColor = System.Drawing.Color.Transparent
        Me.Dg7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg7.ForeColor = System.Drawing.Color.Black
        Me.Dg7.Location = New System.Drawing.Point(512, 53)
        Me.Dg7.Name = "Dg7"
        Me.Dg7.Size = New System.Drawing.Size(25, 21)
        Me.Dg7.TabIndex = 9
        Me.Dg7.Text = "R"
        '
        'Dg9
        '
        Me.Dg9.BackColor = System.Drawing.Color.Transparent
        Me.Dg9.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg9.ForeColor = System.Drawing.Color.Black
        Me.Dg9.Location = New System.Drawing.Point(674, 53)
        Me.Dg9.Name = "Dg9"
        Me.Dg9.Size = New System.Drawing.Size(25, 21)
        Me.Dg9.TabIndex = 10
        Me.Dg9.Text = "R"
        '
        'Dg10
        '
        Me.Dg10.BackColor = System.Drawing.Color.Transparent
        Me.Dg10.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg10.ForeColor = System.Drawing.Color.Black
        Me.Dg10.Location = New System.Drawing.Point(755, 53)
        Me.Dg10.Name = "Dg10"
        Me.Dg10.Size = New System.Drawing.Size(25, 21)
        Me.Dg10.TabIndex = 11
        Me.Dg10.Text = "R"
        '
        'Dg11
        '
        Me.Dg11.BackColor = System.Drawing.Color.Transparent
        Me.Dg11.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg11.ForeColor = System.Drawing.Color.Black
        Me.Dg11.Location = New System.Drawing.Point(836, 53)
        Me.Dg11.Name = "Dg11"
        Me.Dg11.Size = New System.Drawing.Size(25, 21)
        Me.Dg11.TabIndex = 12
        Me.Dg11.Text = "R"
        '
        'dg8
        '
        Me.dg8.BackColor = System.Drawing.Color.Transparent
        Me.dg8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dg8.ForeColor = System.Drawing.Color.Black
        Me.dg8.Location = New System.Drawing.Point(593, 53)
        Me.dg8.Name = "dg8"
        Me.dg8.Size = New System.Drawing.Size(25, 21)
        Me.dg8.TabIndex = 13
        Me.dg8.Text = "R"
        '
        'nt8
        '
        Me.nt8.BackColor = System.Drawing.Color.Transparent
        Me.nt8.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt8.ForeColor = System.Drawing.Color.Black
        Me.nt8.Location = New System.Drawing.Point(593, 87)
        Me.nt8.Name = "nt8"
        Me.nt8.Size = New System.Drawing.Size(25, 21)
        Me.nt8.TabIndex = 24
        Me.nt8.Text = "R"
        '
        'nt11
        '
        Me.nt11.BackColor = System.Drawing.Color.Transparent
        Me.nt11.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt11.ForeColor = System.Drawing.Color.Black
        Me.nt11.Location = New System.Drawing.Point(836, 87)
        Me.nt11.Name = "nt11"
        Me.nt11.Size = New System.Drawing.Size(25, 21)
        Me.nt11.TabIndex = 23
        Me.nt11.Text = "R"
        '
        'nt10
        '
        Me.nt10.BackColor = System.Drawing.Color.Transparent
        Me.nt10.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt10.ForeColor = System.Drawing.Color.Black
        Me.nt10.Location = New System.Drawing.Point(755, 87)
        Me.nt10.Name = "nt10"
        Me.nt10.Size = New System.Drawing.Size(25, 21)
        Me.nt10.TabIndex = 22
        Me.nt10.Text = "R"
        '
        'nt9
        '
        Me.nt9.BackColor = System.Drawing.Color.Transparent
        Me.nt9.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt9.ForeColor = System.Drawing.Color.Black
        Me.nt9.Location = New System.Drawing.Point(674, 87)
        Me.nt9.Name = "nt9"
        Me.nt9.Size = New System.Drawing.Size(25, 21)
        Me.nt9.TabIndex = 21
        Me.nt9.Text = "R"
        '
        'nt7
        '
        Me.nt7.BackColor = System.Drawing.Color.Transparent
        Me.nt7.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt7.ForeColor = System.Drawing.Color.Black
        Me.nt7.Location = New System.Drawing.Point(512, 87)
        Me.nt7.Name = "nt7"
        Me.nt7.Size = New System.Drawing.Size(25, 21)
        Me.nt7.TabIndex = 20
        Me.nt7.Text = "R"
        '
        'nt6
        '
        Me.nt6.BackColor = System.Drawing.Color.Transparent
        Me.nt6.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt6.ForeColor = System.Drawing.Color.Black
        Me.nt6.Location = New System.Drawing.Point(431, 87)
        Me.nt6.Name = "nt6"
        Me.nt6.Size = New System.Drawing.Size(25, 21)
        Me.nt6.TabIndex = 19
        Me.nt6.Text = "R"
        '
        'nt5
        '
        Me.nt5.BackColor = System.Drawing.Color.Transparent
        Me.nt5.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt5.ForeColor = System.Drawing.Color.Black
        Me.nt5.Location = New System.Drawing.Point(350, 87)
        Me.nt5.Name = "nt5"
        Me.nt5.Size = New System.Drawing.Size(25, 21)
        Me.nt5.TabIndex = 18
        Me.nt5.Text = "R"
        '
        'nt4
        '
        Me.nt4.BackColor = System.Drawing.Color.Transparent
        Me.nt4.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt4.ForeColor = System.Drawing.Color.Black
        Me.nt4.Location = New System.Drawing.Point(269, 87)
        Me.nt4.Name = "nt4"
        Me.nt4.Size = New System.Drawing.Size(25, 21)
        Me.nt4.TabIndex = 17
        Me.nt4.Text = "R"
        '
        'nt3
        '
        Me.nt3.BackColor = System.Drawing.Color.Transparent
        Me.nt3.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt3.ForeColor = System.Drawing.Color.Black
        Me.nt3.Location = New System.Drawing.Point(188, 87)
        Me.nt3.Name = "nt3"
        Me.nt3.Size = New System.Drawing.Size(25, 21)
        Me.nt3.TabIndex = 16
        Me.nt3.Text = "R"
        '
        'nt2
        '
        Me.nt2.BackColor = System.Drawing.Color.Transparent
        Me.nt2.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt2.ForeColor = System.Drawing.Color.Black
        Me.nt2.Location = New System.Drawing.Point(107, 87)
        Me.nt2.Name = "nt2"
        Me.nt2.Size = New System.Drawing.Size(25, 21)
        Me.nt2.TabIndex = 15
        Me.nt2.Text = "R"
        '
        'nt1
        '
        Me.nt1.BackColor = System.Drawing.Color.Transparent
        Me.nt1.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt1.ForeColor = System.Drawing.Color.Black
        Me.nt1.Location = New System.Drawing.Point(25, 87)
        Me.nt1.Name = "nt1"
        Me.nt1.Size = New System.Drawing.Size(25, 21)
        Me.nt1.TabIndex = 14
        Me.nt1.Text = "R"
        '
        'Dg12
        '
        Me.Dg12.BackColor = System.Drawing.Color.Transparent
        Me.Dg12.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dg12.ForeColor = System.Drawing.Color.Black
        Me.Dg12.Location = New System.Drawing.Point(914, 53)
        Me.Dg12.Name = "Dg12"
        Me.Dg12.Size = New System.Drawing.Size(25, 21)
        Me.Dg12.TabIndex = 25
        Me.Dg12.Text = "R"
        '
        'nt12
        '
        Me.nt12.BackColor = System.Drawing.Color.Transparent
        Me.nt12.Font = New System.Drawing.Font("Freak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nt12.ForeColor = System.Drawing.Color.Black
        Me.nt12.Location = New System.Drawing.Point(914, 87)
        Me.nt12.Name = "nt12"
        Me.nt12.Size = New System.Drawing.Size(25, 21)
        Me.nt12.TabIndex = 26
        Me.nt12.Text = "R"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(611, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 27
        '
        'Camerabttn
        '
        Me.Camerabttn.Image = CType(resources.GetObject("Camerabttn.Image"), System.Drawing.Image)
        Me.Camerabttn.Location = New System.Drawing.Point(861, 465)
        Me.Camerabttn.Name = "Camerabttn"
        Me.Camerabttn.Size = New System.Drawing.Size(41, 42)
        Me.Camerabttn.TabIndex = 171
        Me.Camerabttn.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\data\" & _
            "GuitarFreakWorkstation.chm"
        '
        'ChordstoScale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.metalplate
        Me.ClientSize = New System.Drawing.Size(1028, 519)
        Me.Controls.Add(Me.Camerabttn)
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
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ChordstoScale"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Harmonized Chord Series"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Dg1 As System.Windows.Forms.Label
    Friend WithEvents Dg2 As System.Windows.Forms.Label
    Friend WithEvents Dg3 As System.Windows.Forms.Label
    Friend WithEvents Dg4 As System.Windows.Forms.Label
    Friend WithEvents Dg5 As System.Windows.Forms.Label
    Friend WithEvents Dg6 As System.Windows.Forms.Label
    Friend WithEvents Dg7 As System.Windows.Forms.Label
    Friend WithEvents Dg9 As System.Windows.Forms.Label
    Friend WithEvents Dg10 As System.Windows.Forms.Label
    Friend WithEvents Dg11 As System.Windows.Forms.Label
    Friend WithEvents dg8 As System.Windows.Forms.Label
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
    Friend WithEvents Dg12 As System.Windows.Forms.Label
    Friend WithEvents nt12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Camerabttn As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
