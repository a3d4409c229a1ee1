<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PerfectPitch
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
        Me.Playbttn = New System.Windows.Forms.Button()
        Me.Answerlist = New System.Windows.Forms.ComboBox()
        Me.Answerbttn = New System.Windows.Forms.Button()
        Me.Hearbttn = New System.Windows.Forms.Button()
        Me.Resultlabel = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Playbttn
        '
        Me.Playbttn.Location = New System.Drawing.Point(12, 12)
        Me.Playbttn.Name = "Playbttn"
        Me.Playbttn.Size = New System.Drawing.Size(100, 25)
        Me.Playbttn.TabIndex = 0
        Me.Playbttn.Text = "Play a note"
        Me.Playbttn.UseVisualStyleBackColor = True
        '
        'Answerlist
        '
        Me.Answerlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Answerlist.Location = New System.Drawing.Point(12, 48)
        Me.Answerlist.Name = "Answerlist"
        Me.Answerlist.Size = New System.Drawing.Size(60, 21)
        Me.Answerlist.TabIndex = 1
        '
        'Answerbttn
        '
        Me.Answerbttn.Location = New System.Drawing.Point(80, 46)
        Me.Answerbttn.Name = "Answerbttn"
        Me.Answerbttn.Size = New System.Drawing.Size(70, 25)
        Me.Answerbttn.TabIndex = 2
        Me.Answerbttn.Text = "Answer"
        Me.Answerbttn.UseVisualStyleBackColor = True
        '
        'Hearbttn
        '
        Me.Hearbttn.Location = New System.Drawing.Point(156, 46)
        Me.Hearbttn.Name = "Hearbttn"
        Me.Hearbttn.Size = New System.Drawing.Size(70, 25)
        Me.Hearbttn.TabIndex = 3
        Me.Hearbttn.Text = "Hear it"
        Me.Hearbttn.UseVisualStyleBackColor = True
        '
        'Resultlabel
        '
        Me.Resultlabel.Location = New System.Drawing.Point(12, 82)
        Me.Resultlabel.Name = "Resultlabel"
        Me.Resultlabel.Size = New System.Drawing.Size(300, 20)
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'PerfectPitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 114)
        Me.Controls.Add(Me.Playbttn)
        Me.Controls.Add(Me.Answerlist)
        Me.Controls.Add(Me.Answerbttn)
        Me.Controls.Add(Me.Hearbttn)
        Me.Controls.Add(Me.Resultlabel)
        Me.Name = "PerfectPitch"
        Me.Text = "Perfect Pitch Training"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Playbttn As System.Windows.Forms.Button
    Friend WithEvents Answerlist As System.Windows.Forms.ComboBox
    Friend WithEvents Answerbttn As System.Windows.Forms.Button
    Friend WithEvents Hearbttn As System.Windows.Forms.Button
    Friend WithEvents Resultlabel As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
