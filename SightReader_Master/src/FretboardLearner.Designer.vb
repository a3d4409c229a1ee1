<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FretboardLearner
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
        Me.Fretboard = New System.Windows.Forms.Panel()
        Me.Answerbox = New System.Windows.Forms.TextBox()
        Me.Checkbttn = New System.Windows.Forms.Button()
        Me.Nextbttn = New System.Windows.Forms.Button()
        Me.Resultlabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Fretboard
        '
        Me.Fretboard.BackColor = System.Drawing.Color.White
        Me.Fretboard.BackgroundImage = My.Resources.Resources.longfretboard
        Me.Fretboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Fretboard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Fretboard.Location = New System.Drawing.Point(12, 12)
        Me.Fretboard.Name = "Fretboard"
        Me.Fretboard.Size = New System.Drawing.Size(568, 128)
        '
        'Answerbox
        '
        Me.Answerbox.Location = New System.Drawing.Point(12, 152)
        Me.Answerbox.Name = "Answerbox"
        Me.Answerbox.Size = New System.Drawing.Size(60, 20)
        Me.Answerbox.TabIndex = 0
        '
        'Checkbttn
        '
        Me.Checkbttn.Location = New System.Drawing.Point(80, 150)
        Me.Checkbttn.Name = "Checkbttn"
        Me.Checkbttn.Size = New System.Drawing.Size(70, 25)
        Me.Checkbttn.TabIndex = 1
        Me.Checkbttn.Text = "Check"
        Me.Checkbttn.UseVisualStyleBackColor = True
        '
        'Nextbttn
        '
        Me.Nextbttn.Location = New System.Drawing.Point(156, 150)
        Me.Nextbttn.Name = "Nextbttn"
        Me.Nextbttn.Size = New System.Drawing.Size(70, 25)
        Me.Nextbttn.TabIndex = 2
        Me.Nextbttn.Text = "Next"
        Me.Nextbttn.UseVisualStyleBackColor = True
        '
        'Resultlabel
        '
        Me.Resultlabel.Location = New System.Drawing.Point(240, 155)
        Me.Resultlabel.Name = "Resultlabel"
        Me.Resultlabel.Size = New System.Drawing.Size(300, 20)
        '
        'FretboardLearner
        '
        Me.AcceptButton = Me.Checkbttn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 186)
        Me.Controls.Add(Me.Fretboard)
        Me.Controls.Add(Me.Answerbox)
        Me.Controls.Add(Me.Checkbttn)
        Me.Controls.Add(Me.Nextbttn)
        Me.Controls.Add(Me.Resultlabel)
        Me.Name = "FretboardLearner"
        Me.Text = "Learn the Fretboard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Fretboard As System.Windows.Forms.Panel
    Friend WithEvents Answerbox As System.Windows.Forms.TextBox
    Friend WithEvents Checkbttn As System.Windows.Forms.Button
    Friend WithEvents Nextbttn As System.Windows.Forms.Button
    Friend WithEvents Resultlabel As System.Windows.Forms.Label
End Class
