' Declares user32 SendMessage and ReleaseCapture with hit-test constants; releasing capture, then
' sending WM_NCLBUTTONDOWN with HTCAPTION, starts a system window drag.
Option Strict On


Module WinAPI

    ' 移动窗体
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function ReleaseCapture Lib "user32" Alias "ReleaseCapture" () As Long
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HTCAPTION As Integer = 2
    ''' <summary>
    ''' Sent instead of HTCAPTION, starts a resize from the bottom-right corner.
    ''' </summary>
    Public Const HTBOTTOMRIGHT As Integer = 17

End Module
