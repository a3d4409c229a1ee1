<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgCreator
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
        Me.Rootlist = New System.Windows.Forms.ComboBox()
        Me.Chordlist = New System.Windows.Forms.ComboBox()
        Me.Addbttn = New System.Windows.Forms.Button()
        Me.Proglist = New System.Windows.Forms.ListBox()
        Me.Removebttn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TempoBox = New System.Windows.Forms.NumericUpDown()
        Me.Playbttn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NameText = New System.Windows.Forms.TextBox()
        Me.Savebttn = New System.Windows.Forms.Button()
        CType(Me.TempoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Key, root and chord"
        '
        'Keylist
        '
        Me.Keylist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Keylist.Location = New System.Drawing.Point(12, 30)
        Me.Keylist.Name = "Keylist"
        Me.Keylist.Size = New System.Drawing.Size(60, 21)
        Me.Keylist.TabIndex = 0
        '
        'Rootlist
        '
        Me.Rootlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rootlist.Location = New System.Drawing.Point(78, 30)
        Me.Rootlist.Name = "Rootlist"
        Me.Rootlist.Size = New System.Drawing.Size(60, 21)
        Me.Rootlist.TabIndex = 1
        '
        'Chordlist
        '
        Me.Chordlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Chordlist.Location = New System.Drawing.Point(144, 30)
        Me.Chordlist.Name = "Chordlist"
        Me.Chordlist.Size = New System.Drawing.Size(140, 21)
        Me.Chordlist.TabIndex = 2
        '
        'Addbttn
        '
        Me.Addbttn.Location = New System.Drawing.Point(290, 28)
        Me.Addbttn.Name = "Addbttn"
        Me.Addbttn.Size = New System.Drawing.Size(80, 25)
        Me.Addbttn.TabIndex = 3
        Me.Addbttn.Text = "Add chord"
        Me.Addbttn.UseVisualStyleBackColor = True
        '
        'Proglist
        '
        Me.Proglist.Location = New System.Drawing.Point(12, 62)
        Me.Proglist.Name = "Proglist"
        Me.Proglist.Size = New System.Drawing.Size(180, 160)
        Me.Proglist.TabIndex = 4
        '
        'Removebttn
        '
        Me.Removebttn.Location = New System.Drawing.Point(210, 62)
        Me.Removebttn.Name = "Removebttn"
        Me.Removebttn.Size = New System.Drawing.Size(110, 25)
        Me.Removebttn.TabIndex = 5
        Me.Removebttn.Text = "Remove chord"
        Me.Removebttn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Tempo"
        '
        'TempoBox
        '
        Me.TempoBox.Location = New System.Drawing.Point(260, 98)
        Me.TempoBox.Maximum = New Decimal(New Integer() {340, 0, 0, 0})
        Me.TempoBox.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TempoBox.Name = "TempoBox"
        Me.TempoBox.Size = New System.Drawing.Size(60, 20)
        Me.TempoBox.TabIndex = 6
        Me.TempoBox.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Playbttn
        '
        Me.Playbttn.Location = New System.Drawing.Point(210, 126)
        Me.Playbttn.Name = "Playbttn"
        Me.Playbttn.Size = New System.Drawing.Size(110, 25)
        Me.Playbttn.TabIndex = 7
        Me.Playbttn.Text = "Play"
        Me.Playbttn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(210, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Name"
        '
        'NameText
        '
        Me.NameText.Location = New System.Drawing.Point(260, 161)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(110, 20)
        Me.NameText.TabIndex = 8
        '
        'Savebttn
        '
        Me.Savebttn.Location = New System.Drawing.Point(210, 190)
        Me.Savebttn.Name = "Savebttn"
        Me.Savebttn.Size = New System.Drawing.Size(110, 25)
        Me.Savebttn.TabIndex = 9
        Me.Savebttn.Text = "Save"
        Me.Savebttn.UseVisualStyleBackColor = True
        '
        'ProgCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 234)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Keylist)
        Me.Controls.Add(Me.Rootlist)
        Me.Controls.Add(Me.Chordlist)
        Me.Controls.Add(Me.Addbttn)
        Me.Controls.Add(Me.Proglist)
        Me.Controls.Add(Me.Removebttn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TempoBox)
        Me.Controls.Add(Me.Playbttn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Savebttn)
        Me.Name = "ProgCreator"
        Me.Text = "Progression Creator"
        CType(Me.TempoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox
    Friend WithEvents Rootlist As System.Windows.Forms.ComboBox
    Friend WithEvents Chordlist As System.Windows.Forms.ComboBox
    Friend WithEvents Addbttn As System.Windows.Forms.Button
    Friend WithEvents Proglist As System.Windows.Forms.ListBox
    Friend WithEvents Removebttn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TempoBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Playbttn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents Savebttn As System.Windows.Forms.Button
End Class
