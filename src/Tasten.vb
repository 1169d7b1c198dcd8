' Registers Esc (virtual key &H1B, no modifiers) as a system-wide hotkey with id 9 while the form
' is loaded. It reports presses through the flag Taste_ESC_gedrückt and releases the hotkey when
' the form closes.
Imports System.Runtime.InteropServices
Imports IxleDor.Definitionen

Public Class Tasten
    Public Class DllReg
        <DllImport("user32", EntryPoint:="RegisterHotKey", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
        Friend Shared Function RegisterHotKey(ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
        End Function
    End Class

    Public Class DllUnReg
        <DllImport("user32", EntryPoint:="UnregisterHotKey", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
        Friend Shared Function UnregisterHotKey(ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
        End Function
    End Class

    Private Sub Tasten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DllReg.RegisterHotKey(Handle, 9, 0, &H1B)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' 786 is WM_HOTKEY (&H312), and the hotkey id is not checked. Every other message clears
        ' the flag, so it stays True only until the next message reaches this form.
        If m.Msg = 786 Then 'Vbkey = &H1B ' Esc
            Taste_ESC_gedrückt = True
        Else
            Taste_ESC_gedrückt = False
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub Tasten_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Uses the same handle and id 9 as the registration in Tasten_Load.
        DllUnReg.UnregisterHotKey(Handle, 9)
    End Sub
End Class
