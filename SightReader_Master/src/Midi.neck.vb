Imports System.Windows
Imports System.Drawing.Imaging
Imports AxWMPLib

Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(neckwindow))
        Me.Camerabttn = New System.Windows.Forms.Button
        Me.Fretboard = New System.Windows.Forms.FlowLayoutPanel
        Me.E6 = New System.Windows.Forms.Label
        Me.F6 = New System.Windows.Forms.Label
        Me.Gb6 = New System.Windows.Forms.Label
        Me.G6 = New System.Windows.Forms.Label
        Me.Ab6 = New System.Windows.Forms.Label
        Me.A6 = New System.Windows.Forms.Label
        Me.Bb6 = New System.Windows.Forms.Label
        Me.B6 = New System.Windows.Forms.Label
        Me.C6 = New System.Windows.Forms.Label
        Me.Db6 = New System.Windows.Forms.Label
        Me.D6 = New System.Windows.Forms.Label
        Me.Eb6 = New System.Windows.Forms.Label
        Me.E61 = New System.Windows.Forms.Label
        Me.F61 = New System.Windows.Forms.Label
        Me.Gb61 = New System.Windows.Forms.Label
        Me.G61 = New System.Windows.Forms.Label
        Me.Ab61 = New System.Windows.Forms.Label
        Me.A61 = New System.Windows.Forms.Label
        Me.Bb61 = New System.Windows.Forms.Label
        Me.B61 = New System.Windows.Forms.Label
        Me.C61 = New System.Windows.Forms.Label
        Me.Db61 = New System.Windows.Forms.Label
        Me.D61 = New System.Windows.Forms.Label
        Me.B5 = New System.Windows.Forms.Label
        Me.C5 = New System.Windows.Forms.Label
        Me.Db5 = New System.Windows.Forms.Label
        Me.D5 = New System.Windows.Forms.Label
        Me.Eb5 = New System.Windows.Forms.Label
        Me.E5 = New System.Windows.Forms.Label
        Me.F5 = New System.Windows.Forms.Label
        Me.Gb5 = New System.Windows.Forms.Label
        Me.G5 = New System.Windows.Forms.Label
        Me.Ab5 = New System.Windows.Forms.Label
        Me.A5 = New System.Windows.Forms.Label
        Me.Bb5 = New System.Windows.Forms.Label
        Me.B51 = New System.Windows.Forms.Label
        Me.C51 = New System.Windows.Forms.Label
        Me.Db51 = New System.Windows.Forms.Label
        Me.D51 = New System.Windows.Forms.Label
        Me.Eb51 = New System.Windows.Forms.Label
        Me.E51 = New System.Windows.Forms.Label
        Me.F51 = New System.Windows.Forms.Label
        Me.Gb51 = New System.Windows.Forms.Label
        Me.G51 = New System.Windows.Forms.Label
        Me.Ab51 = New System.Windows.Forms.Label
        Me.A51 = New System.Windows.Forms.Label
        Me.G4 = New System.Windows.Forms.Label
        Me.Ab4 = New System.Windows.Forms.Label
        Me.A4 = New System.Windows.Forms.Label
        Me.Bb4 = New System.Windows.Forms.Label
        Me.B4 = New System.Windows.Forms.Label
        Me.C4 = New System.Windows.Forms.Label
        Me.Db4 = New System.Windows.Forms.Label
        Me.D4 = New System.Windows.Forms.Label
        Me.Eb4 = New System.Windows.Forms.Label
        Me.E4 = New System.Windows.Forms.Label
        Me.F4 = New System.Windows.Forms.Label
        Me.Gb4 = New System.Windows.Forms.Label
        Me.G41 = New System.Windows.Forms.Label
        Me.Ab41 = New System.Windows.Forms.Label
        Me.A41 = New System.Windows.Forms.Label
        Me.Bb41 = New System.Windows.Forms.Label
        Me.B41 = New System.Windows.Forms.Label
        Me.C41 = New System.Windows.Forms.Label
        Me.Db41 = New System.Windows.Forms.Label
        Me.D41 = New System.Windows.Forms.Label
        Me.Eb41 = New System.Windows.Forms.Label
        Me.E41 = New System.Windows.Forms.Label
        Me.F41 = New System.Windows.Forms.Label
        Me.D3 = New System.Windows.Forms.Label
        Me.Eb3 = New System.Windows.Forms.Label
        Me.E3 = New System.Windows.Forms.Label
        Me.F3 = New System.Windows.Forms.Label
        Me.Gb3 = New System.Windows.Forms.Label
        Me.G3 = New System.Windows.Forms.Label
        Me.Ab3 = New System.Windows.Forms.Label
        Me.A3 = New System.Windows.Forms.Label
        Me.Bb3 = New System.Windows.Forms.Label
        Me.B3 = New System.Windows.Forms.Label
        Me.C3 = New System.Windows.Forms.Label
        Me.Db3 = New System.Windows.Forms.Label
        Me.D31 = New System.Windows.Forms.Label
        Me.Eb31 = New System.Windows.Forms.Label
        Me.E31 = New System.Windows.Forms.Label
        Me.F31 = New System.Windows.Forms.Label
        Me.Gb31 = New System.Windows.Forms.Label
        Me.G31 = New System.Windows.Forms.Label
        Me.Ab31 = New System.Windows.Forms.Label
        Me.A31 = New System.Windows.Forms.Label
        Me.Bb31 = New System.Windows.Forms.Label
        Me.B31 = New System.Windows.Forms.Label
        Me.C31 = New System.Windows.Forms.Label
        Me.A2 = New System.Windows.Forms.Label
        Me.Bb2 = New System.Windows.Forms.Label
        Me.B2 = New System.Windows.Forms.Label
        Me.C2 = New System.Windows.Forms.Label
        Me.Db2 = New System.Windows.Forms.Label
        Me.D2 = New System.Windows.Forms.Label
        Me.Eb2 = New System.Windows.Forms.Label
        Me.E2 = New System.Windows.Forms.Label
        Me.F2 = New System.Windows.Forms.Label
        Me.Gb2 = New System.Windows.Forms.Label
        Me.G2 = New System.Windows.Forms.Label
        Me.Ab2 = New System.Windows.Forms.Label
        Me.A21 = New System.Windows.Forms.Label
        Me.Bb21 = New System.Windows.Forms.Label
        Me.B21 = New System.Windows.Forms.Label
        Me.C21 = New System.Windows.Forms.Label
        Me.Db21 = New System.Windows.Forms.Label
        Me.D21 = New System.Windows.Forms.Label
        Me.Eb21 = New System.Windows.Forms.Label
        Me.E21 = New System.Windows.Forms.Label
        Me.F21 = New System.Windows.Forms.Label
        Me.Gb21 = New System.Windows.Forms.Label
        Me.G21 = New System.Windows.Forms.Label
        Me.E1 = New System.Windows.Forms.Label
        Me.F1 = New System.Windows.Forms.Label
        Me.Gb1 = New System.Windows.Forms.Label
        Me.G1 = New System.Windows.Forms.Label
        Me.Ab1 = New System.Windows.Forms.Label
        Me.A1 = New System.Windows.Forms.Label
        Me.Bb1 = New System.Windows.Forms.Label
        Me.B1 = New System.Windows.Forms.Label
        Me.C1 = New System.Windows.Forms.Label
        Me.Db1 = New System.Windows.Forms.Label
        Me.D1 = New System.Windows.Forms.Label
        Me.Eb1 = New System.Windows.Forms.Label
        Me.E11 = New System.Windows.Forms.Label
        Me.F11 = New System.Windows.Forms.Label
        Me.Gb11 = New System.Windows.Forms.Label
        Me.G11 = New System.Windows.Forms.Label
        Me.Ab11 = New System.Windows.Forms.Label
        Me.A11 = New System.Windows.Forms.Label
        Me.Bb11 = New System.Windows.Forms.Label
        Me.B11 = New System.Windows.Forms.Label
        Me.C11 = New System.Windows.Forms.Label
        Me.Db11 = New System.Windows.Forms.Label
        Me.D11 = New System.Windows.Forms.Label
        Me.Chordslistbox = New System.Windows.Forms.ComboBox
        Me.ScalestoChordsCombo = New System.Windows.Forms.ComboBox
        Me.ChordstoScalesCombo = New System.Windows.Forms.ComboBox
        Me.scalelist = New System.Windows.Forms.ComboBox
        Me.ScalestoChordButton = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Keylist = New System.Windows.Forms.ComboBox
        Me.scaleoptions = New System.Windows.Forms.ComboBox
        Me.transTrackBar = New System.Windows.Forms.HScrollBar
        Me.translabel = New System.Windows.Forms.Label
        Me.Fretboard.SuspendLayout()
        Me.SuspendLayout()
        '
        'Camerabttn
        '
        Me.Camerabttn.BackgroundImage = CType(resources.GetObject("Camerabttn.BackgroundImage"), System.Drawing.Image)
        Me.Camerabttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Camerabttn.Image = CType(resources.GetObject("Camerabttn.Image"), System.Drawing.Image)
        Me.Camerabttn.Location = New System.Drawing.Point(750, 119)
        Me.Camerabttn.Name = "Camerabttn"
        Me.Camerabttn.Size = New System.Drawing.Size(36, 36)
        Me.Camerabttn.TabIndex = 171
        Me.Camerabttn.UseVisualStyleBackColor = True
        '
        'Fretboard
        '
        Me.Fretboard.BackColor = System.Drawing.Color.White
        Me.Fretboard.BackgroundImage = My.Resources.Resources.longfretboard
        Me.Fretboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Fretboard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Fretboard.Controls.Add(Me.E6)
        Me.Fretboard.Controls.Add(Me.F6)
        Me.Fretboard.Controls.Add(Me.Gb6)
        Me.Fretboard.Controls.Add(Me.G6)
        Me.Fretboard.Controls.Add(Me.Ab6)
        Me.Fretboard.Controls.Add(Me.A6)
        Me.Fretboard.Controls.Add(Me.Bb6)
        Me.Fretboard.Controls.Add(Me.B6)
        Me.Fretboard.Controls.Add(Me.C6)
        Me.Fretboard.Controls.Add(Me.Db6)
        Me.Fretboard.Controls.Add(Me.D6)
        Me.Fretboard.Controls.Add(Me.Eb6)
        Me.Fretboard.Controls.Add(Me.E61)
        Me.Fretboard.Controls.Add(Me.F61)
        Me.Fretboard.Controls.Add(Me.Gb61)
        Me.Fretboard.Controls.Add(Me.G61)
        Me.Fretboard.Controls.Add(Me.Ab61)
        Me.Fretboard.Controls.Add(Me.A61)
        Me.Fretboard.Controls.Add(Me.Bb61)
        Me.Fretboard.Controls.Add(Me.B61)
        Me.Fretboard.Controls.Add(Me.C61)
        Me.Fretboard.Controls.Add(Me.Db61)
        Me.Fretboard.Controls.Add(Me.D61)
        Me.Fretboard.Controls.Add(Me.B5)
        Me.Fretboard.Controls.Add(Me.C5)
        Me.Fretboard.Controls.Add(Me.Db5)
        Me.Fretboard.Controls.Add(Me.D5)
        Me.Fretboard.Controls.Add(Me.Eb5)
        Me.Fretboard.Controls.Add(Me.E5)
        Me.Fretboard.Controls.Add(Me.F5)
        Me.Fretboard.Controls.Add(Me.Gb5)
        Me.Fretboard.Controls.Add(Me.G5)
        Me.Fretboard.Controls.Add(Me.Ab5)
        Me.Fretboard.Controls.Add(Me.A5)
        Me.Fretboard.Controls.Add(Me.Bb5)
        Me.Fretboard.Controls.Add(Me.B51)
        Me.Fretboard.Controls.Add(Me.C51)
        Me.Fretboard.Controls.Add(Me.Db51)
        Me.Fretboard.Controls.Add(Me.D51)
        Me.Fretboard.Controls.Add(Me.Eb51)
        Me.Fretboard.Controls.Add(Me.E51)
        Me.Fretboard.Controls.Add(Me.F51)
        Me.Fretboard.Controls.Add(Me.Gb51)
        Me.Fretboard.Controls.Add(Me.G51)
        Me.Fretboard.Controls.Add(Me.Ab51)
        Me.Fretboard.Controls.Add(Me.A51)
        Me.Fretboard.Controls.Add(Me.G4)
        Me.Fretboard.Controls.Add(Me.Ab4)
        Me.Fretboard.Controls.Add(Me.A4)
        Me.Fretboard.Controls.Add(Me.Bb4)
        Me.Fretboard.Controls.Add(Me.B4)
        Me.Fretboard.Controls.Add(Me.C4)
        Me.Fretboard.Controls.Add(Me.Db4)
        Me.Fretboard.Controls.Add(Me.D4)
        Me.Fretboard.Controls.Add(Me.Eb4)
        Me.Fretboard.Controls.Add(Me.E4)
        Me.Fretboard.Controls.Add(Me.F4)
        Me.Fretboard.Controls.Add(Me.Gb4)
        Me.Fretboard.Controls.Add(Me.G41)
        Me.Fretboard.Controls.Add(Me.Ab41)
        Me.Fretboard.Controls.Add(Me.A41)
        Me.Fretboard.Controls.Add(Me.Bb41)
        Me.Fretboard.Controls.Add(Me.B41)
        Me.Fretboard.Controls.Add(Me.C41)
        Me.Fretboard.Controls.Add(Me.Db41)
        Me.Fretboard.Controls.Add(Me.D41)
        Me.Fretboard.Controls.Add(Me.Eb41)
        Me.Fretboard.Controls.Add(Me.E41)
        Me.Fretboard.Controls.Add(Me.F41)
        Me.Fretboard.Controls.Add(Me.D3)
        Me.Fretboard.Controls.Add(Me.Eb3)
        Me.Fretboard.Controls.Add(Me.E3)
        Me.Fretboard.Controls.Add(Me.F3)
        Me.Fretboard.Controls.Add(Me.Gb3)
        Me.Fretboard.Controls.Add(Me.G3)
        Me.Fretboard.Controls.Add(Me.Ab3)
        Me.Fretboard.Controls.Add(Me.A3)
        Me.Fretboard.Controls.Add(Me.Bb3)
        Me.Fretboard.Controls.Add(Me.B3)
        Me.Fretboard.Controls.Add(Me.C3)
        Me.Fretboard.Controls.Add(Me.Db3)
        Me.Fretboard.Controls.Add(Me.D31)
        Me.Fretboard.Controls.Add(Me.Eb31)
        Me.Fretboard.Controls.Add(Me.E31)
        Me.Fretboard.Controls.Add(Me.F31)
        Me.Fretboard.Controls.Add(Me.Gb31)
        Me.Fretboard.Controls.Add(Me.G31)
        Me.Fretboard.Controls.Add(Me.Ab31)
        Me.Fretboard.Controls.Add(Me.A31)
        Me.Fretboard.Controls.Add(Me.Bb31)
        Me.Fretboard.Controls.Add(Me.B31)
        Me.Fretboard.Controls.Add(Me.C31)
        Me.Fretboard.Controls.Add(Me.A2)
        Me.Fretboard.Controls.Add(Me.Bb2)
        Me.Fretboard.Controls.Add(Me.B2)
        Me.Fretboard.Controls.Add(Me.C2)
        Me.Fretboard.Controls.Add(Me.Db2)
        Me.Fretboard.Controls.Add(Me.D2)
        Me.Fretboard.Controls.Add(Me.Eb2)
        Me.Fretboard.Controls.Add(Me.E2)
        Me.Fretboard.Controls.Add(Me.F2)
        Me.Fretboard.Controls.Add(Me.Gb2)
        Me.Fretboard.Controls.Add(Me.G2)
        Me.Fretboard.Controls.Add(Me.Ab2)
        Me.Fretboard.Controls.Add(Me.A21)
        Me.Fretboard.Controls.Add(Me.Bb21)
        Me.Fretboard.Controls.Add(Me.B21)
        Me.Fretboard.Controls.Add(Me.C21)
        Me.Fretboard.Controls.Add(Me.Db21)
        Me.Fretboard.Controls.Add(Me.D21)
        Me.Fretboard.Controls.Add(Me.Eb21)
        Me.Fretboard.Controls.Add(Me.E21)
        Me.Fretboard.Controls.Add(Me.F21)
        Me.Fretboard.Controls.Add(Me.Gb21)
        Me.Fretboard.Controls.Add(Me.G21)
        Me.Fretboard.Controls.Add(Me.E1)
        Me.Fretboard.Controls.Add(Me.F1)
        Me.Fretboard.Controls.Add(Me.Gb1)
        Me.Fretboard.Controls.Add(Me.G1)
        Me.Fretboard.Controls.Add(Me.Ab1)
        Me.Fretboard.Controls.Add(Me.A1)
        Me.Fretboard.Controls.Add(Me.Bb1)
        Me.Fretboard.Controls.Add(Me.B1)
        Me.Fretboard.Controls.Add(Me.C1)
        Me.Fretboard.Controls.Add(Me.Db1)
        Me.Fretboard.Controls.Add(Me.D1)
        Me.Fretboard.Controls.Add(Me.Eb1)
        Me.Fretboard.Controls.Add(Me.E11)
        Me.Fretboard.Controls.Add(Me.F11)
        Me.Fretboard.Controls.Add(Me.Gb11)
        Me.Fretboard.Controls.Add(Me.G11)
        Me.Fretboard.Controls.Add(Me.Ab11)
        Me.Fretboard.Controls.Add(Me.A11)
        Me.Fretboard.Controls.Add(Me.Bb11)
        Me.Fretboard.Controls.Add(Me.B11)
        Me.Fretboard.Controls.Add(Me.C11)
        Me.Fretboard.Controls.Add(Me.Db11)
        Me.Fretboard.Controls.Add(Me.D11)
        Me.Fretboard.Location = New System.Drawing.Point(0, 2)
        Me.Fretboard.Name = "Fretboard"
        Me.Fretboard.Size = New System.Drawing.Size(803, 111)
        Me.Fretboard.TabIndex = 172
        '
        'E6
        '
        Me.E6.BackColor = System.Drawing.Color.Transparent
        Me.E6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.E6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.E6.Location = New System.Drawing.Point(10, 5)
        Me.E6.Margin = New System.Windows.Forms.Padding(10, 5, 3, 0)
        Me.E6.Name = "E6"
        Me.E6.Size = New System.Drawing.Size(27, 13)
        Me.E6.TabIndex = 7
        Me.E6.Text = "E"
        Me.E6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F6
        '
        Me.F6.BackColor = System.Drawing.Color.Transparent
        Me.F6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.F6.Location = New System.Drawing.Point(45, 5)
        Me.F6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.F6.Name = "F6"
        Me.F6.Size = New System.Drawing.Size(27, 13)
        Me.F6.TabIndex = 7
        Me.F6.Text = "F"
        Me.F6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb6
        '
        Me.Gb6.BackColor = System.Drawing.Color.Transparent
        Me.Gb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Gb6.Location = New System.Drawing.Point(80, 5)
        Me.Gb6.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.Gb6.Name = "Gb6"
        Me.Gb6.Size = New System.Drawing.Size(27, 13)
        Me.Gb6.TabIndex = 8
        Me.Gb6.Text = "F#"
        Me.Gb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G6
        '
        Me.G6.BackColor = System.Drawing.Color.Transparent
        Me.G6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.G6.Location = New System.Drawing.Point(117, 5)
        Me.G6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(27, 13)
        Me.G6.TabIndex = 9
        Me.G6.Text = "G"
        Me.G6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab6
        '
        Me.Ab6.BackColor = System.Drawing.Color.Transparent
        Me.Ab6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Ab6.Location = New System.Drawing.Point(154, 5)
        Me.Ab6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Ab6.Name = "Ab6"
        Me.Ab6.Size = New System.Drawing.Size(27, 13)
        Me.Ab6.TabIndex = 10
        Me.Ab6.Text = "G#"
        Me.Ab6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A6
        '
        Me.A6.BackColor = System.Drawing.Color.Transparent
        Me.A6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.A6.Location = New System.Drawing.Point(191, 5)
        Me.A6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(27, 13)
        Me.A6.TabIndex = 11
        Me.A6.Text = "A"
        Me.A6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb6
        '
        Me.Bb6.BackColor = System.Drawing.Color.Transparent
        Me.Bb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Bb6.Location = New System.Drawing.Point(228, 5)
        Me.Bb6.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Bb6.Name = "Bb6"
        Me.Bb6.Size = New System.Drawing.Size(27, 13)
        Me.Bb6.TabIndex = 12
        Me.Bb6.Text = "A#"
        Me.Bb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.Color.Transparent
        Me.B6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B6.Location = New System.Drawing.Point(263, 5)
        Me.B6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(27, 13)
        Me.B6.TabIndex = 13
        Me.B6.Text = "B"
        Me.B6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C6
        '
        Me.C6.BackColor = System.Drawing.Color.Transparent
        Me.C6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.C6.Location = New System.Drawing.Point(298, 5)
        Me.C6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(27, 13)
        Me.C6.TabIndex = 14
        Me.C6.Text = "C"
        Me.C6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db6
        '
        Me.Db6.BackColor = System.Drawing.Color.Transparent
        Me.Db6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Db6.Location = New System.Drawing.Point(333, 5)
        Me.Db6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Db6.Name = "Db6"
        Me.Db6.Size = New System.Drawing.Size(27, 13)
        Me.Db6.TabIndex = 15
        Me.Db6.Text = "C#"
        Me.Db6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D6
        '
        Me.D6.BackColor = System.Drawing.Color.Transparent
        Me.D6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.D6.Location = New System.Drawing.Point(368, 5)
        Me.D6.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(27, 13)
        Me.D6.TabIndex = 16
        Me.D6.Text = "D"
        Me.D6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb6
        '
        Me.Eb6.BackColor = System.Drawing.Color.Transparent
        Me.Eb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Eb6.Location = New System.Drawing.Point(400, 5)
        Me.Eb6.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Eb6.Name = "Eb6"
        Me.Eb6.Size = New System.Drawing.Size(27, 13)
        Me.Eb6.TabIndex = 17
        Me.Eb6.Text = "D#"
        Me.Eb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E61
        '
        Me.E61.BackColor = System.Drawing.Color.Transparent
        Me.E61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.E61.Location = New System.Drawing.Point(431, 5)
        Me.E61.Margin = New System.Windows.Forms.Padding(1, 5, 3, 0)
        Me.E61.Name = "E61"
        Me.E61.Size = New System.Drawing.Size(27, 13)
        Me.E61.TabIndex = 18
        Me.E61.Text = "E"
        Me.E61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F61
        '
        Me.F61.BackColor = System.Drawing.Color.Transparent
        Me.F61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.F61.Location = New System.Drawing.Point(463, 5)
        Me.F61.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.F61.Name = "F61"
        Me.F61.Size = New System.Drawing.Size(26, 13)
        Me.F61.TabIndex = 19
        Me.F61.Text = "F"
        Me.F61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb61
        '
        Me.Gb61.BackColor = System.Drawing.Color.Transparent
        Me.Gb61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Gb61.Location = New System.Drawing.Point(494, 5)
        Me.Gb61.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Gb61.Name = "Gb61"
        Me.Gb61.Size = New System.Drawing.Size(26, 13)
        Me.Gb61.TabIndex = 20
        Me.Gb61.Text = "F#"
        Me.Gb61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G61
        '
        Me.G61.BackColor = System.Drawing.Color.Transparent
        Me.G61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.G61.Location = New System.Drawing.Point(523, 5)
        Me.G61.Margin = New System.Windows.Forms.Padding(0, 5, 6, 0)
        Me.G61.Name = "G61"
        Me.G61.Size = New System.Drawing.Size(26, 13)
        Me.G61.TabIndex = 21
        Me.G61.Text = "G"
        Me.G61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab61
        '
        Me.Ab61.BackColor = System.Drawing.Color.Transparent
        Me.Ab61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Ab61.Location = New System.Drawing.Point(555, 5)
        Me.Ab61.Margin = New System.Windows.Forms.Padding(0, 5, 7, 0)
        Me.Ab61.Name = "Ab61"
        Me.Ab61.Size = New System.Drawing.Size(26, 13)
        Me.Ab61.TabIndex = 102
        Me.Ab61.Text = "G#"
        Me.Ab61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A61
        '
        Me.A61.BackColor = System.Drawing.Color.Transparent
        Me.A61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.A61.Location = New System.Drawing.Point(588, 5)
        Me.A61.Margin = New System.Windows.Forms.Padding(0, 5, 6, 0)
        Me.A61.Name = "A61"
        Me.A61.Size = New System.Drawing.Size(26, 13)
        Me.A61.TabIndex = 103
        Me.A61.Text = "A"
        Me.A61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb61
        '
        Me.Bb61.BackColor = System.Drawing.Color.Transparent
        Me.Bb61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Bb61.Location = New System.Drawing.Point(620, 5)
        Me.Bb61.Margin = New System.Windows.Forms.Padding(0, 5, 7, 0)
        Me.Bb61.Name = "Bb61"
        Me.Bb61.Size = New System.Drawing.Size(26, 13)
        Me.Bb61.TabIndex = 104
        Me.Bb61.Text = "A#"
        Me.Bb61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B61
        '
        Me.B61.BackColor = System.Drawing.Color.Transparent
        Me.B61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B61.Location = New System.Drawing.Point(653, 5)
        Me.B61.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.B61.Name = "B61"
        Me.B61.Size = New System.Drawing.Size(26, 13)
        Me.B61.TabIndex = 105
        Me.B61.Text = "B"
        Me.B61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C61
        '
        Me.C61.BackColor = System.Drawing.Color.Transparent
        Me.C61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.C61.Location = New System.Drawing.Point(687, 5)
        Me.C61.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.C61.Name = "C61"
        Me.C61.Size = New System.Drawing.Size(26, 13)
        Me.C61.TabIndex = 106
        Me.C61.Text = "C"
        Me.C61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db61
        '
        Me.Db61.BackColor = System.Drawing.Color.Transparent
        Me.Db61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Db61.Location = New System.Drawing.Point(721, 5)
        Me.Db61.Margin = New System.Windows.Forms.Padding(0, 5, 7, 0)
        Me.Db61.Name = "Db61"
        Me.Db61.Size = New System.Drawing.Size(26, 13)
        Me.Db61.TabIndex = 107
        Me.Db61.Text = "C#"
        Me.Db61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D61
        '
        Me.D61.BackColor = System.Drawing.Color.Transparent
        Me.D61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.D61.Location = New System.Drawing.Point(754, 5)
        Me.D61.Margin = New System.Windows.Forms.Padding(0, 5, 3, 0)
        Me.D61.Name = "D61"
        Me.D61.Size = New System.Drawing.Size(26, 13)
        Me.D61.TabIndex = 108
        Me.D61.Text = "D"
        Me.D61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B5
        '
        Me.B5.BackColor = System.Drawing.Color.Transparent
        Me.B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B5.Location = New System.Drawing.Point(10, 20)
        Me.B5.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(27, 13)
        Me.B5.TabIndex = 23
        Me.B5.Text = "B"
        Me.B5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C5
        '
        Me.C5.BackColor = System.Drawing.Color.Transparent
        Me.C5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5.Location = New System.Drawing.Point(45, 20)
        Me.C5.Margin = New System.Windows.Forms.Padding(5, 2, 5, 0)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(27, 13)
        Me.C5.TabIndex = 22
        Me.C5.Text = "C"
        Me.C5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db5
        '
        Me.Db5.BackColor = System.Drawing.Color.Transparent
        Me.Db5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db5.Location = New System.Drawing.Point(82, 20)
        Me.Db5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Db5.Name = "Db5"
        Me.Db5.Size = New System.Drawing.Size(27, 13)
        Me.Db5.TabIndex = 24
        Me.Db5.Text = "C#"
        Me.Db5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D5
        '
        Me.D5.BackColor = System.Drawing.Color.Transparent
        Me.D5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D5.Location = New System.Drawing.Point(117, 20)
        Me.D5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(27, 13)
        Me.D5.TabIndex = 25
        Me.D5.Text = "D"
        Me.D5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb5
        '
        Me.Eb5.BackColor = System.Drawing.Color.Transparent
        Me.Eb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb5.Location = New System.Drawing.Point(154, 20)
        Me.Eb5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Eb5.Name = "Eb5"
        Me.Eb5.Size = New System.Drawing.Size(27, 13)
        Me.Eb5.TabIndex = 26
        Me.Eb5.Text = "D#"
        Me.Eb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E5
        '
        Me.E5.BackColor = System.Drawing.Color.Transparent
        Me.E5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E5.Location = New System.Drawing.Point(191, 20)
        Me.E5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.E5.Name = "E5"
        Me.E5.Size = New System.Drawing.Size(27, 13)
        Me.E5.TabIndex = 27
        Me.E5.Text = "E"
        Me.E5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F5
        '
        Me.F5.BackColor = System.Drawing.Color.Transparent
        Me.F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F5.Location = New System.Drawing.Point(228, 20)
        Me.F5.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.F5.Name = "F5"
        Me.F5.Size = New System.Drawing.Size(27, 13)
        Me.F5.TabIndex = 28
        Me.F5.Text = "F"
        Me.F5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb5
        '
        Me.Gb5.BackColor = System.Drawing.Color.Transparent
        Me.Gb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb5.Location = New System.Drawing.Point(263, 20)
        Me.Gb5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Gb5.Name = "Gb5"
        Me.Gb5.Size = New System.Drawing.Size(27, 13)
        Me.Gb5.TabIndex = 29
        Me.Gb5.Text = "F#"
        Me.Gb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G5
        '
        Me.G5.BackColor = System.Drawing.Color.Transparent
        Me.G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G5.Location = New System.Drawing.Point(298, 20)
        Me.G5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(27, 13)
        Me.G5.TabIndex = 30
        Me.G5.Text = "G"
        Me.G5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab5
        '
        Me.Ab5.BackColor = System.Drawing.Color.Transparent
        Me.Ab5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab5.Location = New System.Drawing.Point(333, 20)
        Me.Ab5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Ab5.Name = "Ab5"
        Me.Ab5.Size = New System.Drawing.Size(27, 13)
        Me.Ab5.TabIndex = 31
        Me.Ab5.Text = "G#"
        Me.Ab5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A5
        '
        Me.A5.BackColor = System.Drawing.Color.Transparent
        Me.A5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A5.Location = New System.Drawing.Point(368, 20)
        Me.A5.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(27, 13)
        Me.A5.TabIndex = 32
        Me.A5.Text = "A"
        Me.A5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb5
        '
        Me.Bb5.BackColor = System.Drawing.Color.Transparent
        Me.Bb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb5.Location = New System.Drawing.Point(400, 20)
        Me.Bb5.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Bb5.Name = "Bb5"
        Me.Bb5.Size = New System.Drawing.Size(27, 13)
        Me.Bb5.TabIndex = 33
        Me.Bb5.Text = "A#"
        Me.Bb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B51
        '
        Me.B51.BackColor = System.Drawing.Color.Transparent
        Me.B51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B51.Location = New System.Drawing.Point(431, 20)
        Me.B51.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.B51.Name = "B51"
        Me.B51.Size = New System.Drawing.Size(27, 13)
        Me.B51.TabIndex = 34
        Me.B51.Text = "B"
        Me.B51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C51
        '
        Me.C51.BackColor = System.Drawing.Color.Transparent
        Me.C51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C51.Location = New System.Drawing.Point(463, 20)
        Me.C51.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.C51.Name = "C51"
        Me.C51.Size = New System.Drawing.Size(26, 13)
        Me.C51.TabIndex = 35
        Me.C51.Text = "C"
        Me.C51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db51
        '
        Me.Db51.BackColor = System.Drawing.Color.Transparent
        Me.Db51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db51.Location = New System.Drawing.Point(494, 20)
        Me.Db51.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Db51.Name = "Db51"
        Me.Db51.Size = New System.Drawing.Size(26, 13)
        Me.Db51.TabIndex = 36
        Me.Db51.Text = "C#"
        Me.Db51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D51
        '
        Me.D51.BackColor = System.Drawing.Color.Transparent
        Me.D51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D51.Location = New System.Drawing.Point(523, 20)
        Me.D51.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.D51.Name = "D51"
        Me.D51.Size = New System.Drawing.Size(26, 13)
        Me.D51.TabIndex = 37
        Me.D51.Text = "D"
        Me.D51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb51
        '
        Me.Eb51.BackColor = System.Drawing.Color.Transparent
        Me.Eb51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb51.Location = New System.Drawing.Point(556, 20)
        Me.Eb51.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.Eb51.Name = "Eb51"
        Me.Eb51.Size = New System.Drawing.Size(26, 13)
        Me.Eb51.TabIndex = 109
        Me.Eb51.Text = "D#"
        Me.Eb51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E51
        '
        Me.E51.BackColor = System.Drawing.Color.Transparent
        Me.E51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E51.Location = New System.Drawing.Point(588, 20)
        Me.E51.Margin = New System.Windows.Forms.Padding(0, 2, 5, 0)
        Me.E51.Name = "E51"
        Me.E51.Size = New System.Drawing.Size(26, 13)
        Me.E51.TabIndex = 110
        Me.E51.Text = "E"
        Me.E51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F51
        '
        Me.F51.BackColor = System.Drawing.Color.Transparent
        Me.F51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F51.Location = New System.Drawing.Point(619, 20)
        Me.F51.Margin = New System.Windows.Forms.Padding(0, 2, 11, 0)
        Me.F51.Name = "F51"
        Me.F51.Size = New System.Drawing.Size(26, 13)
        Me.F51.TabIndex = 111
        Me.F51.Text = "F"
        Me.F51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb51
        '
        Me.Gb51.BackColor = System.Drawing.Color.Transparent
        Me.Gb51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb51.Location = New System.Drawing.Point(656, 20)
        Me.Gb51.Margin = New System.Windows.Forms.Padding(0, 2, 5, 0)
        Me.Gb51.Name = "Gb51"
        Me.Gb51.Size = New System.Drawing.Size(26, 13)
        Me.Gb51.TabIndex = 112
        Me.Gb51.Text = "F#"
        Me.Gb51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G51
        '
        Me.G51.BackColor = System.Drawing.Color.Transparent
        Me.G51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G51.Location = New System.Drawing.Point(687, 20)
        Me.G51.Margin = New System.Windows.Forms.Padding(0, 2, 9, 0)
        Me.G51.Name = "G51"
        Me.G51.Size = New System.Drawing.Size(26, 13)
        Me.G51.TabIndex = 113
        Me.G51.Text = "G"
        Me.G51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab51
        '
        Me.Ab51.BackColor = System.Drawing.Color.Transparent
        Me.Ab51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab51.Location = New System.Drawing.Point(722, 20)
        Me.Ab51.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.Ab51.Name = "Ab51"
        Me.Ab51.Size = New System.Drawing.Size(26, 13)
        Me.Ab51.TabIndex = 114
        Me.Ab51.Text = "G#"
        Me.Ab51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A51
        '
        Me.A51.BackColor = System.Drawing.Color.Transparent
        Me.A51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A51.Location = New System.Drawing.Point(755, 20)
        Me.A51.Margin = New System.Windows.Forms.Padding(0, 2, 3, 0)
        Me.A51.Name = "A51"
        Me.A51.Size = New System.Drawing.Size(26, 13)
        Me.A51.TabIndex = 115
        Me.A51.Text = "A"
        Me.A51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G4
        '
        Me.G4.BackColor = System.Drawing.Color.Transparent
        Me.G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4.Location = New System.Drawing.Point(10, 37)
        Me.G4.Margin = New System.Windows.Forms.Padding(10, 4, 5, 0)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(27, 13)
        Me.G4.TabIndex = 39
        Me.G4.Text = "G"
        Me.G4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab4
        '
        Me.Ab4.BackColor = System.Drawing.Color.Transparent
        Me.Ab4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab4.Location = New System.Drawing.Point(47, 37)
        Me.Ab4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.Ab4.Name = "Ab4"
        Me.Ab4.Size = New System.Drawing.Size(27, 13)
        Me.Ab4.TabIndex = 38
        Me.Ab4.Text = "G#"
        Me.Ab4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.Transparent
        Me.A4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A4.Location = New System.Drawing.Point(82, 37)
        Me.A4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(27, 13)
        Me.A4.TabIndex = 40
        Me.A4.Text = "A"
        Me.A4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb4
        '
        Me.Bb4.BackColor = System.Drawing.Color.Transparent
        Me.Bb4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Bb4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb4.Location = New System.Drawing.Point(117, 37)
        Me.Bb4.Margin = New System.Windows.Forms.Padding(5, 4, 0, 0)
        Me.Bb4.Name = "Bb4"
        Me.Bb4.Size = New System.Drawing.Size(27, 13)
        Me.Bb4.TabIndex = 41
        Me.Bb4.Text = "A#"
        Me.Bb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B4
        '
        Me.B4.BackColor = System.Drawing.Color.Transparent
        Me.B4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B4.Location = New System.Drawing.Point(151, 37)
        Me.B4.Margin = New System.Windows.Forms.Padding(7, 4, 6, 0)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(27, 13)
        Me.B4.TabIndex = 42
        Me.B4.Text = "B"
        Me.B4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C4
        '
        Me.C4.BackColor = System.Drawing.Color.Transparent
        Me.C4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C4.Location = New System.Drawing.Point(191, 37)
        Me.C4.Margin = New System.Windows.Forms.Padding(7, 4, 3, 0)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(27, 13)
        Me.C4.TabIndex = 43
        Me.C4.Text = "C"
        Me.C4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db4
        '
        Me.Db4.BackColor = System.Drawing.Color.Transparent
        Me.Db4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db4.Location = New System.Drawing.Point(228, 37)
        Me.Db4.Margin = New System.Windows.Forms.Padding(7, 4, 3, 0)
        Me.Db4.Name = "Db4"
        Me.Db4.Size = New System.Drawing.Size(27, 13)
        Me.Db4.TabIndex = 44
        Me.Db4.Text = "C#"
        Me.Db4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D4
        '
        Me.D4.BackColor = System.Drawing.Color.Transparent
        Me.D4.Font = New System.Drawing.Font("Nom", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D4.Location = New System.Drawing.Point(263, 37)
        Me.D4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(27, 13)
        Me.D4.TabIndex = 45
        Me.D4.Text = "D"
        Me.D4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb4
        '
        Me.Eb4.BackColor = System.Drawing.Color.Transparent
        Me.Eb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb4.Location = New System.Drawing.Point(298, 37)
        Me.Eb4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.Eb4.Name = "Eb4"
        Me.Eb4.Size = New System.Drawing.Size(27, 13)
        Me.Eb4.TabIndex = 46
        Me.Eb4.Text = "D#"
        Me.Eb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E4
        '
        Me.E4.BackColor = System.Drawing.Color.Transparent
        Me.E4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E4.Location = New System.Drawing.Point(333, 37)
        Me.E4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.E4.Name = "E4"
        Me.E4.Size = New System.Drawing.Size(27, 13)
        Me.E4.TabIndex = 47
        Me.E4.Text = "E"
        Me.E4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F4
        '
        Me.F4.BackColor = System.Drawing.Color.Transparent
        Me.F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F4.Location = New System.Drawing.Point(368, 37)
        Me.F4.Margin = New System.Windows.Forms.Padding(5, 4, 3, 0)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(27, 13)
        Me.F4.TabIndex = 48
        Me.F4.Text = "F"
        Me.F4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb4
        '
        Me.Gb4.BackColor = System.Drawing.Color.Transparent
        Me.Gb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb4.Location = New System.Drawing.Point(400, 37)
        Me.Gb4.Margin = New System.Windows.Forms.Padding(2, 4, 3, 0)
        Me.Gb4.Name = "Gb4"
        Me.Gb4.Size = New System.Drawing.Size(27, 13)
        Me.Gb4.TabIndex = 49
        Me.Gb4.Text = "F#"
        Me.Gb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G41
        '
        Me.G41.BackColor = System.Drawing.Color.Transparent
        Me.G41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G41.Location = New System.Drawing.Point(431, 37)
        Me.G41.Margin = New System.Windows.Forms.Padding(1, 4, 4, 0)
        Me.G41.Name = "G41"
        Me.G41.Size = New System.Drawing.Size(27, 13)
        Me.G41.TabIndex = 50
        Me.G41.Text = "G"
        Me.G41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab41
        '
        Me.Ab41.BackColor = System.Drawing.Color.Transparent
        Me.Ab41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab41.Location = New System.Drawing.Point(464, 37)
        Me.Ab41.Margin = New System.Windows.Forms.Padding(2, 4, 0, 0)
        Me.Ab41.Name = "Ab41"
        Me.Ab41.Size = New System.Drawing.Size(26, 13)
        Me.Ab41.TabIndex = 51
        Me.Ab41.Text = "G#"
        Me.Ab41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A41
        '
        Me.A41.BackColor = System.Drawing.Color.Transparent
        Me.A41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A41.Location = New System.Drawing.Point(492, 37)
        Me.A41.Margin = New System.Windows.Forms.Padding(2, 4, 5, 0)
        Me.A41.Name = "A41"
        Me.A41.Size = New System.Drawing.Size(26, 13)
        Me.A41.TabIndex = 52
        Me.A41.Text = "A"
        Me.A41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb41
        '
        Me.Bb41.BackColor = System.Drawing.Color.Transparent
        Me.Bb41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb41.Location = New System.Drawing.Point(523, 37)
        Me.Bb41.Margin = New System.Windows.Forms.Padding(0, 4, 3, 0)
        Me.Bb41.Name = "Bb41"
        Me.Bb41.Size = New System.Drawing.Size(26, 13)
        Me.Bb41.TabIndex = 53
        Me.Bb41.Text = "A#"
        Me.Bb41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B41
        '
        Me.B41.BackColor = System.Drawing.Color.Transparent
        Me.B41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B41.Location = New System.Drawing.Point(552, 37)
        Me.B41.Margin = New System.Windows.Forms.Padding(0, 4, 8, 0)
        Me.B41.Name = "B41"
        Me.B41.Size = New System.Drawing.Size(26, 13)
        Me.B41.TabIndex = 116
        Me.B41.Text = "B"
        Me.B41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C41
        '
        Me.C41.BackColor = System.Drawing.Color.Transparent
        Me.C41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C41.Location = New System.Drawing.Point(586, 37)
        Me.C41.Margin = New System.Windows.Forms.Padding(0, 4, 8, 0)
        Me.C41.Name = "C41"
        Me.C41.Size = New System.Drawing.Size(26, 13)
        Me.C41.TabIndex = 117
        Me.C41.Text = "C"
        Me.C41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db41
        '
        Me.Db41.BackColor = System.Drawing.Color.Transparent
        Me.Db41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db41.Location = New System.Drawing.Point(620, 37)
        Me.Db41.Margin = New System.Windows.Forms.Padding(0, 4, 6, 0)
        Me.Db41.Name = "Db41"
        Me.Db41.Size = New System.Drawing.Size(26, 13)
        Me.Db41.TabIndex = 118
        Me.Db41.Text = "C#"
        Me.Db41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D41
        '
        Me.D41.BackColor = System.Drawing.Color.Transparent
        Me.D41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D41.Location = New System.Drawing.Point(652, 37)
        Me.D41.Margin = New System.Windows.Forms.Padding(0, 4, 12, 0)
        Me.D41.Name = "D41"
        Me.D41.Size = New System.Drawing.Size(26, 13)
        Me.D41.TabIndex = 119
        Me.D41.Text = "D"
        Me.D41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb41
        '
        Me.Eb41.BackColor = System.Drawing.Color.Transparent
        Me.Eb41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb41.Location = New System.Drawing.Point(690, 37)
        Me.Eb41.Margin = New System.Windows.Forms.Padding(0, 4, 2, 0)
        Me.Eb41.Name = "Eb41"
        Me.Eb41.Size = New System.Drawing.Size(26, 13)
        Me.Eb41.TabIndex = 120
        Me.Eb41.Text = "D#"
        Me.Eb41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E41
        '
        Me.E41.BackColor = System.Drawing.Color.Transparent
        Me.E41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E41.Location = New System.Drawing.Point(718, 37)
        Me.E41.Margin = New System.Windows.Forms.Padding(0, 4, 9, 0)
        Me.E41.Name = "E41"
        Me.E41.Size = New System.Drawing.Size(26, 13)
        Me.E41.TabIndex = 121
        Me.E41.Text = "E"
        Me.E41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F41
        '
        Me.F41.BackColor = System.Drawing.Color.Transparent
        Me.F41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F41.Location = New System.Drawing.Point(753, 37)
        Me.F41.Margin = New System.Windows.Forms.Padding(0, 4, 3, 0)
        Me.F41.Name = "F41"
        Me.F41.Size = New System.Drawing.Size(26, 13)
        Me.F41.TabIndex = 122
        Me.F41.Text = "F"
        Me.F41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D3
        '
        Me.D3.BackColor = System.Drawing.Color.Transparent
        Me.D3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3.Location = New System.Drawing.Point(11, 55)
        Me.D3.Margin = New System.Windows.Forms.Padding(11, 5, 5, 0)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(27, 13)
        Me.D3.TabIndex = 55
        Me.D3.Text = "D"
        Me.D3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb3
        '
        Me.Eb3.BackColor = System.Drawing.Color.Transparent
        Me.Eb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb3.Location = New System.Drawing.Point(48, 55)
        Me.Eb3.Margin = New System.Windows.Forms.Padding(5, 5, 2, 0)
        Me.Eb3.Name = "Eb3"
        Me.Eb3.Size = New System.Drawing.Size(27, 13)
        Me.Eb3.TabIndex = 54
        Me.Eb3.Text = "D#"
        Me.Eb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E3
        '
        Me.E3.BackColor = System.Drawing.Color.Transparent
        Me.E3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E3.Location = New System.Drawing.Point(82, 55)
        Me.E3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.E3.Name = "E3"
        Me.E3.Size = New System.Drawing.Size(27, 13)
        Me.E3.TabIndex = 56
        Me.E3.Text = "E"
        Me.E3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F3
        '
        Me.F3.BackColor = System.Drawing.Color.Transparent
        Me.F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F3.Location = New System.Drawing.Point(117, 55)
        Me.F3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(27, 13)
        Me.F3.TabIndex = 57
        Me.F3.Text = "F"
        Me.F3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb3
        '
        Me.Gb3.BackColor = System.Drawing.Color.Transparent
        Me.Gb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb3.Location = New System.Drawing.Point(154, 55)
        Me.Gb3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Gb3.Name = "Gb3"
        Me.Gb3.Size = New System.Drawing.Size(27, 13)
        Me.Gb3.TabIndex = 58
        Me.Gb3.Text = "F#"
        Me.Gb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G3
        '
        Me.G3.BackColor = System.Drawing.Color.Transparent
        Me.G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G3.Location = New System.Drawing.Point(191, 55)
        Me.G3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(27, 13)
        Me.G3.TabIndex = 59
        Me.G3.Text = "G"
        Me.G3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab3
        '
        Me.Ab3.BackColor = System.Drawing.Color.Transparent
        Me.Ab3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab3.Location = New System.Drawing.Point(228, 55)
        Me.Ab3.Margin = New System.Windows.Forms.Padding(7, 5, 3, 0)
        Me.Ab3.Name = "Ab3"
        Me.Ab3.Size = New System.Drawing.Size(27, 13)
        Me.Ab3.TabIndex = 60
        Me.Ab3.Text = "G#"
        Me.Ab3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.Transparent
        Me.A3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A3.Location = New System.Drawing.Point(263, 55)
        Me.A3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(27, 13)
        Me.A3.TabIndex = 61
        Me.A3.Text = "A"
        Me.A3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb3
        '
        Me.Bb3.BackColor = System.Drawing.Color.Transparent
        Me.Bb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb3.Location = New System.Drawing.Point(298, 55)
        Me.Bb3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.Bb3.Name = "Bb3"
        Me.Bb3.Size = New System.Drawing.Size(27, 13)
        Me.Bb3.TabIndex = 62
        Me.Bb3.Text = "A#"
        Me.Bb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.Transparent
        Me.B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B3.Location = New System.Drawing.Point(333, 55)
        Me.B3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(27, 13)
        Me.B3.TabIndex = 63
        Me.B3.Text = "B"
        Me.B3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C3
        '
        Me.C3.BackColor = System.Drawing.Color.Transparent
        Me.C3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C3.Location = New System.Drawing.Point(368, 55)
        Me.C3.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(27, 13)
        Me.C3.TabIndex = 64
        Me.C3.Text = "C"
        Me.C3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db3
        '
        Me.Db3.BackColor = System.Drawing.Color.Transparent
        Me.Db3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db3.Location = New System.Drawing.Point(400, 55)
        Me.Db3.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Db3.Name = "Db3"
        Me.Db3.Size = New System.Drawing.Size(27, 13)
        Me.Db3.TabIndex = 65
        Me.Db3.Text = "C#"
        Me.Db3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D31
        '
        Me.D31.BackColor = System.Drawing.Color.Transparent
        Me.D31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D31.Location = New System.Drawing.Point(431, 55)
        Me.D31.Margin = New System.Windows.Forms.Padding(1, 5, 3, 0)
        Me.D31.Name = "D31"
        Me.D31.Size = New System.Drawing.Size(27, 13)
        Me.D31.TabIndex = 66
        Me.D31.Text = "D"
        Me.D31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb31
        '
        Me.Eb31.BackColor = System.Drawing.Color.Transparent
        Me.Eb31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb31.Location = New System.Drawing.Point(463, 55)
        Me.Eb31.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.Eb31.Name = "Eb31"
        Me.Eb31.Size = New System.Drawing.Size(26, 13)
        Me.Eb31.TabIndex = 67
        Me.Eb31.Text = "D#"
        Me.Eb31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E31
        '
        Me.E31.BackColor = System.Drawing.Color.Transparent
        Me.E31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E31.Location = New System.Drawing.Point(494, 55)
        Me.E31.Margin = New System.Windows.Forms.Padding(2, 5, 3, 0)
        Me.E31.Name = "E31"
        Me.E31.Size = New System.Drawing.Size(26, 13)
        Me.E31.TabIndex = 68
        Me.E31.Text = "E"
        Me.E31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F31
        '
        Me.F31.BackColor = System.Drawing.Color.Transparent
        Me.F31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F31.Location = New System.Drawing.Point(523, 55)
        Me.F31.Margin = New System.Windows.Forms.Padding(0, 5, 6, 0)
        Me.F31.Name = "F31"
        Me.F31.Size = New System.Drawing.Size(26, 13)
        Me.F31.TabIndex = 69
        Me.F31.Text = "F"
        Me.F31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb31
        '
        Me.Gb31.BackColor = System.Drawing.Color.Transparent
        Me.Gb31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb31.Location = New System.Drawing.Point(555, 55)
        Me.Gb31.Margin = New System.Windows.Forms.Padding(0, 5, 6, 0)
        Me.Gb31.Name = "Gb31"
        Me.Gb31.Size = New System.Drawing.Size(26, 13)
        Me.Gb31.TabIndex = 123
        Me.Gb31.Text = "F#"
        Me.Gb31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G31
        '
        Me.G31.BackColor = System.Drawing.Color.Transparent
        Me.G31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G31.Location = New System.Drawing.Point(587, 55)
        Me.G31.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.G31.Name = "G31"
        Me.G31.Size = New System.Drawing.Size(26, 13)
        Me.G31.TabIndex = 124
        Me.G31.Text = "G"
        Me.G31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab31
        '
        Me.Ab31.BackColor = System.Drawing.Color.Transparent
        Me.Ab31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab31.Location = New System.Drawing.Point(621, 55)
        Me.Ab31.Margin = New System.Windows.Forms.Padding(0, 5, 6, 0)
        Me.Ab31.Name = "Ab31"
        Me.Ab31.Size = New System.Drawing.Size(26, 13)
        Me.Ab31.TabIndex = 125
        Me.Ab31.Text = "G#"
        Me.Ab31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A31
        '
        Me.A31.BackColor = System.Drawing.Color.Transparent
        Me.A31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A31.Location = New System.Drawing.Point(653, 55)
        Me.A31.Margin = New System.Windows.Forms.Padding(0, 5, 11, 0)
        Me.A31.Name = "A31"
        Me.A31.Size = New System.Drawing.Size(26, 13)
        Me.A31.TabIndex = 126
        Me.A31.Text = "A"
        Me.A31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb31
        '
        Me.Bb31.BackColor = System.Drawing.Color.Transparent
        Me.Bb31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb31.Location = New System.Drawing.Point(690, 55)
        Me.Bb31.Margin = New System.Windows.Forms.Padding(0, 5, 4, 0)
        Me.Bb31.Name = "Bb31"
        Me.Bb31.Size = New System.Drawing.Size(26, 13)
        Me.Bb31.TabIndex = 127
        Me.Bb31.Text = "A#"
        Me.Bb31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B31
        '
        Me.B31.BackColor = System.Drawing.Color.Transparent
        Me.B31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B31.Location = New System.Drawing.Point(720, 55)
        Me.B31.Margin = New System.Windows.Forms.Padding(0, 5, 7, 0)
        Me.B31.Name = "B31"
        Me.B31.Size = New System.Drawing.Size(26, 13)
        Me.B31.TabIndex = 128
        Me.B31.Text = "B"
        Me.B31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C31
        '
        Me.C31.BackColor = System.Drawing.Color.Transparent
        Me.C31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C31.Location = New System.Drawing.Point(753, 55)
        Me.C31.Margin = New System.Windows.Forms.Padding(0, 5, 3, 0)
        Me.C31.Name = "C31"
        Me.C31.Size = New System.Drawing.Size(27, 13)
        Me.C31.TabIndex = 71
        Me.C31.Text = "C"
        Me.C31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A2
        '
        Me.A2.BackColor = System.Drawing.Color.Transparent
        Me.A2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A2.Location = New System.Drawing.Point(10, 70)
        Me.A2.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(27, 13)
        Me.A2.TabIndex = 72
        Me.A2.Text = "A"
        Me.A2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb2
        '
        Me.Bb2.BackColor = System.Drawing.Color.Transparent
        Me.Bb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb2.Location = New System.Drawing.Point(45, 70)
        Me.Bb2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Bb2.Name = "Bb2"
        Me.Bb2.Size = New System.Drawing.Size(27, 13)
        Me.Bb2.TabIndex = 73
        Me.Bb2.Text = "A#"
        Me.Bb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B2
        '
        Me.B2.BackColor = System.Drawing.Color.Transparent
        Me.B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B2.Location = New System.Drawing.Point(82, 70)
        Me.B2.Margin = New System.Windows.Forms.Padding(7, 2, 2, 0)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(27, 13)
        Me.B2.TabIndex = 74
        Me.B2.Text = "B"
        Me.B2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C2
        '
        Me.C2.BackColor = System.Drawing.Color.Transparent
        Me.C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C2.Location = New System.Drawing.Point(118, 70)
        Me.C2.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(27, 13)
        Me.C2.TabIndex = 75
        Me.C2.Text = "C"
        Me.C2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db2
        '
        Me.Db2.BackColor = System.Drawing.Color.Transparent
        Me.Db2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db2.Location = New System.Drawing.Point(155, 70)
        Me.Db2.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Db2.Name = "Db2"
        Me.Db2.Size = New System.Drawing.Size(27, 13)
        Me.Db2.TabIndex = 76
        Me.Db2.Text = "C#"
        Me.Db2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.Transparent
        Me.D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2.Location = New System.Drawing.Point(190, 70)
        Me.D2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(27, 13)
        Me.D2.TabIndex = 77
        Me.D2.Text = "D"
        Me.D2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb2
        '
        Me.Eb2.BackColor = System.Drawing.Color.Transparent
        Me.Eb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb2.Location = New System.Drawing.Point(225, 70)
        Me.Eb2.Margin = New System.Windows.Forms.Padding(5, 2, 7, 0)
        Me.Eb2.Name = "Eb2"
        Me.Eb2.Size = New System.Drawing.Size(27, 13)
        Me.Eb2.TabIndex = 78
        Me.Eb2.Text = "D#"
        Me.Eb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E2
        '
        Me.E2.BackColor = System.Drawing.Color.Transparent
        Me.E2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E2.Location = New System.Drawing.Point(264, 70)
        Me.E2.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.E2.Name = "E2"
        Me.E2.Size = New System.Drawing.Size(27, 13)
        Me.E2.TabIndex = 79
        Me.E2.Text = "E"
        Me.E2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F2
        '
        Me.F2.BackColor = System.Drawing.Color.Transparent
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.Location = New System.Drawing.Point(299, 70)
        Me.F2.Margin = New System.Windows.Forms.Padding(5, 2, 8, 0)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(27, 13)
        Me.F2.TabIndex = 80
        Me.F2.Text = "F"
        Me.F2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb2
        '
        Me.Gb2.BackColor = System.Drawing.Color.Transparent
        Me.Gb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb2.Location = New System.Drawing.Point(336, 70)
        Me.Gb2.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Gb2.Name = "Gb2"
        Me.Gb2.Size = New System.Drawing.Size(27, 13)
        Me.Gb2.TabIndex = 81
        Me.Gb2.Text = "F#"
        Me.Gb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G2
        '
        Me.G2.BackColor = System.Drawing.Color.Transparent
        Me.G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.Location = New System.Drawing.Point(367, 70)
        Me.G2.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(27, 13)
        Me.G2.TabIndex = 82
        Me.G2.Text = "G"
        Me.G2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab2
        '
        Me.Ab2.BackColor = System.Drawing.Color.Transparent
        Me.Ab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab2.Location = New System.Drawing.Point(399, 70)
        Me.Ab2.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Ab2.Name = "Ab2"
        Me.Ab2.Size = New System.Drawing.Size(26, 13)
        Me.Ab2.TabIndex = 83
        Me.Ab2.Text = "G#"
        Me.Ab2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A21
        '
        Me.A21.BackColor = System.Drawing.Color.Transparent
        Me.A21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.A21.Location = New System.Drawing.Point(430, 70)
        Me.A21.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.A21.Name = "A21"
        Me.A21.Size = New System.Drawing.Size(26, 13)
        Me.A21.TabIndex = 84
        Me.A21.Text = "A"
        Me.A21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb21
        '
        Me.Bb21.BackColor = System.Drawing.Color.Transparent
        Me.Bb21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Bb21.Location = New System.Drawing.Point(459, 70)
        Me.Bb21.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.Bb21.Name = "Bb21"
        Me.Bb21.Size = New System.Drawing.Size(26, 13)
        Me.Bb21.TabIndex = 85
        Me.Bb21.Text = "A#"
        Me.Bb21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B21
        '
        Me.B21.BackColor = System.Drawing.Color.Transparent
        Me.B21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B21.Location = New System.Drawing.Point(492, 70)
        Me.B21.Margin = New System.Windows.Forms.Padding(0, 2, 5, 0)
        Me.B21.Name = "B21"
        Me.B21.Size = New System.Drawing.Size(26, 13)
        Me.B21.TabIndex = 129
        Me.B21.Text = "B"
        Me.B21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C21
        '
        Me.C21.BackColor = System.Drawing.Color.Transparent
        Me.C21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.C21.Location = New System.Drawing.Point(523, 70)
        Me.C21.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.C21.Name = "C21"
        Me.C21.Size = New System.Drawing.Size(26, 13)
        Me.C21.TabIndex = 130
        Me.C21.Text = "C"
        Me.C21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db21
        '
        Me.Db21.BackColor = System.Drawing.Color.Transparent
        Me.Db21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Db21.Location = New System.Drawing.Point(555, 70)
        Me.Db21.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.Db21.Name = "Db21"
        Me.Db21.Size = New System.Drawing.Size(26, 13)
        Me.Db21.TabIndex = 131
        Me.Db21.Text = "C#"
        Me.Db21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D21
        '
        Me.D21.BackColor = System.Drawing.Color.Transparent
        Me.D21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.D21.Location = New System.Drawing.Point(587, 70)
        Me.D21.Margin = New System.Windows.Forms.Padding(0, 2, 2, 0)
        Me.D21.Name = "D21"
        Me.D21.Size = New System.Drawing.Size(26, 13)
        Me.D21.TabIndex = 132
        Me.D21.Text = "D"
        Me.D21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb21
        '
        Me.Eb21.BackColor = System.Drawing.Color.Transparent
        Me.Eb21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Eb21.Location = New System.Drawing.Point(615, 70)
        Me.Eb21.Margin = New System.Windows.Forms.Padding(0, 2, 12, 0)
        Me.Eb21.Name = "Eb21"
        Me.Eb21.Size = New System.Drawing.Size(26, 13)
        Me.Eb21.TabIndex = 133
        Me.Eb21.Text = "D#"
        Me.Eb21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E21
        '
        Me.E21.BackColor = System.Drawing.Color.Transparent
        Me.E21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.E21.Location = New System.Drawing.Point(653, 70)
        Me.E21.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.E21.Name = "E21"
        Me.E21.Size = New System.Drawing.Size(26, 13)
        Me.E21.TabIndex = 134
        Me.E21.Text = "E"
        Me.E21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F21
        '
        Me.F21.BackColor = System.Drawing.Color.Transparent
        Me.F21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.F21.Location = New System.Drawing.Point(686, 70)
        Me.F21.Margin = New System.Windows.Forms.Padding(0, 2, 9, 0)
        Me.F21.Name = "F21"
        Me.F21.Size = New System.Drawing.Size(26, 13)
        Me.F21.TabIndex = 135
        Me.F21.Text = "F"
        Me.F21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb21
        '
        Me.Gb21.BackColor = System.Drawing.Color.Transparent
        Me.Gb21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Gb21.Location = New System.Drawing.Point(721, 70)
        Me.Gb21.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.Gb21.Name = "Gb21"
        Me.Gb21.Size = New System.Drawing.Size(26, 13)
        Me.Gb21.TabIndex = 137
        Me.Gb21.Text = "F#"
        Me.Gb21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G21
        '
        Me.G21.BackColor = System.Drawing.Color.Transparent
        Me.G21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.G21.Location = New System.Drawing.Point(753, 70)
        Me.G21.Margin = New System.Windows.Forms.Padding(0, 2, 2, 0)
        Me.G21.Name = "G21"
        Me.G21.Size = New System.Drawing.Size(26, 13)
        Me.G21.TabIndex = 136
        Me.G21.Text = "G"
        Me.G21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E1
        '
        Me.E1.BackColor = System.Drawing.Color.Transparent
        Me.E1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E1.Location = New System.Drawing.Point(10, 85)
        Me.E1.Margin = New System.Windows.Forms.Padding(10, 2, 3, 0)
        Me.E1.Name = "E1"
        Me.E1.Size = New System.Drawing.Size(27, 13)
        Me.E1.TabIndex = 87
        Me.E1.Text = "E"
        Me.E1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.Transparent
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.Location = New System.Drawing.Point(45, 85)
        Me.F1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(27, 13)
        Me.F1.TabIndex = 86
        Me.F1.Text = "F"
        Me.F1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb1
        '
        Me.Gb1.BackColor = System.Drawing.Color.Transparent
        Me.Gb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb1.Location = New System.Drawing.Point(80, 85)
        Me.Gb1.Margin = New System.Windows.Forms.Padding(5, 2, 5, 0)
        Me.Gb1.Name = "Gb1"
        Me.Gb1.Size = New System.Drawing.Size(27, 13)
        Me.Gb1.TabIndex = 88
        Me.Gb1.Text = "F#"
        Me.Gb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G1
        '
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1.Location = New System.Drawing.Point(117, 85)
        Me.G1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(27, 13)
        Me.G1.TabIndex = 89
        Me.G1.Text = "G"
        Me.G1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab1
        '
        Me.Ab1.BackColor = System.Drawing.Color.Transparent
        Me.Ab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab1.Location = New System.Drawing.Point(154, 85)
        Me.Ab1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Ab1.Name = "Ab1"
        Me.Ab1.Size = New System.Drawing.Size(27, 13)
        Me.Ab1.TabIndex = 90
        Me.Ab1.Text = "G#"
        Me.Ab1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.Transparent
        Me.A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1.Location = New System.Drawing.Point(191, 85)
        Me.A1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(27, 13)
        Me.A1.TabIndex = 91
        Me.A1.Text = "A"
        Me.A1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb1
        '
        Me.Bb1.BackColor = System.Drawing.Color.Transparent
        Me.Bb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb1.Location = New System.Drawing.Point(228, 85)
        Me.Bb1.Margin = New System.Windows.Forms.Padding(7, 2, 3, 0)
        Me.Bb1.Name = "Bb1"
        Me.Bb1.Size = New System.Drawing.Size(27, 13)
        Me.Bb1.TabIndex = 92
        Me.Bb1.Text = "A#"
        Me.Bb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B1
        '
        Me.B1.BackColor = System.Drawing.Color.Transparent
        Me.B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B1.Location = New System.Drawing.Point(263, 85)
        Me.B1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(27, 13)
        Me.B1.TabIndex = 93
        Me.B1.Text = "B"
        Me.B1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C1
        '
        Me.C1.BackColor = System.Drawing.Color.Transparent
        Me.C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1.ForeColor = System.Drawing.Color.Black
        Me.C1.Location = New System.Drawing.Point(298, 85)
        Me.C1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(27, 13)
        Me.C1.TabIndex = 94
        Me.C1.Text = "C"
        Me.C1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db1
        '
        Me.Db1.BackColor = System.Drawing.Color.Transparent
        Me.Db1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db1.Location = New System.Drawing.Point(333, 85)
        Me.Db1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.Db1.Name = "Db1"
        Me.Db1.Size = New System.Drawing.Size(27, 13)
        Me.Db1.TabIndex = 95
        Me.Db1.Text = "C#"
        Me.Db1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.Transparent
        Me.D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1.Location = New System.Drawing.Point(368, 85)
        Me.D1.Margin = New System.Windows.Forms.Padding(5, 2, 3, 0)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(27, 13)
        Me.D1.TabIndex = 96
        Me.D1.Text = "D"
        Me.D1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Eb1
        '
        Me.Eb1.BackColor = System.Drawing.Color.Transparent
        Me.Eb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eb1.Location = New System.Drawing.Point(400, 85)
        Me.Eb1.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Eb1.Name = "Eb1"
        Me.Eb1.Size = New System.Drawing.Size(27, 13)
        Me.Eb1.TabIndex = 97
        Me.Eb1.Text = "D#"
        Me.Eb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E11
        '
        Me.E11.BackColor = System.Drawing.Color.Transparent
        Me.E11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E11.Location = New System.Drawing.Point(431, 85)
        Me.E11.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.E11.Name = "E11"
        Me.E11.Size = New System.Drawing.Size(27, 13)
        Me.E11.TabIndex = 98
        Me.E11.Text = "E"
        Me.E11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F11
        '
        Me.F11.BackColor = System.Drawing.Color.Transparent
        Me.F11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F11.Location = New System.Drawing.Point(463, 85)
        Me.F11.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.F11.Name = "F11"
        Me.F11.Size = New System.Drawing.Size(26, 13)
        Me.F11.TabIndex = 99
        Me.F11.Text = "F"
        Me.F11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gb11
        '
        Me.Gb11.BackColor = System.Drawing.Color.Transparent
        Me.Gb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gb11.Location = New System.Drawing.Point(494, 85)
        Me.Gb11.Margin = New System.Windows.Forms.Padding(2, 2, 3, 0)
        Me.Gb11.Name = "Gb11"
        Me.Gb11.Size = New System.Drawing.Size(26, 13)
        Me.Gb11.TabIndex = 100
        Me.Gb11.Text = "F#"
        Me.Gb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.Color.Transparent
        Me.G11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G11.Location = New System.Drawing.Point(523, 85)
        Me.G11.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(26, 13)
        Me.G11.TabIndex = 101
        Me.G11.Text = "G"
        Me.G11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ab11
        '
        Me.Ab11.BackColor = System.Drawing.Color.Transparent
        Me.Ab11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ab11.Location = New System.Drawing.Point(555, 85)
        Me.Ab11.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.Ab11.Name = "Ab11"
        Me.Ab11.Size = New System.Drawing.Size(26, 13)
        Me.Ab11.TabIndex = 138
        Me.Ab11.Text = "G#"
        Me.Ab11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A11
        '
        Me.A11.BackColor = System.Drawing.Color.Transparent
        Me.A11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A11.Location = New System.Drawing.Point(588, 85)
        Me.A11.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.A11.Name = "A11"
        Me.A11.Size = New System.Drawing.Size(26, 13)
        Me.A11.TabIndex = 139
        Me.A11.Text = "A"
        Me.A11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bb11
        '
        Me.Bb11.BackColor = System.Drawing.Color.Transparent
        Me.Bb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bb11.Location = New System.Drawing.Point(621, 85)
        Me.Bb11.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.Bb11.Name = "Bb11"
        Me.Bb11.Size = New System.Drawing.Size(26, 13)
        Me.Bb11.TabIndex = 140
        Me.Bb11.Text = "A#"
        Me.Bb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B11
        '
        Me.B11.BackColor = System.Drawing.Color.Transparent
        Me.B11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B11.Location = New System.Drawing.Point(654, 85)
        Me.B11.Margin = New System.Windows.Forms.Padding(0, 2, 8, 0)
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(26, 13)
        Me.B11.TabIndex = 141
        Me.B11.Text = "B"
        Me.B11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C11
        '
        Me.C11.BackColor = System.Drawing.Color.Transparent
        Me.C11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C11.Location = New System.Drawing.Point(688, 85)
        Me.C11.Margin = New System.Windows.Forms.Padding(0, 2, 8, 0)
        Me.C11.Name = "C11"
        Me.C11.Size = New System.Drawing.Size(26, 13)
        Me.C11.TabIndex = 142
        Me.C11.Text = "C"
        Me.C11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Db11
        '
        Me.Db11.BackColor = System.Drawing.Color.Transparent
        Me.Db11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Db11.Location = New System.Drawing.Point(722, 85)
        Me.Db11.Margin = New System.Windows.Forms.Padding(0, 2, 7, 0)
        Me.Db11.Name = "Db11"
        Me.Db11.Size = New System.Drawing.Size(26, 13)
        Me.Db11.TabIndex = 143
        Me.Db11.Text = "C#"
        Me.Db11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D11
        '
        Me.D11.BackColor = System.Drawing.Color.Transparent
        Me.D11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D11.Location = New System.Drawing.Point(755, 85)
        Me.D11.Margin = New System.Windows.Forms.Padding(0, 2, 3, 0)
        Me.D11.Name = "D11"
        Me.D11.Size = New System.Drawing.Size(26, 13)
        Me.D11.TabIndex = 144
        Me.D11.Text = "D"
        Me.D11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chordslistbox
        '
        Me.Chordslistbox.BackColor = System.Drawing.Color.Black
        Me.Chordslistbox.Font = New System.Drawing.Font("Freak", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Chordslistbox.ForeColor = System.Drawing.Color.Yellow
        Me.Chordslistbox.FormattingEnabled = True
        Me.Chordslistbox.Location = New System.Drawing.Point(160, 117)
        Me.Chordslistbox.Name = "Chordslistbox"
        Me.Chordslistbox.Size = New System.Drawing.Size(209, 23)
        Me.Chordslistbox.TabIndex = 173
        '
        'ScalestoChordsCombo
        '
        Me.ScalestoChordsCombo.BackColor = System.Drawing.Color.Black
        Me.ScalestoChordsCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ScalestoChordsCombo.ForeColor = System.Drawing.Color.Yellow
        Me.ScalestoChordsCombo.FormattingEnabled = True
        Me.ScalestoChordsCombo.Location = New System.Drawing.Point(160, 137)
        Me.ScalestoChordsCombo.Name = "ScalestoChordsCombo"
        Me.ScalestoChordsCombo.Size = New System.Drawing.Size(209, 21)
        Me.ScalestoChordsCombo.TabIndex = 174
        Me.ScalestoChordsCombo.Visible = False
        '
        'ChordstoScalesCombo
        '
        Me.ChordstoScalesCombo.BackColor = System.Drawing.Color.Black
        Me.ChordstoScalesCombo.Font = New System.Drawing.Font("Freak", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ChordstoScalesCombo.ForeColor = System.Drawing.Color.Yellow
        Me.ChordstoScalesCombo.FormattingEnabled = True
        Me.ChordstoScalesCombo.Location = New System.Drawing.Point(464, 137)
        Me.ChordstoScalesCombo.Name = "ChordstoScalesCombo"
        Me.ChordstoScalesCombo.Size = New System.Drawing.Size(200, 23)
        Me.ChordstoScalesCombo.TabIndex = 176
        Me.ChordstoScalesCombo.Visible = False
        '
        'scalelist
        '
        Me.scalelist.BackColor = System.Drawing.Color.Black
        Me.scalelist.ForeColor = System.Drawing.Color.Yellow
        Me.scalelist.FormattingEnabled = True
        Me.scalelist.Location = New System.Drawing.Point(463, 117)
        Me.scalelist.Name = "scalelist"
        Me.scalelist.Size = New System.Drawing.Size(201, 21)
        Me.scalelist.TabIndex = 175
        '
        'ScalestoChordButton
        '
        Me.ScalestoChordButton.Location = New System.Drawing.Point(375, 119)
        Me.ScalestoChordButton.Name = "ScalestoChordButton"
        Me.ScalestoChordButton.Size = New System.Drawing.Size(78, 36)
        Me.ScalestoChordButton.TabIndex = 177
        Me.ScalestoChordButton.Text = "View Scales that work over this Chord"
        Me.ScalestoChordButton.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(670, 119)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 36)
        Me.Button1.TabIndex = 178
        Me.Button1.Text = "View Chords that work over this Scale"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Keylist
        '
        Me.Keylist.BackColor = System.Drawing.Color.Black
        Me.Keylist.Font = New System.Drawing.Font("Nom", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Keylist.ForeColor = System.Drawing.Color.Yellow
        Me.Keylist.FormattingEnabled = True
        Me.Keylist.Location = New System.Drawing.Point(66, 117)
        Me.Keylist.Name = "Keylist"
        Me.Keylist.Size = New System.Drawing.Size(65, 35)
        Me.Keylist.TabIndex = 179
        '
        'scaleoptions
        '
        Me.scaleoptions.BackColor = System.Drawing.Color.Black
        Me.scaleoptions.ForeColor = System.Drawing.Color.Yellow
        Me.scaleoptions.FormattingEnabled = True
        Me.scaleoptions.Items.AddRange(New Object() {"Show only Scale degrees", "Show Scale degrees and Graphic", "Show only Scale Graphic"})
        Me.scaleoptions.Location = New System.Drawing.Point(463, 158)
        Me.scaleoptions.Name = "scaleoptions"
        Me.scaleoptions.Size = New System.Drawing.Size(191, 21)
        Me.scaleoptions.TabIndex = 181
        '
        'transTrackBar
        '
        Me.transTrackBar.LargeChange = 1
        Me.transTrackBar.Location = New System.Drawing.Point(9, 161)
        Me.transTrackBar.Maximum = 10
        Me.transTrackBar.Minimum = 4
        Me.transTrackBar.Name = "transTrackBar"
        Me.transTrackBar.Size = New System.Drawing.Size(286, 20)
        Me.transTrackBar.TabIndex = 183
        Me.transTrackBar.Value = 10
        '
        'translabel
        '
        Me.translabel.AutoSize = True
        Me.translabel.BackColor = System.Drawing.Color.Transparent
        Me.translabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.translabel.Location = New System.Drawing.Point(7, 149)
        Me.translabel.Name = "translabel"
        Me.translabel.Size = New System.Drawing.Size(61, 12)
        Me.translabel.TabIndex = 182
        Me.translabel.Text = "Transparency"
        '
        'neckwindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 189)
        Me.Controls.Add(Me.transTrackBar)
        Me.Controls.Add(Me.translabel)
        Me.Controls.Add(Me.scaleoptions)
        Me.Controls.Add(Me.Keylist)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ScalestoChordButton)
        Me.Controls.Add(Me.ChordstoScalesCombo)
        Me.Controls.Add(Me.scalelist)
        Me.Controls.Add(Me.ScalestoChordsCombo)
        Me.Controls.Add(Me.Chordslistbox)
        Me.Controls.Add(Me.Fretboard)
        Me.Controls.Add(Me.Camerabttn)
        Me.Name = "neckwindow"
        Me.Text = "Form1"
        Me.Fretboard.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
