' Exposes Win32 console and window functions from kernel32 and user32 as shared P/Invoke entry
' points, for attaching, showing, focusing or detaching a console and sending it control events;
' the class keeps no state.
Imports System.Runtime.InteropServices
Public Class clsConsole

    Public Declare Function GetConsoleWindow Lib "kernel32.dll" Alias "GetConsoleWindow" () As IntPtr
    Public Declare Function AttachConsole Lib "kernel32.dll" Alias "AttachConsole" (ByVal procid As Integer) As Boolean
    Public Declare Function FreeConsole Lib "kernel32.dll" Alias "FreeConsole" () As Boolean
    <DllImport("user32.dll")> _
    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
    Public Declare Function GenerateConsoleCtrlEvent Lib "kernel32.dll" (ByVal ctrlEvent As Integer, ByVal procid As Integer) As Boolean
    Public Declare Auto Function ShowWindow Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean

End Class
