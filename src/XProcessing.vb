''' <summary>
''' The busy dialog that ClassXProcessing shows: it shows SplashProgress of SplashProgressMax,
''' stands aside while a message box is up (SplashPause, ProcessingPause) and closes once
''' WorkingBit is cleared.
''' </summary>
Public Partial Class XProcessing

    ''' <summary>
    ''' Mono's windows are not safe on a second thread (as with the splash): the thread of the open
    ''' windows shows the dialog (a form without a window would make one on this thread). Its timer was made on the caller's thread, which pumps no
    ''' messages, so the caller's thread runs the ticks there until a tick has closed the dialog.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Dim xOwner As Form = WindowThreadForm()
        If xOwner Is Nothing Then Return DialogResult.None ' no window yet (the main window is being made)
        xOwner.Invoke(New MethodInvoker(AddressOf Show))
        While Not IsDisposed
            System.Threading.Thread.Sleep(Timer1.Interval)
            xOwner.Invoke(New EventHandler(AddressOf Timer1_Tick), Me, EventArgs.Empty)
            ' Mono does not close a form that a modal dialog has disabled, so the tick's Close is finished here.
            If Not WorkingBit Then xOwner.Invoke(New MethodInvoker(AddressOf Dispose))
        End While
        Return DialogResult.Cancel
    End Function

    ''' <summary>
    ''' From another thread: the main window, whose thread pumps the program's windows, once it has a window.
    ''' </summary>
    Friend Shared Function WindowThreadForm() As Form
        Return Application.OpenForms.OfType(Of MDIRoot).FirstOrDefault(Function(f) f.IsHandleCreated AndAlso f.InvokeRequired)
    End Function

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If Not WorkingBit Then
                Timer1.Stop()
                Me.Close()
                Exit Sub
            End If
            If SplashPause Or ProcessingPause Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Normal
            End If
            If SplashProgressMax > 0 Then
                ProgressBar1.Maximum = SplashProgressMax
                ProgressBar1.Value = Math.Max(0, Math.Min(SplashProgress, SplashProgressMax))
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Timer1")
            AppendSB("Message: " & ex.Message)
        End Try
    End Sub

End Class
