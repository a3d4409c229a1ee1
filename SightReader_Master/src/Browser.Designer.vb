<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Browser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Browser))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LornefenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToChordLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrinolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrinolorDordaliaAtMySpaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TheBrinolorDordaliaGuitarSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransribeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingingSuccessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurePitchperfectPitchCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreeStuffAndOtherUsefulToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastestVersionAvailableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 24)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(920, 540)
        Me.WebBrowser1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.LornefenToolStripMenuItem, Me.BrinolorToolStripMenuItem, Me.CloseBrowserToolStripMenuItem, Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(920, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'LornefenToolStripMenuItem
        '
        Me.LornefenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem, Me.ConnectToChordLibraryToolStripMenuItem, Me.LastestVersionAvailableToolStripMenuItem})
        Me.LornefenToolStripMenuItem.Name = "LornefenToolStripMenuItem"
        Me.LornefenToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.LornefenToolStripMenuItem.Text = "Lornefen"
        '
        'ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem
        '
        Me.ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem.Name = "ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem"
        Me.ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem.Size = New System.Drawing.Size(398, 22)
        Me.ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem.Text = "Connect to www.lornefen.example (check for SRM updates)"
        '
        'ConnectToChordLibraryToolStripMenuItem
        '
        Me.ConnectToChordLibraryToolStripMenuItem.Name = "ConnectToChordLibraryToolStripMenuItem"
        Me.ConnectToChordLibraryToolStripMenuItem.Size = New System.Drawing.Size(398, 22)
        Me.ConnectToChordLibraryToolStripMenuItem.Text = "Connect to Chord Library and GFW Skill Courses"
        '
        'BrinolorToolStripMenuItem
        '
        Me.BrinolorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrinolorDordaliaAtMySpaceToolStripMenuItem, Me.TheBrinolorDordaliaGuitarSiteToolStripMenuItem})
        Me.BrinolorToolStripMenuItem.Name = "BrinolorToolStripMenuItem"
        Me.BrinolorToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.BrinolorToolStripMenuItem.Text = "Brinolor Dordalia"
        '
        'BrinolorDordaliaAtMySpaceToolStripMenuItem
        '
        Me.BrinolorDordaliaAtMySpaceToolStripMenuItem.Name = "BrinolorDordaliaAtMySpaceToolStripMenuItem"
        Me.BrinolorDordaliaAtMySpaceToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.BrinolorDordaliaAtMySpaceToolStripMenuItem.Text = "Brinolor Dordalia at MySpace"
        '
        'TheBrinolorDordaliaGuitarSiteToolStripMenuItem
        '
        Me.TheBrinolorDordaliaGuitarSiteToolStripMenuItem.Name = "TheBrinolorDordaliaGuitarSiteToolStripMenuItem"
        Me.TheBrinolorDordaliaGuitarSiteToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.TheBrinolorDordaliaGuitarSiteToolStripMenuItem.Text = "The Brinolor Dordalia Guitar Site"
        '
        'CloseBrowserToolStripMenuItem
        '
        Me.CloseBrowserToolStripMenuItem.Name = "CloseBrowserToolStripMenuItem"
        Me.CloseBrowserToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.CloseBrowserToolStripMenuItem.Text = "Close Browser"
        '
        'ToolsToCompleteYourPracticeStudioToolStripMenuItem
        '
        Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransribeToolStripMenuItem, Me.SingingSuccessToolStripMenuItem, Me.PurePitchperfectPitchCourseToolStripMenuItem, Me.FreeStuffAndOtherUsefulToolsToolStripMenuItem})
        Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem.Name = "ToolsToCompleteYourPracticeStudioToolStripMenuItem"
        Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem.Size = New System.Drawing.Size(224, 20)
        Me.ToolsToCompleteYourPracticeStudioToolStripMenuItem.Text = "Tools to complete your Practice Studio"
        '
        'TransribeToolStripMenuItem
        '
        Me.TransribeToolStripMenuItem.Name = "TransribeToolStripMenuItem"
        Me.TransribeToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.TransribeToolStripMenuItem.Text = "Transcribe!"
        '
        'SingingSuccessToolStripMenuItem
        '
        Me.SingingSuccessToolStripMenuItem.Name = "SingingSuccessToolStripMenuItem"
        Me.SingingSuccessToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SingingSuccessToolStripMenuItem.Text = "Singing Success"
        '
        'PurePitchperfectPitchCourseToolStripMenuItem
        '
        Me.PurePitchperfectPitchCourseToolStripMenuItem.Name = "PurePitchperfectPitchCourseToolStripMenuItem"
        Me.PurePitchperfectPitchCourseToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.PurePitchperfectPitchCourseToolStripMenuItem.Text = "Pure Pitch (perfect pitch course)"
        '
        'FreeStuffAndOtherUsefulToolsToolStripMenuItem
        '
        Me.FreeStuffAndOtherUsefulToolsToolStripMenuItem.Name = "FreeStuffAndOtherUsefulToolsToolStripMenuItem"
        Me.FreeStuffAndOtherUsefulToolsToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.FreeStuffAndOtherUsefulToolsToolStripMenuItem.Text = "Free Stuff and other useful tools!"
        '
        'LastestVersionAvailableToolStripMenuItem
        '
        Me.LastestVersionAvailableToolStripMenuItem.Name = "LastestVersionAvailableToolStripMenuItem"
        Me.LastestVersionAvailableToolStripMenuItem.Size = New System.Drawing.Size(398, 22)
        Me.LastestVersionAvailableToolStripMenuItem.Text = "Lastest Version Available"
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 564)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Browser"
        Me.Text = "Browser"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LornefenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectToChordLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrinolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrinolorDordaliaAtMySpaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TheBrinolorDordaliaGuitarSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToCompleteYourPracticeStudioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransribeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurePitchperfectPitchCourseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingingSuccessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FreeStuffAndOtherUsefulToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastestVersionAvailableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
