<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Addscale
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Keylist = New System.Windows.Forms.ComboBox()
        Me.Scaleslistbox = New System.Windows.Forms.ListBox()
        Me.Noteslabel = New System.Windows.Forms.Label()
        Me.Deletebttn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NameText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DescriptionText = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Degreelist = New System.Windows.Forms.CheckedListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Specialbox = New System.Windows.Forms.ComboBox()
        Me.SaveBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Key"
        '
        'Keylist
        '
        Me.Keylist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Keylist.Location = New System.Drawing.Point(60, 9)
        Me.Keylist.Name = "Keylist"
        Me.Keylist.Size = New System.Drawing.Size(80, 21)
        Me.Keylist.TabIndex = 0
        '
        'Scaleslistbox
        '
        Me.Scaleslistbox.Location = New System.Drawing.Point(12, 40)
        Me.Scaleslistbox.Name = "Scaleslistbox"
        Me.Scaleslistbox.Size = New System.Drawing.Size(180, 199)
        Me.Scaleslistbox.TabIndex = 1
        '
        'Noteslabel
        '
        Me.Noteslabel.Location = New System.Drawing.Point(12, 278)
        Me.Noteslabel.Name = "Noteslabel"
        Me.Noteslabel.Size = New System.Drawing.Size(440, 20)
        '
        'Deletebttn
        '
        Me.Deletebttn.Location = New System.Drawing.Point(12, 245)
        Me.Deletebttn.Name = "Deletebttn"
        Me.Deletebttn.Size = New System.Drawing.Size(100, 25)
        Me.Deletebttn.TabIndex = 2
        Me.Deletebttn.Text = "Delete scale"
        Me.Deletebttn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Name"
        '
        'NameText
        '
        Me.NameText.Location = New System.Drawing.Point(290, 9)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(160, 20)
        Me.NameText.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(210, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Description"
        '
        'DescriptionText
        '
        Me.DescriptionText.Location = New System.Drawing.Point(290, 35)
        Me.DescriptionText.Name = "DescriptionText"
        Me.DescriptionText.Size = New System.Drawing.Size(160, 20)
        Me.DescriptionText.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(210, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Degrees (with 1)"
        '
        'Degreelist
        '
        Me.Degreelist.CheckOnClick = True
        Me.Degreelist.Items.AddRange(New Object() {"b2", "2", "b3", "3", "4", "#4", "b5", "5", "b6", "6", "b7", "7"})
        Me.Degreelist.Location = New System.Drawing.Point(210, 82)
        Me.Degreelist.Name = "Degreelist"
        Me.Degreelist.Size = New System.Drawing.Size(100, 184)
        Me.Degreelist.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(320, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Passing note"
        '
        'Specialbox
        '
        Me.Specialbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Specialbox.Items.AddRange(New Object() {"none", "b2", "2", "b3", "3", "4", "#4", "b5", "5", "b6", "6", "b7", "7"})
        Me.Specialbox.Location = New System.Drawing.Point(320, 100)
        Me.Specialbox.Name = "Specialbox"
        Me.Specialbox.Size = New System.Drawing.Size(80, 21)
        Me.Specialbox.TabIndex = 6
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(320, 140)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(100, 25)
        Me.SaveBtn.TabIndex = 7
        Me.SaveBtn.Text = "Save scale"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'Addscale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 309)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Keylist)
        Me.Controls.Add(Me.Scaleslistbox)
        Me.Controls.Add(Me.Noteslabel)
        Me.Controls.Add(Me.Deletebttn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DescriptionText)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Degreelist)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Specialbox)
        Me.Controls.Add(Me.SaveBtn)
        Me.Name = "Addscale"
        Me.Text = "Add Scales"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox
    Friend WithEvents Scaleslistbox As System.Windows.Forms.ListBox
    Friend WithEvents Noteslabel As System.Windows.Forms.Label
    Friend WithEvents Deletebttn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Degreelist As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Specialbox As System.Windows.Forms.ComboBox
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
End Class
