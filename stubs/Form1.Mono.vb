' Host glue for Mono's Windows Forms, compiled into the program only off Windows (see
' Timer.vbproj). Three things that Mono does otherwise than Windows, each mended as Form1 is
' first shown:
' - The tray icon, still shown while the process exits, is finalized then, and Mono's finalizer
'   can wait on the X server for ever, so End or the last window's close can leave the program
'   frozen. The icon is hidden as the process exits.
' - Mono shows Windows Forms' error dialog for an error that a handler leaves unhandled only
'   when Environment.UserInteractive, which is false under Mono, and else ends the program. The
'   dialog is shown here, and Abort ends the program.
' - Right after Form1_Load minimizes the window for "Start Timing On Startup", Mono's
'   Application.Run activates the main form and the window manager restores it. It is minimized
'   once more after that, so that Timer2 hides it into the tray.
Partial Class Form1

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() NotifyIcon1.Visible = False
        AddHandler Application.ThreadException,
            Sub(s, t)
                Using dialog As New ThreadExceptionDialog(t.Exception)
                    If dialog.ShowDialog() = DialogResult.Abort Then Application.Exit()
                End Using
            End Sub
        If WindowState = FormWindowState.Minimized Then
            BeginInvoke(New MethodInvoker(Sub() WindowState = FormWindowState.Minimized))
        End If
    End Sub
End Class
