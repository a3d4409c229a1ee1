' Stand-in for LameShell, the wrapper around the LAME mp3 encoder: Start hands on to Debian's lame
' ("lame Options InFile OutFile") and returns once the file is encoded.
Imports System.Diagnostics
Imports System.IO

Public Class LameShell
    Public Property InFile As String
    Public Property OutFile As String
    Public Property Options As String

    Public Sub Start()
        Dim args As String = "--quiet " & Options & " """ & HostPath(InFile) & """ """ & HostPath(OutFile) & """"
        Using lame As Process = Process.Start(New ProcessStartInfo("lame", args) With {.UseShellExecute = False})
            lame.WaitForExit()
        End Using
    End Sub

    ' The program writes Windows paths; lame is handed this system's separators.
    Private Shared Function HostPath(ByVal name As String) As String
        Return name.Replace("\"c, Path.DirectorySeparatorChar)
    End Function
End Class
