<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tuner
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
        Me.Instrumentlist = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Stringlist = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Instrumentlist
        '
        Me.Instrumentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Instrumentlist.Items.AddRange(New Object() {"Guitar", "Bass"})
        Me.Instrumentlist.Location = New System.Drawing.Point(12, 12)
        Me.Instrumentlist.Name = "Instrumentlist"
        Me.Instrumentlist.Size = New System.Drawing.Size(160, 21)
        Me.Instrumentlist.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Click a string to hear it"
        '
        'Stringlist
        '
        Me.Stringlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Stringlist.ItemHeight = 20
        Me.Stringlist.Location = New System.Drawing.Point(12, 60)
        Me.Stringlist.Name = "Stringlist"
        Me.Stringlist.Size = New System.Drawing.Size(160, 124)
        Me.Stringlist.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Tuner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 196)
        Me.Controls.Add(Me.Instrumentlist)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Stringlist)
        Me.Name = "Tuner"
        Me.Text = "Tuner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Instrumentlist As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Stringlist As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
