' Runs a system-wide low-level keyboard hook that toggles transmit and receive whenever the End
' key goes down. InstallHook registers the module-level callback and keeps the hook handle in
' hookID, which UninstallHook releases. Each toggle sets PovelSDR to a command, sends it with
' SendSDRC, flips TextPTT and recolors Form1.Label5.
Imports System.Runtime.InteropServices

Module KeyboardHook
    Private Const WH_KEYBOARD_LL As Integer = 13
    Private Const WM_KEYDOWN As Integer = &H100
    Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    <DllImport("user32.dll", SetLastError:=True)> Private Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As UInt32) As IntPtr
    End Function

    <DllImport("user32.dll", SetLastError:=True)> Private Function CallNextHookEx(ByVal hhk As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", SetLastError:=True)> Private Function UnhookWindowsHookEx(ByVal hhk As IntPtr) As Boolean
    End Function

    <DllImport("kernel32.dll", SetLastError:=True)> Private Function GetModuleHandle(ByVal lpModuleName As String) As IntPtr
    End Function

    Private hookID As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Kept in a field so the delegate stays alive while Windows holds a pointer to it.
    ''' </summary>
    Private callback As LowLevelKeyboardProc = AddressOf HookCallback

    Public Sub InstallHook()
        Dim hModule As IntPtr = GetModuleHandle(Process.GetCurrentProcess().MainModule.ModuleName)
        ' Thread id 0 hooks every desktop thread; hookID is zero if registration fails.
        hookID = SetWindowsHookEx(WH_KEYBOARD_LL, callback, hModule, 0)
    End Sub
    Public Sub UninstallHook()
        If hookID <> IntPtr.Zero Then
            UnhookWindowsHookEx(hookID)
            hookID = IntPtr.Zero
        End If
    End Sub
    Private Function HookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        If nCode >= 0 AndAlso wParam = CType(WM_KEYDOWN, IntPtr) Then
            ' lParam points to a KBDLLHOOKSTRUCT, whose first field is the virtual-key code; 35 is
            ' VK_END.
            Dim vkCode As Integer = Marshal.ReadInt32(lParam)
            If vkCode = 35 Then
                ' Any TextPTT value other than "RX" takes the receive branch.
                If TextPTT = "RX" Then
                    PovelSDR = "TX1;"
                    SendSDRC()
                    TextPTT = "TX"
                    Form1.Label5.BackColor = Color.Red
                Else
                    PovelSDR = "TX0;"
                    SendSDRC()
                    TextPTT = "RX"
                    Form1.Label5.BackColor = Color.Green
                End If
            End If
        End If
        ' Every key, End included, is still passed on to other hooks and applications.
        Return CallNextHookEx(hookID, nCode, wParam, lParam)
    End Function
End Module
