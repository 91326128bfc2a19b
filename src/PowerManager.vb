''' <summary>
''' Keeps the PC and its display awake during a meeting. Throws where kernel32 is not there.
''' </summary>
Public Class PowerManager
    Private Declare Function SetThreadExecutionState Lib "kernel32.dll" (flags As UInteger) As UInteger

    Private Const ES_CONTINUOUS As UInteger = &H80000000UI
    Private Const ES_SYSTEM_REQUIRED As UInteger = &H1UI
    Private Const ES_DISPLAY_REQUIRED As UInteger = &H2UI

    Public Shared Sub PowerSaveOff()
        SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED Or ES_DISPLAY_REQUIRED)
    End Sub
End Class
