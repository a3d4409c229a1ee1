<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Resourcesform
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
        Me.components = New System.ComponentModel.Container
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintThisPageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.GraphicLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyPresentGarphicToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchMetronomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PressF1ForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchMiniQuickchordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog
        Me.PrintWin = New System.Windows.Forms.PrintDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(121, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 1050)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'PrintThisPageToolStripMenuItem
        '
        Me.PrintThisPageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageSetupToolStripMenuItem, Me.PrintThisPageToolStripMenuItem1})
        Me.PrintThisPageToolStripMenuItem.Name = "PrintThisPageToolStripMenuItem"
        Me.PrintThisPageToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintThisPageToolStripMenuItem.Text = "Print"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup"
        '
        'PrintThisPageToolStripMenuItem1
        '
        Me.PrintThisPageToolStripMenuItem1.Name = "PrintThisPageToolStripMenuItem1"
        Me.PrintThisPageToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.PrintThisPageToolStripMenuItem1.Text = "Print This Page"
        '
        'CopyImageFromClipboardToCurrentLibraryToolStripMenuItem
        '
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Name = "CopyImageFromClipboardToCurrentLibraryToolStripMenuItem"
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Text = "Load a Resource File"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoScrollMargin = New System.Drawing.Size(10, 0)
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(-57, -37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1025, 719)
        Me.Panel2.TabIndex = 11
        '
        'MenuStrip1
        '
        Me.HelpProvider1.SetHelpNavigator(Me.MenuStrip1, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GraphicLibraryToolStripMenuItem, Me.PrintThisPageToolStripMenuItem, Me.LaunchMetronomeToolStripMenuItem, Me.PressF1ForHelpToolStripMenuItem, Me.LaunchMiniQuickchordsToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.HelpProvider1.SetShowHelp(Me.MenuStrip1, True)
        Me.MenuStrip1.Size = New System.Drawing.Size(908, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GraphicLibraryToolStripMenuItem
        '
        Me.GraphicLibraryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem, Me.CopyPresentGarphicToClipboardToolStripMenuItem})
        Me.GraphicLibraryToolStripMenuItem.Name = "GraphicLibraryToolStripMenuItem"
        Me.GraphicLibraryToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.GraphicLibraryToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.GraphicLibraryToolStripMenuItem.Text = "Graphic Library"
        '
        'CopyPresentGarphicToClipboardToolStripMenuItem
        '
        Me.CopyPresentGarphicToClipboardToolStripMenuItem.Name = "CopyPresentGarphicToClipboardToolStripMenuItem"
        Me.CopyPresentGarphicToClipboardToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.CopyPresentGarphicToClipboardToolStripMenuItem.Text = "Copy Present Graphic to Clipboard"
        '
        'LaunchMetronomeToolStripMenuItem
        '
        Me.LaunchMetronomeToolStripMenuItem.Name = "LaunchMetronomeToolStripMenuItem"
        Me.LaunchMetronomeToolStripMenuItem.Size = New System.Drawing.Size(124, 20)
        Me.LaunchMetronomeToolStripMenuItem.Text = "Launch Metronome"
        '
        'PressF1ForHelpToolStripMenuItem
        '
        Me.PressF1ForHelpToolStripMenuItem.Name = "PressF1ForHelpToolStripMenuItem"
        Me.PressF1ForHelpToolStripMenuItem.Size = New System.Drawing.Size(145, 20)
        Me.PressF1ForHelpToolStripMenuItem.Text = "See the PDF for this tool"
        '
        'LaunchMiniQuickchordsToolStripMenuItem
        '
        Me.LaunchMiniQuickchordsToolStripMenuItem.Name = "LaunchMiniQuickchordsToolStripMenuItem"
        Me.LaunchMiniQuickchordsToolStripMenuItem.Size = New System.Drawing.Size(158, 20)
        Me.LaunchMiniQuickchordsToolStripMenuItem.Text = "Launch Mini quick-chords"
        '
        'Timer1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "F:\Projects\SightReader dot Net\SightReader Master\SightReader Master\bin\Debug\dat" & _
            "a\GuitarFreakWorkstation.chm"
        '
        'PrintWin
        '
        Me.PrintWin.UseEXDialog = True
        '
        'Resourcesform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 618)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Resourcesform"
        Me.Text = "Resources"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageFromClipboardToCurrentLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents GraphicLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CopyPresentGarphicToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchMetronomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintThisPageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents LaunchMiniQuickchordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
