' Compiled in only where the build is not on Windows. Mono's NotifyIcon(IContainer) leaves the form's
' components empty, so the tray icon is disposed here with the form, as Windows does through that
' container. Left to Mono's finalizer, it hangs or fails the program's exit.
Partial Class CaPNotifier

    Private Sub CaPNotifier_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        trayIcon.Dispose()
    End Sub

End Class
