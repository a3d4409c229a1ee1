''' <summary>
''' A user control whose child picture boxes give a button in one of five modes (Normal, Stop, Play,
''' Record, Pause), each mode with an idle, a hover and a pressed image. ButtonFunction and
''' SizeButton copy their values into private fields that only the Load handler and selectImage
''' read, so both must be set before the control loads. Load stacks every image at the top-left
''' corner, sizes it from the size code, and leaves only the chosen mode's idle image showing. Mouse
''' enter and leave handlers show and hide the hover image, and Timer1 hides all pressed images and
''' resets Activated.
''' </summary>
Public Class SuperButton
    Private sizeBtn As Integer
    Private GFWBtMMode As String

    Public Property ButtonFunction() As String

        Get
            Return g11
        End Get
        Set(ByVal value As String)
            ' The mode is also copied into GFWBtMMode. Setting it after Load changes no
            ' visibility, because only Load and selectImage read the copy.
            g11 = value
            GFWBtMMode = g11
        End Set
    End Property
    Private g11 As String

    Public Property SizeButton() As Integer

        Get
            Return g12
        End Get
        Set(ByVal value As Integer)
            ' As with ButtonFunction, the value only takes effect at the next Load.
            g12 = value
            sizeBtn = g12
        End Set
    End Property
    Private g12 As Integer

    ''' <summary>
    ''' Load and every Timer1 tick reset this to 0.
    ''' </summary>
    Public Property Activated() As Integer

        Get
            Return g13
        End Get
        Set(ByVal value As Integer)
            g13 = value
        End Set
    End Property
    Private g13 As Integer

    Private Sub SuperButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Activated = 0

        ' Every child must be a PictureBox, because CType throws InvalidCastException on any other
        ' control.
        For Each ctl As Object In Me.Controls
            Dim pic As PictureBox = CType(ctl, PictureBox)
            pic.Top = 0
            pic.Left = 0
            ' Codes 1 to 4 give squares of 20, 30, 40 and 50 pixels. Codes 5 to 9 keep the height
            ' at 90 and widen by 10 per step, so code 7 gives 80 wide by 90 tall. Any other value,
            ' including the default 0, leaves the images at their designer size.
            If sizeBtn = 1 Then
                pic.Height = 20
                pic.Width = 20
            End If
            If sizeBtn = 2 Then
                pic.Height = 30
                pic.Width = 30
            End If
            If sizeBtn = 3 Then
                pic.Height = 40
                pic.Width = 40
            End If
            If sizeBtn = 4 Then
                pic.Height = 50
                pic.Width = 50
            End If
            If sizeBtn = 5 Then
                pic.Height = 90
                pic.Width = 60
            End If
            If sizeBtn = 6 Then
                pic.Height = 90
                pic.Width = 70
            End If
            If sizeBtn = 7 Then
                pic.Height = 90
                pic.Width = 80
            End If
            If sizeBtn = 8 Then
                pic.Height = 90
                pic.Width = 90
            End If
            If sizeBtn = 9 Then
                pic.Height = 90
                pic.Width = 100
            End If
        Next

        ' All fifteen images are hidden first so that at most one idle image shows after the
        ' checks below.
        NormalNS.Visible = False
        NormalS.Visible = False
        NormalPress.Visible = False
        PlayNS.Visible = False
        PlayS.Visible = False
        PlayPress.Visible = False
        PauseNS.Visible = False
        PauseS.Visible = False
        PausePress.Visible = False
        StopNS.Visible = False
        StopS.Visible = False
        StopPress.Visible = False
        RecordNS.Visible = False
        RecordS.Visible = False
        RecordPress.Visible = False

        ' These are exact, case-sensitive matches. An unrecognised mode leaves every image hidden.
        If GFWBtMMode = "Normal" Then NormalNS.Visible = True
        If GFWBtMMode = ("Stop") Then StopNS.Visible = True
        If GFWBtMMode = ("Play") Then PlayNS.Visible = True
        If GFWBtMMode = ("Record") Then RecordNS.Visible = True
        If GFWBtMMode = ("Pause") Then PauseNS.Visible = True

    End Sub

    ''' <summary>
    ''' Only the Normal and Stop modes are handled here. For them it shows the hover image and hides
    ''' the idle and pressed ones; other modes are left unchanged.
    ''' </summary>
    Private Sub selectImage()

        If GFWBtMMode = "Normal" Then NormalNS.Visible = False
        If GFWBtMMode = "Normal" Then NormalS.Visible = True
        If GFWBtMMode = "Normal" Then NormalPress.Visible = False

        If GFWBtMMode = "Stop" Then StopNS.Visible = False
        If GFWBtMMode = "Stop" Then StopS.Visible = True
        If GFWBtMMode = "Stop" Then StopPress.Visible = False

    End Sub

    Private Sub clicker()
        ' Arms Timer1 so that about 300 ms later Timer1_Tick clears the pressed images.
        Timer1.Interval = 300
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick hides every pressed image whatever the mode and sets Activated back to 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Activated = 0
        NormalPress.Visible = False
        PlayPress.Visible = False
        PausePress.Visible = False
        RecordPress.Visible = False
        StopPress.Visible = False

    End Sub

    ''' <summary>
    ''' Enter is caught on the idle image and leave on the hover image, so the hover image stays
    ''' until the pointer leaves it. The same pairing repeats for each mode below.
    ''' </summary>
    Private Sub NormalNS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalNS.MouseEnter
        NormalS.Visible = True

    End Sub

    Private Sub NormalS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalS.MouseLeave
        NormalS.Visible = False

    End Sub

    Private Sub PlayNS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayNS.MouseEnter
        PlayS.Visible = True

    End Sub

    Private Sub PlayS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayS.MouseLeave
        PlayS.Visible = False

    End Sub

    Private Sub PauseNS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseNS.MouseEnter
        PauseS.Visible = True

    End Sub

    Private Sub PauseS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseS.MouseLeave
        PauseS.Visible = False

    End Sub

    Private Sub RecordNS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordNS.MouseEnter
        RecordS.Visible = True

    End Sub

    Private Sub RecordS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordS.MouseLeave
        RecordS.Visible = False

    End Sub

    Private Sub StopNS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopNS.MouseEnter
        StopS.Visible = True

    End Sub

    Private Sub StopS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopS.MouseLeave
        StopS.Visible = False

    End Sub
End Class
