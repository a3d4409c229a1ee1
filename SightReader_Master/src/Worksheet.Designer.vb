<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkSheet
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GraphicLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveThisFileYouveCreatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllFromGraphicListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLibraryToolbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScaleImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendImageToBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateImage90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Clockwize90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AntiClockwize90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlipVerticallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditTitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSlectedShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSteupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintWorksheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressF1ForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.TitleTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PrintWin = New System.Windows.Forms.PrintDialog()
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(5, 0)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Location = New System.Drawing.Point(0, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(185, 719)
        Me.Panel1.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GraphicLibraryToolStripMenuItem, Me.ShowLibraryToolbarToolStripMenuItem, Me.ScaleImageToolStripMenuItem, Me.RotateImage90ToolStripMenuItem, Me.AddTextToolStripMenuItem, Me.DeleteSlectedShapeToolStripMenuItem, Me.PrintThisPageToolStripMenuItem, Me.ExitToolStripMenuItem1, Me.PressF1ForHelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GraphicLibraryToolStripMenuItem
        '
        Me.GraphicLibraryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem, Me.SaveThisFileYouveCreatedToolStripMenuItem, Me.ClearAllFromGraphicListToolStripMenuItem, Me.ClearAllToolStripMenuItem})
        Me.GraphicLibraryToolStripMenuItem.Name = "GraphicLibraryToolStripMenuItem"
        Me.GraphicLibraryToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.GraphicLibraryToolStripMenuItem.Text = "Graphics"
        '
        'CopyImageFromClipboardToCurrentLibraryToolStripMenuItem
        '
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Name = "CopyImageFromClipboardToCurrentLibraryToolStripMenuItem"
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Text = "Copy Image from Clipboard to current Library"
        '
        'SaveThisFileYouveCreatedToolStripMenuItem
        '
        Me.SaveThisFileYouveCreatedToolStripMenuItem.Name = "SaveThisFileYouveCreatedToolStripMenuItem"
        Me.SaveThisFileYouveCreatedToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.SaveThisFileYouveCreatedToolStripMenuItem.Text = "Save This File You've Created"
        '
        'ClearAllFromGraphicListToolStripMenuItem
        '
        Me.ClearAllFromGraphicListToolStripMenuItem.Name = "ClearAllFromGraphicListToolStripMenuItem"
        Me.ClearAllFromGraphicListToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.ClearAllFromGraphicListToolStripMenuItem.Text = "Clear All from Graphic List"
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.ClearAllToolStripMenuItem.Text = "Clear All"
        '
        'ShowLibraryToolbarToolStripMenuItem
        '
        Me.ShowLibraryToolbarToolStripMenuItem.Name = "ShowLibraryToolbarToolStripMenuItem"
        Me.ShowLibraryToolbarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ShowLibraryToolbarToolStripMenuItem.Size = New System.Drawing.Size(128, 20)
        Me.ShowLibraryToolbarToolStripMenuItem.Text = "Show Library toolbar"
        '
        'ScaleImageToolStripMenuItem
        '
        Me.ScaleImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.SendImageToBackToolStripMenuItem})
        Me.ScaleImageToolStripMenuItem.Name = "ScaleImageToolStripMenuItem"
        Me.ScaleImageToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.ScaleImageToolStripMenuItem.Text = "Scale Image"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem2.Text = "25 %"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem3.Text = "50 %"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem4.Text = "75 %"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem5.Text = "100 %"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem6.Text = "150 %"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem7.Text = "200 %"
        '
        'SendImageToBackToolStripMenuItem
        '
        Me.SendImageToBackToolStripMenuItem.Name = "SendImageToBackToolStripMenuItem"
        Me.SendImageToBackToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SendImageToBackToolStripMenuItem.Text = "Send Image to Back"
        '
        'RotateImage90ToolStripMenuItem
        '
        Me.RotateImage90ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Clockwize90ToolStripMenuItem, Me.AntiClockwize90ToolStripMenuItem, Me.FlipVerticallyToolStripMenuItem})
        Me.RotateImage90ToolStripMenuItem.Name = "RotateImage90ToolStripMenuItem"
        Me.RotateImage90ToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.RotateImage90ToolStripMenuItem.Text = "Rotate Image"
        '
        'Clockwize90ToolStripMenuItem
        '
        Me.Clockwize90ToolStripMenuItem.Name = "Clockwize90ToolStripMenuItem"
        Me.Clockwize90ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.Clockwize90ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.Clockwize90ToolStripMenuItem.Text = "clockwize 90%"
        '
        'AntiClockwize90ToolStripMenuItem
        '
        Me.AntiClockwize90ToolStripMenuItem.Name = "AntiClockwize90ToolStripMenuItem"
        Me.AntiClockwize90ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.AntiClockwize90ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AntiClockwize90ToolStripMenuItem.Text = "anti - clockwize 90%"
        '
        'FlipVerticallyToolStripMenuItem
        '
        Me.FlipVerticallyToolStripMenuItem.Name = "FlipVerticallyToolStripMenuItem"
        Me.FlipVerticallyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.FlipVerticallyToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.FlipVerticallyToolStripMenuItem.Text = "Flip Vertically"
        '
        'AddTextToolStripMenuItem
        '
        Me.AddTextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextToolStripMenuItem, Me.EditTitleToolStripMenuItem})
        Me.AddTextToolStripMenuItem.Name = "AddTextToolStripMenuItem"
        Me.AddTextToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.AddTextToolStripMenuItem.Text = "Text"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.TextToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.TextToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.TextToolStripMenuItem.Text = "Add Text"
        '
        'EditTitleToolStripMenuItem
        '
        Me.EditTitleToolStripMenuItem.Name = "EditTitleToolStripMenuItem"
        Me.EditTitleToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.EditTitleToolStripMenuItem.Text = "Edit Title"
        '
        'DeleteSlectedShapeToolStripMenuItem
        '
        Me.DeleteSlectedShapeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteSelectedShapeToolStripMenuItem, Me.DeleteSelectedTextToolStripMenuItem})
        Me.DeleteSlectedShapeToolStripMenuItem.Name = "DeleteSlectedShapeToolStripMenuItem"
        Me.DeleteSlectedShapeToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.DeleteSlectedShapeToolStripMenuItem.Text = "Delete"
        '
        'DeleteSelectedShapeToolStripMenuItem
        '
        Me.DeleteSelectedShapeToolStripMenuItem.Name = "DeleteSelectedShapeToolStripMenuItem"
        Me.DeleteSelectedShapeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteSelectedShapeToolStripMenuItem.Text = "Delete Selected Shape"
        '
        'DeleteSelectedTextToolStripMenuItem
        '
        Me.DeleteSelectedTextToolStripMenuItem.Name = "DeleteSelectedTextToolStripMenuItem"
        Me.DeleteSelectedTextToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteSelectedTextToolStripMenuItem.Text = "Delete Selected Text"
        '
        'PrintThisPageToolStripMenuItem
        '
        Me.PrintThisPageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageSteupToolStripMenuItem, Me.PrintWorksheetToolStripMenuItem})
        Me.PrintThisPageToolStripMenuItem.Name = "PrintThisPageToolStripMenuItem"
        Me.PrintThisPageToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.PrintThisPageToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintThisPageToolStripMenuItem.Text = "Print"
        '
        'PageSteupToolStripMenuItem
        '
        Me.PageSteupToolStripMenuItem.Name = "PageSteupToolStripMenuItem"
        Me.PageSteupToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PageSteupToolStripMenuItem.Text = "Page Setup"
        '
        'PrintWorksheetToolStripMenuItem
        '
        Me.PrintWorksheetToolStripMenuItem.Name = "PrintWorksheetToolStripMenuItem"
        Me.PrintWorksheetToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PrintWorksheetToolStripMenuItem.Text = "Print Worksheet"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'PressF1ForHelpToolStripMenuItem
        '
        Me.PressF1ForHelpToolStripMenuItem.Name = "PressF1ForHelpToolStripMenuItem"
        Me.PressF1ForHelpToolStripMenuItem.Size = New System.Drawing.Size(147, 20)
        Me.PressF1ForHelpToolStripMenuItem.Text = "See the help for this tool"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoScrollMargin = New System.Drawing.Size(10, 0)
        Me.Panel2.Controls.Add(Me.TitleLabel)
        Me.Panel2.Controls.Add(Me.TitleTextBox)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1025, 719)
        Me.Panel2.TabIndex = 8
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(210, 37)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(157, 32)
        Me.TitleLabel.TabIndex = 10
        Me.TitleLabel.Text = "WorkSheet"
        '
        'TitleTextBox
        '
        Me.TitleTextBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleTextBox.Location = New System.Drawing.Point(206, 34)
        Me.TitleTextBox.Name = "TitleTextBox"
        Me.TitleTextBox.Size = New System.Drawing.Size(721, 39)
        Me.TitleTextBox.TabIndex = 9
        Me.TitleTextBox.Text = "WorkSheet"
        Me.TitleTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TitleTextBox.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(170, -27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 1050)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.ExitToolStripMenuItem.Text = "Exit"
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
        'WorkSheet
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "WorkSheet"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "WorkSheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShowLibraryToolbarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScaleImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateImage90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Clockwize90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlipVerticallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AntiClockwize90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSlectedShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraphicLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageFromClipboardToCurrentLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveThisFileYouveCreatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ClearAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllFromGraphicListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendImageToBackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PageSteupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintWorksheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
