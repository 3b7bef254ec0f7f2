' Responds to the activation checkbox by starting Timer2 and, if the print manager was disabled,
' clearing that flag, writing the setting to a file and starting Timer1.
Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    Private Sub chkActivatePM_CheckedChanged(sender As Object, e As EventArgs) Handles chkActivatePM.CheckedChanged
        ' Skips changes made while the form loads.
        If SubFormLoading = True Then Exit Sub
        If chkActivatePM.Checked = True Then
            ' Checking Enabled first keeps a running Timer2 from having its counter reset.
            If Timer2.Enabled = False Then
                PrintManagerCounter = 0
                Timer2.Interval = 3500
                Timer2.Start()
            End If

            If gvDisablePrintMGR = "True" Then
                gvDisablePrintMGR = False
                ' Overwrites PrintParam.txt in the current working directory with two lines: the
                ' portrait setting, then "False".
                Dim objId1 As New IO.StreamWriter(CurDir() + "\PrintParam.txt")
                objId1.WriteLine(PortraitEnv.ToString)
                objId1.WriteLine("False")
                objId1.Close()
                Timer1.Interval = 3000
                Timer1.Start()
            End If
        Else
            ' Unchecking stops only Timer2, so Timer1 keeps running.
            Timer2.Stop()
        End If
    End Sub

End Class
