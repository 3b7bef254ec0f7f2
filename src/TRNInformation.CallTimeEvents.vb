' Writes audit-log entries for edits on the transport form. Each date/time picker stores its text
' in SecurityOldValue1 on Enter. On Leave it compares that with the current text and sends both to
' GlobalAdd_tbl_SECLOG with a field name, table name and TRNSQLCriteria. The commission base and
' mileage boxes are logged from TextChanged only while they lack focus, against old values
' captured when the rate combo gains focus. SubFormLoading or NoEvents being True silences every
' handler here, and SecurityNoEvents also silences the commission TextChanged handlers and the
' combo snapshot.
Imports System.ComponentModel
Imports Telerik.WinControls.UI

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares against SecurityOldValue1, the same shared field the picker Enter handlers write,
    ''' so the result depends on which Enter handler ran last.
    ''' </summary>
    Private Sub MSCtxtCommissionMileage_Leave(sender As Object, e As EventArgs) Handles MSCtxtCommissionMileage.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCtxtCommissionMileage.Text

        ' Blank text counts as zero on both sides, so old "" and new "0" both become "0" and
        ' nothing is logged.
        If SecurityNewValue = "" Then SecurityNewValue = "0"
        If SecurityOldValue1 = "" Then SecurityOldValue1 = "0"

        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION_AMOUNT;MILEAGE", SecurityNewValue, SecurityOldValue1, "tbl_COMMISSION", TRNSQLCriteria)
    End Sub

    ''' <summary>
    ''' Snapshots the text before editing so the matching Leave handler has a baseline; the snapshot
    ''' stays valid only until another Enter handler overwrites the shared field.
    ''' </summary>
    Private Sub MSCdtpActDropTime_Enter(sender As Object, e As EventArgs) Handles MSCdtpActDropTime.Enter
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityOldValue1 = MSCdtpActDropTime.Text
    End Sub

    Private Sub MSCdtpActDropTime_Leave(sender As Object, e As EventArgs) Handles MSCdtpActDropTime.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCdtpActDropTime.Text

        ' Picker values are compared as plain text with no blank-to-zero step, so only an exact
        ' string difference is logged.
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ACTUAL", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)

    End Sub

    ''' <summary>
    ''' Same Enter snapshot pattern as the other pickers, feeding the pickup-time Leave handler.
    ''' </summary>
    Private Sub MSCdtpActPickUpTime_Enter(sender As Object, e As EventArgs) Handles MSCdtpActPickUpTime.Enter
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityOldValue1 = MSCdtpActPickUpTime.Text
    End Sub

    Private Sub MSCdtpActPickUpTime_Leave(sender As Object, e As EventArgs) Handles MSCdtpActPickUpTime.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCdtpActPickUpTime.Text

        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ACTUAL", SecurityNewValue, SecurityOldValue1,
                             "tbl_TRANSPORTS", TRNSQLCriteria)

    End Sub

    ''' <summary>
    ''' Captures the call time text for comparison in the Leave handler below.
    ''' </summary>
    Private Sub MSCdtpCallTime_Enter(sender As Object, e As EventArgs) Handles MSCdtpCallTime.Enter
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityOldValue1 = MSCdtpCallTime.Text
    End Sub

    Private Sub MSCdtpCallTime_Leave(sender As Object, e As EventArgs) Handles MSCdtpCallTime.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCdtpCallTime.Text

        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "CALL_TIME", SecurityNewValue, SecurityOldValue1,
                         "tbl_TRANSPORTS", TRNSQLCriteria)

    End Sub

    ''' <summary>
    ''' Captures the departure picker's text for its Leave handler.
    ''' </summary>
    Private Sub MSCdtpDepartureTime_Enter(sender As Object, e As EventArgs) Handles MSCdtpDepartureTime.Enter
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityOldValue1 = MSCdtpDepartureTime.Text
    End Sub

    ''' <summary>
    ''' The departure picker's change is logged under the field name DROP_TIME_ESTIMATED in
    ''' tbl_TRANSPORTS.
    ''' </summary>
    Private Sub MSCdtpDepartureTime_Leave(sender As Object, e As EventArgs) Handles MSCdtpDepartureTime.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCdtpDepartureTime.Text

        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ESTIMATED", SecurityNewValue, SecurityOldValue1,
                         "tbl_TRANSPORTS", TRNSQLCriteria)
    End Sub

    ''' <summary>
    ''' Captures the estimated pickup text for its Leave handler.
    ''' </summary>
    Private Sub MSCdtpEstPickupTime_Enter(sender As Object, e As EventArgs) Handles MSCdtpEstPickupTime.Enter
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityOldValue1 = MSCdtpEstPickupTime.Text
    End Sub

    Private Sub MSCdtpEstPickupTime_Leave(sender As Object, e As EventArgs) Handles MSCdtpEstPickupTime.Leave
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = MSCdtpEstPickupTime.Text

        If SecurityOldValue1 = SecurityNewValue Then Exit Sub

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ESTIMATED", SecurityNewValue, SecurityOldValue1,
                         "tbl_TRANSPORTS", TRNSQLCriteria)
    End Sub

    ''' <summary>
    ''' Logs base-commission changes made while the box is not focused, comparing against the value
    ''' captured in the rate combo's GotFocus.
    ''' </summary>
    Private Sub MSCtxtCommissionBase_TextChanged(sender As Object, e As EventArgs) Handles MSCtxtCommissionBase.TextChanged
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub

        ' only log if the control is not the focused one
        If SecurityOldValue6 Is Nothing Then Exit Sub

        ' With focus on this box, the change is the user typing, and this handler skips it.
        If MSCtxtCommissionBase.Focused = True Then Exit Sub

        SecurityNewValue = MSCtxtCommissionBase.Text

        If SecurityNewValue = "" Then SecurityNewValue = "0"
        ' Assigns "0" back into the field, so later changes compare against "0"; there is no
        ' equality check, so old "" and new "125" logs "0" to "125".
        If SecurityOldValue6 = "" Then SecurityOldValue6 = "0"

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION_AMOUNT;BASE", SecurityNewValue, SecurityOldValue6, "tbl_COMMISSION", TRNSQLCriteria)
    End Sub

    ''' <summary>
    ''' Mirrors the base handler for the mileage box, using SecurityOldValue7 as its baseline.
    ''' </summary>
    Private Sub MSCtxtCommissionMileage_TextChanged(sender As Object, e As EventArgs) Handles MSCtxtCommissionMileage.TextChanged
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub

        ' only log if the control is not the focused one
        If SecurityOldValue7 Is Nothing Then Exit Sub
        ' Skips changes typed directly into the focused mileage box.
        If MSCtxtCommissionMileage.Focused = True Then Exit Sub

        SecurityNewValue = MSCtxtCommissionMileage.Text

        If SecurityNewValue = "" Then SecurityNewValue = "0"
        If SecurityOldValue7 = "" Then SecurityOldValue7 = "0"

        'Added the TRNSQLCriteria, 11/04/2020
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION_AMOUNT;MILEAGE", SecurityNewValue, SecurityOldValue7, "tbl_COMMISSION", TRNSQLCriteria)
    End Sub

    ''' <summary>
    ''' Only snapshots values; the entries themselves come from the two TextChanged handlers when
    ''' the commission boxes change while the combo holds focus.
    ''' </summary>
    Private Sub MSCcboRateSelect_GotFocus(sender As Object, e As EventArgs) Handles MSCcboRateSelect.GotFocus
        ' Security Log
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub

        ' This control doesn't write any log, but causes the SecurityoldValues to be reset
        ' to the values previously present in the control, on selectedindexcanged event
        ' which is the one that writes to the log file.  This avoids a log sequence from
        ' £££££ To XXX and then XXX to YYY.  It also avoids writing to the log if the new selected
        ' value is the same as the current one.  In that case, GotFocus is not called.

        SecurityCBOIndex = MSCcboRateSelect.SelectedIndex

        ' Both boxes are captured together, so each TextChanged entry compares against the text
        ' shown just before the combo was focused.
        SecurityOldValue6 = MSCtxtCommissionBase.Text
        SecurityOldValue7 = MSCtxtCommissionMileage.Text
    End Sub

    ''' <summary>
    ''' Raises both suppression flags first so any handler fired while the datasets are cleared
    ''' exits without logging.
    ''' </summary>
    Private Sub TRNInformation_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        SubFormLoading = True ' prevent firing form routines until subform loads
        NoEvents = True

        DS_IMP_Agency_Info1.Clear() ' clears each table on the form
        DS_IMP_Agent_Info1.Clear()
        DS_IMP_Billing_Data1.Clear()
        DS_tbl_COMPANY_INFO1.Clear()
        DS_IMP_Court_Info1.Clear()
        DS_IMP_Employee_Info1.Clear()
        DS_IMP_Truck_Info1.Clear()
        DS_Linked_Files1.Clear()
        DS_qry_TRANSPORT_INFO_CALC1.Clear()
        DS_tbl_BILLING1.Clear()
        DS_tbl_BILLING2.Clear()
        DS_tbl_BILLING3.Clear()
        DS_tbl_COMMISSION1.Clear()
        DS_tbl_COMMISSION_RATE1.Clear()
        DS_tbl_LIEN_CA1.Clear()
        DS_tbl_LIEN_IN1.Clear()
        DS_tbl_PROPERTY1.Clear()
        DS_tbl_PROPERTY2.Clear()
        DS_tbl_RC_DATA1.Clear()
        DS_tbl_REPORT_CODES1.Clear()
        DS_tbl_REPORT_CODES2.Clear()
        DS_tbl_REPORT_CODES3.Clear()
        DS_tbl_TRANSPORTS1.Clear()
        DS_TRN_Charges1.Clear()
        DS_TRN_Payments1.Clear()

        ' Flags are lowered only after every dataset is cleared, re-enabling the handlers.
        SubFormLoading = False
        NoEvents = False

    End Sub
End Class
