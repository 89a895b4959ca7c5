' Shared declarations for a Windows Forms app: registry value names, a Win32 call to bring a
' window to the front, and the Shell_NotifyIcon structure and constants that add, change or remove
' a notification-area icon. The module-level nid holds that icon data between calls.
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Net.Sockets

Module Module1


    Public Const ThisApp As String = "ColdStop"
    Public Const AlphaKey As String = "Alpha"
    Public Const CycleKey As String = "Cycle"
    Public Const EulaKey As String = "Eula"
    Public Const TrialKey As String = "Trial"
    Public Const ColdStopKey As String = "ColdStop"
    Public Declare Function SetForegroundWindow Lib "User32" (ByVal hWnd As Integer) As Integer
    ''' <summary>
    ''' Field order follows the ANSI notification-icon layout, and szTip is passed inline as a fixed
    ''' 64-character block.
    ''' </summary>
    Structure NOTIFYICONDATA
        Dim cbSize As Integer
        Dim hWnd As Integer
        Dim uId As Integer
        Dim uFlags As Integer
        Dim uCallBackMessage As Integer
        Dim hIcon As Integer
        <System.Runtime.InteropServices.MarshalAs _
        (System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=64), VBFixedString(64)> Dim szTip() As Char
    End Structure
    ''' <summary>
    ''' NIM values choose the dwMessage action, while NIF bits are combined into uFlags, e.g.
    ''' NIF_MESSAGE Or NIF_ICON Or NIF_TIP = &amp;H7.
    ''' </summary>
    Public Const NIM_ADD = &H0
    Public Const NIM_MODIFY = &H1
    Public Const NIM_DELETE = &H2

    Public Const NIF_MESSAGE = &H1
    Public Const NIF_ICON = &H2
    Public Const NIF_TIP = &H4

    Public Const WM_MOUSEMOVE = &H200
    Public Const WM_LBUTTONDOWN = &H201
    Public Const WM_LBUTTONUP = &H202
    Public Const WM_LBUTTONDBLCLK = &H203
    Public Const WM_RBUTTONDOWN = &H204
    Public Const WM_RBUTTONUP = &H205
    Public Const WM_RBUTTONDBLCLK = &H206
    Declare Function Shell_NotifyIcon Lib "shell32" Alias "Shell_NotifyIconA" _
        (ByVal dwMessage As Int32, ByRef pnid As NOTIFYICONDATA) As Boolean
    Public nid As NOTIFYICONDATA

End Module
