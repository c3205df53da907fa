' Declares the Windows shell notification-area call, its message and flag constants, and the
' NOTIFYICONDATA layout passed to it. Callers fill the structure, pick an NIM_ action and pass
' both to Shell_NotifyIcon.
Option Strict Off
Option Explicit On
Module Module3
    ''' <summary>
    ''' Values for dwMessage: add, change or remove the icon identified by hWnd and uID.
    ''' </summary>
    Public Const NIM_ADD As Integer = &H0
    Public Const NIM_MODIFY As Integer = &H1
    Public Const NIM_DELETE As Integer = &H2

    ''' <summary>
    ''' Combined with Or into uFlags to mark which structure members the shell should read.
    ''' </summary>
    Public Const NIF_MESSAGE As Integer = &H1
    Public Const NIF_ICON As Integer = &H2
    Public Const NIF_TIP As Integer = &H4
    Public Const NIF_INFO As Integer = &H10
    Public Const NIN_BALLOONSHOW As Decimal = &H402
    Public Const NIN_BALLOONUSERCLICK As Decimal = &H405
    Public Const WM_USER As Integer = &H400
    Public Const WM_MOUSEMOVE As Integer = &H200

    ''' <summary>
    ''' The A alias selects the ANSI entry point, so the Char arrays below are marshalled as
    ''' single-byte text.
    ''' </summary>
    Public Declare Function Shell_NotifyIcon Lib "shell32.dll" Alias "Shell_NotifyIconA" (ByVal dwMessage As Integer, ByRef lpData As NOTIFYICONDATA) As Integer
    ''' <summary>
    ''' cbSize must be set to the structure's marshalled size before a call.
    ''' </summary>
    Public Structure NOTIFYICONDATA
        Dim cbSize As Integer
        Dim hWnd As Integer
        Dim uID As Integer
        Dim uFlags As Integer
        Dim uCallbackMessage As Integer
        Dim hIcon As Integer
        ''' <summary>
        ''' ByValArray with SizeConst embeds exactly 128 characters inline, matching the fixed
        ''' buffer the shell expects.
        ''' </summary>
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128)> Public szTip() As Char
        Dim dwState As Integer 'NT 5以降
        Dim dwStateMask As Integer 'NT 5以降
        <VBFixedString(256), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=256)> Public szInfo() As Char
        Dim uTimeoutOrVersion As Integer
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=64)> Public szInfoTitle() As Char
        Dim dwInfoFlags As Integer

    End Structure
End Module
