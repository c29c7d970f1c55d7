' Turns a control's painting off and back on by sending WM_SETREDRAW through a platform-chosen
' SendMessage, so callers wrap bulk changes between BeginControlUpdate and EndControlUpdate.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function

    Public Sub BeginControlUpdate(ByVal control As Control)
        SendMessage(control.Handle, WM_SETREDRAW, 0, 0)
    End Sub

    Public Sub EndControlUpdate(ByVal control As Control)
        SendMessage(control.Handle, WM_SETREDRAW, 1, 0)
        ' Re-enabling redraw does not repaint by itself, so invalidating shows changes made while
        ' drawing was off.
        control.Invalidate()
    End Sub

End Class
