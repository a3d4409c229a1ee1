' Declares part of an options window as a Windows Forms form. It holds control fields for a tab
' page, grouping buttons with a name box and preset list, a bank of numbered check boxes and
' picture boxes, a group box with two radio buttons, a tool strip with a settings combo box and
' save and delete buttons, a timer and a key selector, plus three private drawing fields. Every
' control field is Friend and WithEvents, so code elsewhere in the assembly can reach it, and
' handlers that use Handles clauses attach whenever a control is assigned to its field.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new Button here unhooks Handles-based
    ''' handlers from the old instance and hooks them to the new one, and the same holds for every
    ''' field in this block.
    ''' </summary>
    Friend WithEvents NonegroupBttn As System.Windows.Forms.Button
    Friend WithEvents AllgroupBttn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameGroupingTBox As System.Windows.Forms.TextBox
    Friend WithEvents DGroupingBttn As System.Windows.Forms.Button
    Friend WithEvents SgroupingBttn As System.Windows.Forms.Button
    Friend WithEvents GroupingPresetList As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Declaration order does not set tab order or position, so listing the check boxes from 29
    ''' down to 1 changes nothing on screen; TabIndex, Location and the order controls are added to
    ''' a container decide that.
    ''' </summary>
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' If both radio buttons sit in the same container, checking one clears the other
    ''' automatically.
    ''' </summary>
    Friend WithEvents SimpleAccRB As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' CBSettings, btnSaveSetup and BTNdeletesetting are tool strip items rather than controls, so
    ''' they belong to a ToolStrip's Items collection instead of a Controls collection.
    ''' </summary>
    Friend WithEvents CBSettings As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnSaveSetup As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ToolStripButton4 and ToolStripButton5 are typed as ToolStripSeparator despite their names,
    ''' so they draw only a divider and lack button members such as Checked.
    ''' </summary>
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTNdeletesetting As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch these controls
    ''' directly, but a long-running handler freezes the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Keyshow As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Swingbttn is a ListBox, not a button, so code reaching it works through items and selection.
    ''' </summary>
    Friend WithEvents Swingbttn As System.Windows.Forms.ListBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents NameText As System.Windows.Forms.Label

    ''' <summary>
    ''' At class level, Dim makes these fields Private, and currentbox stays Nothing until something
    ''' assigns a PictureBox to it.
    ''' </summary>
    Dim currentbox As PictureBox
    ''' <summary>
    ''' Bitmaps hold native GDI+ memory, so replacing bmp or board without disposing the old image
    ''' leaves that memory in use until finalization.
    ''' </summary>
    Dim bmp As Bitmap
    Dim board As Bitmap

End Class
