Option Compare Text

''' <summary>
''' Powers the machine off when the sleep timer ends with OSを終了 (Form1_FormClosed), through
''' ExitWindowsEx in user32.dll.
''' </summary>
Module Shutdown

    Public Enum ShutdownFlag
        PowerOff = 8
    End Enum

    Private Declare Function ExitWindowsEx Lib "user32.dll" (ByVal uFlags As Integer, ByVal dwReason As Integer) As Boolean

    Public Sub ExitWindows(ByVal flag As ShutdownFlag)
        ExitWindowsEx(flag, 0)
    End Sub

End Module
