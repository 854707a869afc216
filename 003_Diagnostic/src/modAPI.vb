' Declares user32 functions and Win32 message numbers so that other code can send messages
' straight to window handles, for example to a RichTextBox; nothing here runs logic of its own.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices

Module modAPI
#Region "API declarations"
    ''' <summary>
    ''' HandleRef keeps the owning managed object alive until the native call returns.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As HandleRef, ByVal Msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    <DllImport("user32.dll", EntryPoint:="LockWindowUpdate")>
    Public Function LockWindowUpdate(ByVal hWndLock As IntPtr) As Boolean
    End Function
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer


#End Region

#Region "Constant for RichTextBox"
    Public Const WM_SETREDRAW As Integer = &HB
    Public Const WM_USER As Integer = &H400
    Public Const EM_GETMODIFY As Integer = &HB8
    Public Const EM_SETMODIFY As Integer = &HB9
    Public Const EM_CANUNDO As Integer = &HC6
    ''' <summary>
    ''' Both undo-name messages are offsets from WM_USER; the UNDONAMEID values below are the kinds
    ''' of action they report.
    ''' </summary>
    Public Const EM_GETUNDONAME As Integer = WM_USER + &H56
    Public Const EM_GETREDONAME As Integer = WM_USER + &H57

    Enum UNDONAMEID
        UID_UNKNOWN = 0
        UID_TYPING = 1
        UID_DELETE = 2
        UID_DRAGDROP = 3
        UID_CUT = 4
        UID_PASTE = 5
    End Enum

#End Region

End Module
