Imports System.Reflection

' Reaches a form's private routines and fields, and raises a control's protected On<Event> as a
' real mouse, click or the control itself would; waits, answers message boxes and reads the MIDI sent
' as a user would hear it.
Module Reflect
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    Function Run(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        c.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ' The MIDI stand-in prints each message it is sent on standard error: this gathers what an action sends.
    Function MidiSent(ByVal action As Action) As String()
        Dim file = Path.GetTempFileName()
        Dim saved = dup(2)
        Using out = IO.File.OpenWrite(file)
            dup2(out.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                action()
            Finally
                dup2(saved, 2)
                close(saved)
            End Try
        End Using
        Dim lines = IO.File.ReadAllLines(file).Where(Function(l) l.StartsWith("midi ")).ToArray()
        IO.File.Delete(file)
        Return lines
    End Function

    ' Shows a white picture box at the screen's top left, lets draw draw on it and returns what the
    ' screen then shows of it.
    Function Drawn(ByVal draw As Action(Of PictureBox)) As Bitmap
        Dim f As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0), .Size = New Size(500, 300)}
        Dim pb As New PictureBox With {.Size = New Size(476, 235), .BackColor = Color.White}
        f.Controls.Add(pb)
        f.Show()
        Application.DoEvents()
        draw(pb)
        Dim shot As New Bitmap(pb.Width, pb.Height)
        Using gr As Graphics = Graphics.FromImage(shot)
            gr.CopyFromScreen(pb.PointToScreen(Point.Empty), Point.Empty, pb.Size)
        End Using
        f.Close()
        Return shot
    End Function

    ' Whether any pixel of shot within area is dark.
    Function Inked(ByVal shot As Bitmap, ByVal area As Rectangle) As Boolean
        Return Enumerable.Range(area.X, area.Width).Any(Function(x) Enumerable.Range(area.Y, area.Height).Any(Function(y) shot.GetPixel(x, y).R < 128))
    End Function

    ' Runs the message loop for ms milliseconds, or until done says so.
    Sub Pump(ByVal ms As Integer, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < ms AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
        End While
    End Sub

    ' Runs act while a timer answers the message box it opens with the button named answer, as a
    ' user would; says whether a box was answered.
    Function Answered(ByVal answer As String, ByVal act As Action) As Boolean
        Dim done As Boolean = False
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList()
                                       box.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                                       done = True
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return done
    End Function
    ' Runs act while LAME cannot write the take's MP3 (a folder stands in its way) and says whether a
    ' message box told the user. Should act wait for the MP3, a file put there after 5 s ends the wait.
    Function EncoderFailureTold(ByVal act As Action) As Boolean
        Dim mp3 = Module1.Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        File.Delete(mp3)
        Directory.CreateDirectory(mp3)
        Dim watchdog As New Threading.Timer(Sub() If Directory.Exists(mp3) Then Directory.Delete(mp3) : File.WriteAllBytes(mp3, {}), Nothing, 5000, -1)
        Try
            Return Answered("OK", act)
        Finally
            watchdog.Dispose()
            If Directory.Exists(mp3) Then Directory.Delete(mp3)
        End Try
    End Function
    ' Answers a file dialog as a user would, typing the name into its box and pressing Open or Save, then closes
    ' the message boxes that follow; disposing the timer ends it.
    Function Answer(ByVal dialog As FileDialog, ByVal name As String) As Timer
        Dim inner = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog)
        Dim t As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler t.Tick, Sub()
                               If CType(inner("fileNameComboBox"), ComboBox).Visible Then
                                   CType(inner("fileNameComboBox"), ComboBox).Text = name
                                   CType(inner("openSaveButton"), Button).PerformClick()
                               End If
                               For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType().Name = "MessageBoxForm").ToList()
                                   m.Close()
                               Next
                           End Sub
        Return t
    End Function
End Module
