' Stand-in for how Windows treats frmMain's window, for Mono; compiled into FenraTia off Windows only.
' Mono builds a form's window anew whenever ShowInTaskbar changes: Load then runs again (counting
' cycles and inserting a cycle row each time), and after the tray a TabControl's pages no longer
' swap. This plain property takes frmMain_SizeChanged's assignments instead, so under Mono the window
' keeps its taskbar entry while minimised. Mono also leaves NotifyIcon1 out of the form's components,
' and its finalizer breaks the program's end, so it is disposed here when the form really closes.
Partial Public Class frmMain

    Private Shadows Property ShowInTaskbar As Boolean

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Dispose()
    End Sub

End Class
