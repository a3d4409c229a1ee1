' Wraps the winmm MIDI output API so the program can open one output device, send note and
' program-change short messages to it, and then close it. MidiOpen or MidiOpenOutPort fills a
' capabilities structure and stores the opened handle in the shared hmo. Note_On, Note_Off,
' ProgramChange and both close routines all send through hmo, so a device must be opened first and
' closed last. Failures are reported in a message box showing the winmm return code, not as
' exceptions.
Imports System.Runtime.InteropServices

Module Midi

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Structure MIDIOUTCAPS
        Dim ManufacturerID As Short
        Dim ProductID As Short
        Dim DriverVersion As Integer
        <MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> <VBFixedString(64)> Public Label As String
        Dim Technology As Short
        Dim Voices As Short
        Dim Notes As Short
        Dim ChannelMask As Short
        Dim Support As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Structure MIDIINCAPS
        Dim ManufacturerID As Short
        Dim ProductID As Short
        Dim DriverVersion As Integer
        <MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public Label As String
        Dim Support As Integer
    End Structure

    Declare Function midiInGetNumDevs Lib "winmm.dll" Alias "midiInGetNumDevs" () As Integer
    Declare Auto Function midiInGetDevCaps Lib "winmm.dll" Alias "midiInGetDevCaps" (ByVal uDeviceID As Integer, ByRef lpMidiInCaps As MIDIINCAPS, ByVal cbMidiInCaps As Integer) As Integer
    Declare Function midiInClose Lib "winmm.dll" (ByVal hmi As IntPtr) As Integer

    Declare Function midiOutGetNumDevs Lib "winmm.dll" Alias "midiOutGetNumDevs" () As Integer
    Declare Auto Function midiOutGetDevCaps Lib "winmm.dll" (ByVal uDeviceID As Integer, ByRef lpMidiOutCaps As MIDIOUTCAPS, ByVal cbMidiOutCaps As Integer) As Integer
    Declare Function midiOutOpen Lib "winmm.dll" (ByRef lphmo As IntPtr, ByVal uDeviceID As Integer, ByVal dwCallback As Integer, ByVal dwCallbackInstance As Integer, ByVal dwFlags As Integer) As Integer
    Declare Function midiOutClose Lib "winmm.dll" (ByVal hmo As IntPtr) As Integer
    Declare Function midiOutShortMsg Lib "winmm.dll" (ByVal hmo As IntPtr, ByVal dwMsg As Integer) As Integer

    ''' <summary>
    ''' One handle is shared by every send and close routine, and each open overwrites it.
    ''' </summary>
    Public hmo As IntPtr
    Public OutCaps As MIDIOUTCAPS
    Public InCaps As MIDIINCAPS
    Public Caps As MIDIOUTCAPS
    Public hmi As IntPtr
    ''' <summary>
    ''' Holds only the latest winmm return code, where 0 means success.
    ''' </summary>
    Dim RetVal As Integer
    Public Const PROGRAM_CHANGE_MSG As Integer = &HC0

    ''' <summary>
    ''' Queries the device's capabilities into Caps, then opens the device with no callback
    ''' (callback, instance and flags all 0). Caps is returned on every path, so the result alone
    ''' does not show whether the open succeeded.
    ''' </summary>
    Function MidiOpen(ByVal DevID As Integer) As MIDIOUTCAPS
        RetVal = midiOutGetDevCaps(DevID, Caps, Marshal.SizeOf(GetType(MIDIOUTCAPS)))
        If Not RetVal = 0 Then
            MsgBox("GetCaps error " + RetVal.ToString)
            Return (Caps)
        End If
        RetVal = midiOutOpen(hmo, DevID, 0, 0, 0)
        If RetVal = 0 Then
            Return (Caps)
        Else
            MsgBox("MidiOpen error " + RetVal.ToString)
            Return (Caps)
        End If
    End Function

    ''' <summary>
    ''' Packs the status byte lowest, then the note, then the velocity. For example, channel 0, note
    ''' 60 and volume 100 give 100&lt;&lt;16 + 60&lt;&lt;8 + &amp;H90 = &amp;H643C90. Channel must
    ''' be 0–15, or the addition spills into the status type nibble.
    ''' </summary>
    Sub Note_On(ByVal Channel As Byte, ByVal Note As Byte, ByVal Volume As Byte)
        Dim Message As Integer

        Message = Volume
        Message = (Message << 8) + Note
        Message = (Message << 8) + &H90 + Channel
        RetVal = midiOutShortMsg(hmo, Message)
        If RetVal = 0 Then
        Else
            MsgBox("Note_On error " + RetVal.ToString)
        End If
    End Sub

    Sub Note_Off(ByVal Channel As Byte, ByVal Note As Byte)
        Dim Message As Integer

        ' Message starts at 0, so this sends a note-on with velocity 0, which MIDI treats as
        ' note-off.
        Message = (Message << 8) + Note
        Message = (Message << 8) + &H90 + Channel
        RetVal = midiOutShortMsg(hmo, Message)
        If RetVal = 0 Then
        Else
            MsgBox("Note_Off error " + RetVal.ToString)
        End If
    End Sub

    Sub MidiCloseOutPort()
        RetVal = midiOutClose(hmo)
        If RetVal = 0 Then
        Else
            MsgBox("Close error " + RetVal.ToString)
        End If
    End Sub
    Sub MidiClose()
        RetVal = midiOutClose(hmo)
        If RetVal = 0 Then
        Else
            MsgBox("Close error " + RetVal.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as MidiOpen but fills and returns OutCaps instead of Caps, and it
    ''' also stores the handle in hmo.
    ''' </summary>
    Function MidiOpenOutPort(ByVal DevID As Integer) As MIDIOUTCAPS
        RetVal = midiOutGetDevCaps(DevID, OutCaps, Marshal.SizeOf(GetType(MIDIOUTCAPS)))
        If Not RetVal = 0 Then
            MsgBox("GetCaps error " + RetVal.ToString)
            Return (OutCaps)
        End If
        RetVal = midiOutOpen(hmo, DevID, 0, 0, 0)
        If RetVal = 0 Then
            Return (OutCaps)
        Else
            MsgBox("MidiOpen error " + RetVal.ToString)
            Return (OutCaps)
        End If
    End Function


    ''' <summary>
    ''' A program change is two bytes. For example, program 5 on channel 2 gives 5&lt;&lt;8 +
    ''' &amp;HC0 + 2 = &amp;H5C2.
    ''' </summary>
    Sub ProgramChange(ByVal ProgramNumber As Byte, ByVal Channel As Byte)
        Dim Message As Integer

        Message = ProgramNumber
        Message = (Message << 8) + PROGRAM_CHANGE_MSG + Channel
        RetVal = midiOutShortMsg(hmo, Message)
        If RetVal = 0 Then
        Else
            MsgBox("Program Change error " + RetVal.ToString)
        End If
    End Sub

End Module
