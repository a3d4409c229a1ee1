''' <summary>
''' Declares winmm's sndPlaySound with its option flags, which combine by Or; for example, SND_ASYNC
''' Or SND_NODEFAULT gives 3.
''' </summary>
Module Midifileplayer
    Declare Auto Function sndPlaySound Lib "WINMM.DLL" (ByVal FileName As String, ByVal Options As Integer) As Integer
    Private Const SND_SYNC As Integer = 0
    Private Const SND_ASYNC As Integer = 1
    Private Const SND_NODEFAULT As Integer = 2
    Private Const SND_LOOP As Integer = 8
    Private Const SND_NOSTOP As Integer = 16
    Private Const SND_NOWAIT As Integer = 8192
    Private Const SND_ALIAS As Integer = 65536
End Module
