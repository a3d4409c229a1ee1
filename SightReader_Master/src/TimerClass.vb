''' <summary>
''' Declares Win32 timer functions for calling from .NET: winmm calls to adjust timer resolution and
''' read milliseconds, and user32 calls to start and stop timers.
''' </summary>
Module TimerClass

    ''' <summary>
    ''' Windows expects each timeBeginPeriod call to be matched by a timeEndPeriod call with the
    ''' same period.
    ''' </summary>
    Declare Function timeBeginPeriod Lib "winmm.dll" (ByVal uPeriod As Integer) As Integer
    Declare Function timeEndPeriod Lib "winmm.dll" (ByVal uPeriod As Integer) As Integer
    Private Declare Function timeGetTime Lib "winmm.dll" () As Integer

    Private Declare Function SetTimer Lib "user32" (ByVal hWnd As Integer, ByVal nIDEvent As Integer, ByVal uElapse As Integer, ByVal lpTimerFunc As [Delegate]) As Integer
    Private Declare Function KillTimer Lib "user32" (ByVal hwnd As Integer, ByVal nIDEvent As Integer) As Integer


End Module
