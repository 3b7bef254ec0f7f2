''' <summary>
''' Sounds of the program: the REMINDER resource thread plays the alarm while tasks are due,
''' unless audible alerts are turned off (Dispatch menu, DEFDisableAlerts).
''' </summary>
Public Class ClassMySounds

    Public Shared Sub PlayAlarm()
        If Not DEFDisableAlerts Then System.Media.SystemSounds.Exclamation.Play()
    End Sub

End Class
