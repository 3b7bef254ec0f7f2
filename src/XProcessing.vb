''' <summary>
''' The busy dialog that ClassXProcessing shows: it shows SplashProgress of SplashProgressMax,
''' stands aside while a message box is up (SplashPause, ProcessingPause) and closes once
''' WorkingBit is cleared.
''' </summary>
Public Partial Class XProcessing

    ''' <summary>
    ''' Mono's windows are not safe on a second thread (as with the splash): the thread of the first
    ''' open form shows the dialog, and the caller's thread waits until the timer has closed it.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Application.OpenForms(0).Invoke(New MethodInvoker(AddressOf Show))
        While Not IsDisposed
            System.Threading.Thread.Sleep(50)
        End While
        Return DialogResult.Cancel
    End Function

    Private Sub XProcessing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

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
