' ---- 共通定数モジュール (GLOBAL) ----
Option Explicit On

Public Module M_共通定数

    ''' <summary>
    ''' Copies Length bytes from the address in Source into the string buffer given as Destination,
    ''' through the RtlMoveMemory entry point of kernel32.
    ''' </summary>
    Public Declare Sub MoveMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal Destination As String, ByVal Source As Integer, ByVal Length As Integer)
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    ''' <summary>
    ''' Fills lpBuffer with the Windows directory and returns its length, so the buffer must already
    ''' hold nSize characters.
    ''' </summary>
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Public Declare Function IsWindow Lib "user32" (ByVal hWnd As Integer) As Integer

End Module
