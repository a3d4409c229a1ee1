' Plays a sound file asynchronously through the winmm PlaySound function, writing a debug message
' if the call throws.
Imports System.Runtime.InteropServices 'Dll Import, User32, Memory

Public Class Player
    '//////// ==================================== Using winmm for sounds ==================================== ////////
    Private Enum PlaySoundFlags As Integer
        SND_SYNC = &H0
        SND_ASYNC = &H1
        SND_FILENAME = &H20000
        SND_RESOURCE = &H40004
    End Enum

    Private Declare Function PlaySound Lib "winmm.dll" (ByVal fileName As String, ByVal hmod As IntPtr, ByVal flags As PlaySoundFlags) As Int32

    Public Shared Sub Play(ByVal fileName As String)
        Try
            ' ASYNC returns at once while the sound plays, and FILENAME makes the first argument a
            ' file path, so no module handle is needed.
            PlaySound(fileName, IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_FILENAME)
        Catch
            Debug.WriteLine("Can't play sound file")
        End Try
    End Sub
End Class
