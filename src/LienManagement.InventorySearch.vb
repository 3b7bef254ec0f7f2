' Handlers for the inventory search controls keep dependent inputs enabled only while their
' checkboxes allow it, and derive an auto-set auction date from a chosen weekday. Every handler
' returns at once while SubFormLoading is true, so values set during loading trigger nothing.
' Ticking the auto-set box puts the date 31 days ahead, and choosing a weekday moves it to the
' first such day from that point on.
Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

#Region "Inventory Search"

    Private Sub INVcboAutoSetAuction_TextChanged(sender As Object, e As EventArgs) Handles INVcboAutoSetAuction.TextChanged

        If SubFormLoading Then Exit Sub

        ' The search starts 31 days out and steps forward one day at a time, so the result is the
        ' first matching weekday 31 to 37 days ahead, keeping the current time of day; if now plus
        ' 31 is a Wednesday and Friday is chosen, the loop stops at 33.
        Dim DayAllowance As Integer = 31
        ' Text that matches none of the seven day names falls through every case and leaves the
        ' date unchanged.
        Select Case INVcboAutoSetAuction.Text
            Case "Sunday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Sunday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Monday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Monday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Tuesday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Tuesday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Wednesday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Wednesday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Thursday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Thursday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Friday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Friday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
            Case "Saturday"
                Do Until DateAdd(DateInterval.Day, DayAllowance, Now).DayOfWeek = DayOfWeek.Saturday
                    DayAllowance += 1
                Loop
                INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, DayAllowance, Now)
        End Select

    End Sub

    Private Sub INVchkNoAuction_CheckedChanged(sender As Object, e As EventArgs) Handles INVchkNoAuction.CheckedChanged

        If SubFormLoading Then Exit Sub

        If INVchkNoAuction.Checked = True Then
            INVdtpFilterEquals.Enabled = False
        Else
            INVdtpFilterEquals.Enabled = True
        End If

    End Sub

    Private Sub INVchkAutoSetAuction_CheckedChanged(sender As Object, e As EventArgs) Handles INVchkAutoSetAuction.CheckedChanged

        If SubFormLoading Then Exit Sub

        If INVchkAutoSetAuction.Checked = True Then
            INVdtpAutoSetAuction.Enabled = True
            INVcboAutoSetAuction.Enabled = True
            ' Ticking resets the date to 31 days ahead without reapplying the weekday already
            ' shown in the combo box; only a later text change does that.
            INVdtpAutoSetAuction.Value = DateAdd(DateInterval.Day, 31, Now)
        Else
            INVdtpAutoSetAuction.Enabled = False
            INVcboAutoSetAuction.Enabled = False
        End If

    End Sub

    Private Sub INVchkCustomerFilter_CheckedChanged(sender As Object, e As EventArgs) Handles INVchkCustomerFilter.CheckedChanged

        If SubFormLoading Then Exit Sub

        ' Unticking only disables the combo box and leaves its current selection as it is.
        If INVchkCustomerFilter.Checked = True Then
            INVcboCustomerFilter.Enabled = True
        Else
            INVcboCustomerFilter.Enabled = False
        End If

    End Sub

#End Region

End Class
