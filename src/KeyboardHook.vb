Imports System.Runtime.InteropServices

''' <summary>
''' Raises KeyDown for each key pressed. Where Windows' low-level keyboard hook exists it is used,
''' so a key counts while another program has focus; where user32.dll does not exist (Mono), an
''' application message filter sees the keys pressed in the program's own windows. Dispose stops it.
''' </summary>
Public Class KeyboardHook
    Implements IMessageFilter, IDisposable

    Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExW" (ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hHook As IntPtr) As Boolean
    Private Declare Function CallNextHookEx Lib "user32.dll" (ByVal hHook As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private Const WH_KEYBOARD_LL As Integer = 13
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104

    Public Event KeyDown(ByVal Key As Keys)

    ' Kept in a field so the callback given to Windows is not collected while the hook lives.
    Private hookProc As LowLevelKeyboardProc
    Private hookHandle As IntPtr = IntPtr.Zero
    Private filtering As Boolean = False

    Public Sub New()
        hookProc = AddressOf HookCallback
        Try
            hookHandle = SetWindowsHookEx(WH_KEYBOARD_LL, hookProc, Marshal.GetHINSTANCE(GetType(KeyboardHook).Module), 0)
        Catch ex As Exception
            hookHandle = IntPtr.Zero
        End Try
        If hookHandle = IntPtr.Zero Then
            Application.AddMessageFilter(Me)
            filtering = True
        End If
    End Sub

    Private Function HookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        If nCode >= 0 AndAlso (wParam.ToInt32() = WM_KEYDOWN OrElse wParam.ToInt32() = WM_SYSKEYDOWN) Then
            ' The first field of KBDLLHOOKSTRUCT is the virtual-key code.
            RaiseEvent KeyDown(CType(Marshal.ReadInt32(lParam), Keys))
        End If
        Return CallNextHookEx(hookHandle, nCode, wParam, lParam)
    End Function

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = WM_KEYDOWN OrElse m.Msg = WM_SYSKEYDOWN Then
            RaiseEvent KeyDown(CType(m.WParam.ToInt32(), Keys))
        End If
        ' The key still reaches the window it was pressed in.
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If hookHandle <> IntPtr.Zero Then
            UnhookWindowsHookEx(hookHandle)
            hookHandle = IntPtr.Zero
        End If
        If filtering Then
            Application.RemoveMessageFilter(Me)
            filtering = False
        End If
    End Sub
End Class
