' Reads a disk volume's serial number through the Windows GetVolumeInformationA call and returns
' it as hex text, and separately prints the current millisecond on each tick of a one-millisecond
' PrecisionTimer.
Imports NAudio
Imports System.IO.Ports
Module Module2 
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByVal lpMaximumComponentLength As Integer, ByVal lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
 
    Public Function GetVolumeSerialNumber(Optional ByVal strDriveLetter As String = "C:\") As String
        Dim lpVolumeSerialNumber As Long
        Dim lpMaximumComponentLength As Integer
        Dim lpFileSystemFlags As Integer
        Dim lpVolumeNameBuffer As String
        Dim lpFileSystemNameBuffer As String
        Dim nVolumeNameSize As Integer
        Dim nFileSystemNameSize As Integer
        Dim lngres As Long

        ' The API writes into these strings, so each is filled with 256 spaces to match the buffer
        ' sizes passed with them.
        lpVolumeNameBuffer = Space(256)
        lpFileSystemNameBuffer = Space(256)
        lpVolumeNameBuffer = Space(256)
        lpFileSystemNameBuffer = Space(256)
        nVolumeNameSize = 256
        nFileSystemNameSize = 256

        lngres = GetVolumeInformation(strDriveLetter,
            lpVolumeNameBuffer, nVolumeNameSize, lpVolumeSerialNumber,
            lpMaximumComponentLength, lpFileSystemFlags,
            lpFileSystemNameBuffer, nFileSystemNameSize)
        ' The serial arrives through the ByRef argument; Hex drops leading zeros, so 255 gives
        ' "FF".
        Return Hex(lpVolumeSerialNumber)
    End Function
End Module
#Region "Fancy Light"
Module Module3
    Sub Main()
        ' The TimeSpan arguments are days, hours, minutes, seconds and milliseconds, so the
        ' interval is 1 ms.
        Dim p As New PrecisionTimer(New TimeSpan(0, 0, 0, 0, 1))
        AddHandler p.Tick, AddressOf Ticked
        ' Blocks until Enter is pressed, keeping the process alive while ticks arrive.
        Console.ReadLine()
    End Sub

    Private Sub Ticked()
        Console.WriteLine(DateTime.Now.Millisecond)
    End Sub
End Module
#End Region
