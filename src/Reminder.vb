''' <summary>
''' Created hidden by MainWindow.New; shows itself while the REMINDER resource thread reports due
''' tasks (ShowReminder) and reminders are not suspended.
''' </summary>
Public Partial Class Reminder

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ShowReminder And Not SuspendReminder And Not Visible Then
            Visible = True
        End If
    End Sub

    Private Sub btnDismiss_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDismiss.Click
        ShowReminder = False
        Visible = False
    End Sub

    Private Sub Reminder_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing the window only hides it; MainWindow's Closing closes it for good.
        If Not TAClosing Then
            e.Cancel = True
            ShowReminder = False
            Visible = False
        End If
    End Sub

End Class
