' Stops and restarts redrawing of a control by sending the Win32 WM_SETREDRAW message to its
' window handle. Calls are meant to be paired: SuspendLayout before a batch of changes, then
' ResumeLayout afterwards.
Namespace Common
Class Layout

    ''' <summary>
    ''' コントロールのスプレッドシートの再描画を抑制します.
    ''' </summary>
    ''' <param name="control">レイアウトを調整する</param>
    Friend Overloads Shared Sub SuspendLayout(ByVal control As Control)
        ' A wParam of zero turns redrawing off for this window handle.
        SendMessageA(control.Handle, WM_SETREDRAW, CType(0, IntPtr), CType(0, IntPtr))
    End Sub

    ''' <summary>
    ''' コントロールのスプレッドシートの再描画を許可します.
    ''' </summary>
    ''' <param name="control">レイアウトを調整する</param>
    Friend Overloads Shared Sub ResumeLayout(ByVal control As Control)
        ' Any nonzero wParam turns redrawing back on; -1 is used here.
        SendMessageA(control.Handle, WM_SETREDRAW, CType(-1, IntPtr), CType(0, IntPtr))
    End Sub

    ''' <summary>
    ''' WM_SETREDRAW定数.
    ''' </summary>
    Private Shared WM_SETREDRAW As Integer = &H000B

    ''' <summary>
    ''' SendMessageA
    ''' </summary>
    Private Declare Function SendMessageA Lib "user32.dll" ( _
        ByVal hWnd As IntPtr, _
        ByVal wMsg As Int32, _
        ByVal wParam As IntPtr, _
        ByRef lParam As IntPtr _
    ) As Integer

End Class
End Namespace
