''' <summary>
''' Runs the main page in a child test process against a copied data folder, then checks that the
''' child exits by itself and leaves 0 in popup.swc.
''' </summary>
Public Class LicenceGateTests
    ' The gate ends the whole process (End), so this test runs itself again in a child runner: there the main
    ' page starts with 1 saved (the full program chosen) and each message box is closed as a user would.
    <Fact>
    Public Sub FullProgramGateRefusesSavesZeroAndEnds()
        ' Only the child process has GFW_GATE_CHILD set to 1, so only it takes this branch.
        If Environment.GetEnvironmentVariable("GFW_GATE_CHILD") = "1" Then
            Dim closer As New Timer With {.Interval = 500, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        ' Every 500 ms, each open form other than the main page,
                                        ' such as a message box, is closed.
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(o) TypeOf o IsNot Mainpage).ToList()
                                            f.Close()
                                        Next
                                    End Sub
            Application.Run(New Mainpage())
            Return
        End If
        Dim home = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim swc = Path.Combine(home, "GFW", "data", "popup.swc")
        ' The user's GFW data is copied into a temporary home, so the test changes popup.swc there
        ' and leaves the real one alone.
        My.Computer.FileSystem.CopyDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "GFW"), Path.Combine(home, "GFW"))
        FileOpen(1, swc, OpenMode.Output) : Write(1, "1") : FileClose(1)
        Dim child As New System.Diagnostics.ProcessStartInfo(System.Diagnostics.Process.GetCurrentProcess().MainModule.FileName,
            String.Format("""{0}"" ""{1}"" -noshadow -method {2}.FullProgramGateRefusesSavesZeroAndEnds", Environment.GetCommandLineArgs()(0),
                          New Uri(GetType(LicenceGateTests).Assembly.CodeBase).LocalPath, GetType(LicenceGateTests).FullName)) With {.UseShellExecute = False}
        child.EnvironmentVariables("GFW_GATE_CHILD") = "1"
        ' On Mono, ApplicationData follows XDG_CONFIG_HOME, so the child reads the copied folder;
        ' MONO_IOMAP lets its backslash paths resolve.
        child.EnvironmentVariables("XDG_CONFIG_HOME") = home
        child.EnvironmentVariables("MONO_IOMAP") = "all"
        Using run = System.Diagnostics.Process.Start(child)
            ' The child has two minutes to end. If it is still running after that, it is killed
            ' before the assertion fails.
            Dim ended = run.WaitForExit(120000)
            If Not ended Then run.Kill()
            Assert.True(ended, "the program is still running after its gate")
        End Using
        Dim saved As String = ""
        FileOpen(1, swc, OpenMode.Input) : Input(1, saved) : FileClose(1)
        Assert.Equal("0", saved)
        Directory.Delete(home, True)
    End Sub
End Class
