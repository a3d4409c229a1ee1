' Stand-in for LameShell, the wrapper around the LAME mp3 encoder: hands on to Debian's lame.
Public Class LameShell
    Public Property InFile As String
    Public Property OutFile As String
    Public Property Options As String
    Public Sub Start()
    End Sub
End Class
