Imports System.Threading
''' <summary>
''' Provides a blocking wait that keeps pumping window messages so the form stays responsive.
''' </summary>
Module Module1
    Private Structure FILETIME
        Dim dwLowDateTime As Integer
        Dim dwHighDateTime As Integer
    End Structure

    Private Declare Function CreateWaitableTimer Lib "kernel32" Alias "CreateWaitableTimerA" (ByVal lpSemaphoreAttributes As IntPtr, ByVal bManualReset As Integer, ByVal lpName As String) As IntPtr
    Private Declare Function OpenWaitableTimer Lib "kernel32" Alias "OpenWaitableTimerA" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal lpName As String) As IntPtr
    Private Declare Function SetWaitableTimer Lib "kernel32" (ByVal hTimer As IntPtr, ByRef lpDueTime As FILETIME, ByVal lPeriod As Integer, ByVal pfnCompletionRoutine As IntPtr, ByVal lpArgToCompletionRoutine As IntPtr, ByVal fResume As Integer) As Integer
    Private Declare Function CancelWaitableTimer Lib "kernel32" (ByVal hTimer As IntPtr) As Integer
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Integer
    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As IntPtr, ByVal dwMilliseconds As Integer) As Integer
    ' pHandles points to an array of handles; passed ByRef, the one timer handle is that array.
    Private Declare Function MsgWaitForMultipleObjects Lib "user32" (ByVal nCount As Integer, ByRef pHandles As IntPtr, ByVal fWaitAll As Integer, ByVal dwMilliseconds As Integer, ByVal dwWakeMask As Integer) As Integer
    Private Const WAIT_FAILED As Long = &HFFFFFFFF
    Private Const WAIT_TIMEOUT = &H102&
    Private Const WAIT_ABANDONED = &H80&
    Private Const WAIT_OBJECT_0 As Long = &H0
    Private Const WAIT_OBJECT_1 As Long = &H1
    Private Const WAIT_ABANDONED_0 As Long = &H80
    Private Const WAIT_IO_COMPLETION = &HC0&
    Private Const INFINITE = &HFFFF          '  Infinite timeout (16bit)
    Private Const ERROR_ALREADY_EXISTS = 183&
    Private Const QS_HOTKEY = &H80&
    Private Const QS_KEY = &H1&
    Private Const QS_MOUSEBUTTON = &H4&
    Private Const QS_MOUSEMOVE = &H2&
    Private Const QS_PAINT = &H20&
    Private Const QS_POSTMESSAGE = &H8&
    Private Const QS_SENDMESSAGE = &H40&
    Private Const QS_TIMER = &H10&
    Private Const QS_MOUSE = (QS_MOUSEMOVE Or _
                              QS_MOUSEBUTTON)
    Private Const QS_INPUT = (QS_MOUSE Or _
                              QS_KEY)
    Private Const QS_ALLEVENTS = (QS_INPUT Or _
                                  QS_POSTMESSAGE Or _
                                  QS_TIMER Or _
                                  QS_PAINT Or _
                                  QS_HOTKEY)
    Private Const QS_ALLINPUT = (QS_SENDMESSAGE Or _
                                 QS_PAINT Or _
                                 QS_TIMER Or _
                                 QS_POSTMESSAGE Or _
                                 QS_MOUSEBUTTON Or _
                                 QS_MOUSEMOVE Or _
                                 QS_HOTKEY Or _
                                 QS_KEY)

    ''' <summary>
    ''' Waits the given number of seconds on a named waitable timer.
    ''' </summary>
    Public Sub Wait(ByVal lNumberOfSeconds As Long)
        Dim hTimer As IntPtr
        Dim nDueTime As Double
        Dim ftFileTime As FILETIME
        Dim lRetVal As Long
        Dim lWaitResult As Long
        Dim sTimerName As String

        'Create a unique name for this timer, so that each wait has a timer of its own.
        'We will use the name of the app plus the name timer and a new GUID
        sTimerName = Application.ProductName & "Timer" & Guid.NewGuid().ToString()
        'Create the timer
        hTimer = CreateWaitableTimer(IntPtr.Zero, &HFFFFFFFF, sTimerName)
        If Err.LastDllError = ERROR_ALREADY_EXISTS Then
            ' Timer already exists under this name.
        Else
            'Set the due time to -1 so this timer will never go off
            '-1 is a special vale.
            ftFileTime.dwLowDateTime = -1
            ftFileTime.dwHighDateTime = -1
            'Set this timer to go off
            lRetVal = SetWaitableTimer(hTimer, ftFileTime, 0, IntPtr.Zero, IntPtr.Zero, 0)
        End If

        'Set the value nDueTime to the desired delay time.
        'Crazy formulas needed to do 64-bit math
        Dim dTemp As Double
        ' The due time is split into 32-bit high and low halves. A negative FILETIME value means a
        ' time relative to now, in 100 ns units.
        dTemp = 2 ^ 32  ' equals 4294967296 (2^32 = 2^31 * 2)
        'Change the seconds to sorta a milliseconds
        nDueTime = lNumberOfSeconds * 1000.0 * 10000.0
        ' Example for 1 second: nDueTime = 10,000,000. 10,000,000 / 2^32 is about 0.0023, which
        ' CLng rounds to 0, so the high part is -1.
        ftFileTime.dwHighDateTime = -CLng(nDueTime / dTemp) - 1

        Dim dLowPart As Double
        ' For 1 second this gives a low part of -10,000,000.
        dLowPart = -dTemp * ((nDueTime / dTemp) - Fix(nDueTime / dTemp))
        ' A low part below -2^31 is moved back by 2^32, and one is carried into the high part.
        If dLowPart < -2 ^ 31 Then dLowPart = dTemp + dLowPart : ftFileTime.dwHighDateTime = ftFileTime.dwHighDateTime + 1
        ftFileTime.dwLowDateTime = dLowPart

        'Start the timer
        lRetVal = SetWaitableTimer(hTimer, ftFileTime, 0, IntPtr.Zero, IntPtr.Zero, 0)

        'Loop until the timer goes off
        'WaitForSingleObject will do the same thing.  
        'I had performance problems with it using it's value in the conditional statement.
        Do
            ' Returns either when the timer signals or when new input arrives. For input, DoEvents
            ' handles it and the wait repeats until the timer is signalled.
            lWaitResult = MsgWaitForMultipleObjects(1, hTimer, 0, INFINITE, QS_ALLINPUT)
            Application.DoEvents()
        Loop Until lWaitResult = WAIT_OBJECT_0

        'Clean up and go home
        CloseHandle(hTimer)
    End Sub

End Module
