' Sends a text record built from a "singer - title" string to another process's window through
' WM_COPYDATA. Each WLMSend call looks up the window by class name, picks one of three payload
' formats, copies the text to unmanaged memory as UTF-16, sends it synchronously and then frees
' that memory.
Option Compare Text
Option Explicit On
Option Strict Off
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Module WLMSender
    ''' <summary>
    ''' Refreshed on every WLMSend call and only read inside it.
    ''' </summary>
    Private WLMhWnd As IntPtr

    ''' <summary>
    ''' Field order and pointer-sized members follow the Win32 COPYDATASTRUCT layout that the
    ''' receiver reads.
    ''' </summary>
    Public Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As IntPtr
        Public lpData As IntPtr
    End Structure

    Private Declare Function FindWindow Lib "user32.dll" _
                      (<MarshalAs(UnmanagedType.LPStr)> ByVal lpClassName As String, _
                       <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As IntPtr

    Private Declare Function SendMessage Lib "user32.dll" _
                      (ByVal hWnd As IntPtr, _
                       ByVal Msg As Int32, _
                       ByVal wParam As IntPtr, _
                       ByRef lParam As COPYDATASTRUCT) _
                              As IntPtr

    Public Sub WLMSend(ByVal message As String)
        Dim copyData As COPYDATASTRUCT
        WLMhWnd = FindWindow("MsnMsgrUIManager", Nothing)

        If WLMhWnd = IntPtr.Zero Then
            ' Not found!
            Return

        End If

        Dim data As String = ""

        ' Splits at the first " - ": for "A - B", IndexOf gives 1, Singer is "A", and Title starts
        ' at index 4, giving "B". Later " - " sequences stay in Title.
        If (message.Contains(" - ")) Then
            Dim Singer As String = ""
            Dim Title As String = ""
            Singer = message.Substring(0, message.IndexOf(" - "))
            Title = message.Substring(Singer.Length + 3)


            ' In VB "\0" is two ordinary characters, a backslash and a zero, not a null character,
            ' so these separators travel as text.
            data = "QUATAREL-T7X\0Music\01\0{0} - {1}\0" & Singer & "\0" & Title & "\0\0"

        Else
            If message = "" Then
                data = "\0Music\00\0\0\0\0\0"
            Else


                data = "QUATAREL-T7X\0Music\01\0{0}\0" & message & "\0\0\0"

            End If
        End If

        copyData.dwData = 1351
        copyData.lpData = Marshal.StringToHGlobalUni(data)
        ' Byte count is two bytes per UTF-16 character plus the terminator: 20 characters give 42
        ' bytes.
        copyData.cbData = (data.Length + 1) * 2

        ' 74 is WM_COPYDATA. SendMessage waits until the receiver has handled the message, so
        ' freeing the buffer afterwards is valid.
        SendMessage(WLMhWnd, 74, IntPtr.Zero, copyData)
        Marshal.FreeHGlobal(copyData.lpData)
    End Sub

End Module
