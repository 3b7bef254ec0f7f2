' Partial form code that reacts to field focus, text and check events on a transport record
' screen. It fills drop-off address fields from a property table, passes city, state and ZIP
' values to the Update helpers, enables or fills code text boxes, and writes an audit entry
' through GlobalAdd_tbl_SECLOG when a tracked value changes. Most handlers do nothing while
' SubFormLoading is True or NoEvents is True, so these flags must be set around any code that
' loads or changes fields without wanting these side effects. Audit logging works in two steps: an
' Enter or GotFocus handler stores the old text in a shared SecurityOldValue field, and the
' matching Leave or TextChanged handler compares it with the current text and logs the pair.
Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

#Region " Variables "
    'Rev. 02/26/2003
#End Region

#Region " Subroutines & Functions "

#End Region

#Region " Control Events "

    ''' <summary>
    ''' Fills the five drop-off fields from tbl_PROPERTY in DS_tbl_PROPERTY2 when the combo loses
    ''' focus, but only when TOWchkPAMDrop is checked. It does not test NoEvents on entry, yet its
    ''' Finally block sets NoEvents to False whichever path is taken.
    ''' </summary>
    Private Sub TOWcboPAMDrop_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPAMDrop.LostFocus
        If SubFormLoading = False Then
            If TOWchkPAMDrop.Checked = True Then
                ' Temp holds the result of SQLStringPrepSQL for the combo text. It is used only
                ' inside DataTable.Select filter strings, never shown to the user, so the fields
                ' always get values read back from the table rows.
                Dim Temp As String
                'Rev. 03/04/2003
                Temp = SQLStringPrepSQL(TOWcboPAMDrop.Text)
                Try
                    ' Blank combo text clears all five drop-off fields and does no lookup.
                    If TOWcboPAMDrop.Text = "" Then
                        TOWtxtDropLocation.Text = ""
                        TOWtxtDropAddress.Text = ""
                        TOWtxtDropCity.Text = ""
                        TOWtxtDropState.Text = ""
                        TOWtxtDropZip.Text = ""
                    Else
                        ' An exact name match takes priority. Only when no row has exactly this
                        ' PROPERTY_NAME does the code fall back to a prefix search.
                        If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'").Length < 1 Then
                            ' In a DataTable filter, LIKE with a trailing * is a prefix match. For
                            ' example, typing "Main" with no exact match finds the first row whose
                            ' name starts with "Main". With no prefix match either, Exit Sub
                            ' leaves every field unchanged, and the Finally block still runs.
                            If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'").Length < 1 Then
                                Exit Sub
                            End If
                            ' The location field takes the matched row's full PROPERTY_NAME, so a
                            ' partial entry is replaced by the stored name. Each line repeats the
                            ' same Select and uses row 0, so all five fields come from one row as
                            ' long as the table does not change between calls.
                            TOWtxtDropLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0)("PROPERTY_NAME")
                            TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0)("PROPERTY_ADDRESS")
                            TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0)("PROPERTY_CITY")
                            TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0)("PROPERTY_STATE")
                            TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0)("PROPERTY_ZIP")
                        Else
                            ' Exact-match branch: row 0 of the equality filter supplies the name,
                            ' address, city, state and ZIP. If several rows share the name, only
                            ' the first one returned is used.
                            TOWtxtDropLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0)("PROPERTY_NAME")
                            TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0)("PROPERTY_ADDRESS")
                            TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0)("PROPERTY_CITY")
                            TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0)("PROPERTY_STATE")
                            TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0)("PROPERTY_ZIP")
                        End If
                    End If
                Catch ex As Exception
                    ' A failure anywhere in the lookup is not rethrown. Three lines (form name
                    ' with the "PAMDropLF (1)" tag, message, stack) are appended through AppendSB
                    ' and then written out by LogGSB.
                    AppendSB(Me.Name.ToString & ": " & "PAMDropLF (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    ' Runs on every exit from the Try, including the early Exit Sub, so NoEvents
                    ' is False after this handler whenever the checkbox was checked.
                    NoEvents = False
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the pickup ZIP passes the current state and city texts together with the ZIP to
    ''' UpdateState and UpdateCity, both with True as the last argument. State is updated before
    ''' city.
    ''' </summary>
    Private Sub TOWtxtPickupZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPickupZip.Leave
        'Rev. 12/29/2011
        'Autocomplete State and City
        UpdateState(TOWtxtPickupState.Text, TOWtxtPickupZip.Text, True)
        UpdateCity(TOWtxtPickupCity.Text, TOWtxtPickupZip.Text, True)
    End Sub

    ''' <summary>
    ''' Leaving the pickup state calls UpdateZIP with city, state and ZIP and False as the last
    ''' argument, which is the reverse direction from the ZIP handler above.
    ''' </summary>
    Private Sub TOWtxtPickupState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPickupState.Leave
        'Rev. 12/29/2011
        'Autocomplete City and ZIp
        UpdateZIP(TOWtxtPickupCity.Text, TOWtxtPickupState.Text, TOWtxtPickupZip.Text, False)
    End Sub

    ''' <summary>
    ''' Same ZIP-first pair of calls as the pickup handler, applied to the drop-off city, state and
    ''' ZIP boxes.
    ''' </summary>
    Private Sub TOWtxtDropZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtDropZip.Leave
        'Rev. 12/29/2011
        'Autocomplete State and City
        UpdateState(TOWtxtDropState.Text, TOWtxtDropZip.Text, True)
        UpdateCity(TOWtxtDropCity.Text, TOWtxtDropZip.Text, True)
    End Sub

    Private Sub TOWtxtDropState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtDropState.Leave
        'Rev. 12/29/2011
        'Autocomplete City and ZIp
        UpdateZIP(TOWtxtDropCity.Text, TOWtxtDropState.Text, TOWtxtDropZip.Text, False)
    End Sub

    ''' <summary>
    ''' Same pattern for the OWN tab's RO address boxes: leaving the ZIP calls UpdateState then
    ''' UpdateCity, and leaving the state calls UpdateZIP.
    ''' </summary>
    Private Sub OWNtxtROZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OWNtxtROZip.Leave
        'Rev. 12/29/2011
        'Autocomplete State and City
        UpdateState(OWNtxtROState.Text, OWNtxtROZip.Text, True)
        UpdateCity(OWNtxtROCity.Text, OWNtxtROZip.Text, True)
    End Sub

    Private Sub OWNtxtROState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OWNtxtROState.Leave
        'Rev. 12/29/2011
        'Autocomplete City and ZIp
        UpdateZIP(OWNtxtROCity.Text, OWNtxtROState.Text, OWNtxtROZip.Text, False)
    End Sub

    ''' <summary>
    ''' Each of these three checkboxes enables or disables its matching text box. Because of the
    ''' loading and NoEvents guards, setting Checked in code during loading does not change Enabled
    ''' here.
    ''' </summary>
    Private Sub TOWchkAccountRef_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkAccountRef.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If TOWchkAccountRef.Checked = True Then
                TOWtxtAccountRef.Enabled = True
            Else
                TOWtxtAccountRef.Enabled = False
            End If
        End If
    End Sub
    Private Sub TOWchkPDCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkPDCode.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If TOWchkPDCode.Checked = True Then
                TOWtxtPDCode.Enabled = True
            Else
                TOWtxtPDCode.Enabled = False
            End If
        End If
    End Sub
    Private Sub TOWchkReasonCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkReasonCode.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If TOWchkReasonCode.Checked = True Then
                TOWtxtReasonCode.Enabled = True
            Else
                TOWtxtReasonCode.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the data label's text into the editable text box whenever the label changes outside
    ''' loading and NoEvents. The PD code and reason code labels follow the same rule below.
    ''' </summary>
    Private Sub TOWlblDataAccountRef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDataAccountRef.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtAccountRef.Text = TOWlblDataAccountRef.Text
        End If
    End Sub
    Private Sub TOWlblDataPDCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDataPDCode.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtPDCode.Text = TOWlblDataPDCode.Text
        End If
    End Sub
    Private Sub TOWlblDataReasonCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDataReasonCode.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtReasonCode.Text = TOWlblDataReasonCode.Text
        End If
    End Sub
    ''' <summary>
    ''' On a new combo selection the text box gets the label's text, not the combo's, so it receives
    ''' whatever the label holds at the moment this event fires.
    ''' </summary>
    Private Sub TOWcboAccountRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboAccountRef.SelectedIndexChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtAccountRef.Text = TOWlblDataAccountRef.Text
        End If
    End Sub
    Private Sub TOWcboPDCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPDCode.SelectedIndexChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtPDCode.Text = TOWlblDataPDCode.Text
        End If
    End Sub
    Private Sub TOWcboReasonCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboReasonCode.SelectedIndexChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            TOWtxtReasonCode.Text = TOWlblDataReasonCode.Text
        End If
    End Sub

    ''' <summary>
    ''' Snapshots the distance before editing into SecurityOldValue1. That field is shared by many
    ''' Enter/Leave pairs in this form, so logging is correct only when each Leave runs before
    ''' another field's Enter overwrites it.
    ''' </summary>
    Private Sub txtDistanceCharged_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistanceCharged.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = txtDistanceCharged.Text
        End If
    End Sub

    ''' <summary>
    ''' Logs an EXTRA_MILES change against tbl_TRANSPORTS for the record in TRNSQLCriteria, with the
    ''' user alias and current time. When the text matches the Enter snapshot exactly (for example
    ''' "12" in and "12" out), nothing is logged.
    ''' </summary>
    Private Sub txtDistanceCharged_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistanceCharged.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = txtDistanceCharged.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "EXTRA_MILES", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Logs only changes made while the box does not have focus; typed edits are left to the Leave
    ''' handler. The old value is SecurityOldValue2, and unlike the rate TextChanged handlers there
    ''' is no SecurityNoEvents or Nothing check, so each unfocused change outside loading and
    ''' NoEvents writes a log entry.
    ''' </summary>
    Private Sub txtDistanceCharged_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistanceCharged.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If txtDistanceCharged.Focused = True Then Exit Sub
            SecurityNewValue = txtDistanceCharged.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "EXTRA_MILES", SecurityNewValue, SecurityOldValue2, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Sets SecurityOldValue2 from txtDistanceCharged, not from the odometer box. SecurityOldValue2
    ''' is also overwritten by BILcboBillingName_GotFocus and BILtxtHourlyRate_Enter, so the value
    ''' used by txtDistanceCharged_TextChanged depends on which of these ran last.
    ''' </summary>
    Private Sub TOWtxtOdometerDrop_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtOdometerDrop.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue2 = txtDistanceCharged.Text
        End If
    End Sub
    ''' <summary>
    ''' The impound start and end pickers use their Text, the formatted date string, so a change
    ''' counts only if the displayed text differs. They are logged as TOW_START and TOW_END.
    ''' </summary>
    Private Sub TOWdtpImpoundStart_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundStart.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = TOWdtpImpoundStart.Text
        End If
    End Sub
    Private Sub TOWdtpImpoundStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundStart.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = TOWdtpImpoundStart.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "TOW_START", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    Private Sub TOWdtpImpoundEnd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundEnd.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = TOWdtpImpoundEnd.Text
        End If
    End Sub
    Private Sub TOWdtpImpoundEnd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundEnd.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = TOWdtpImpoundEnd.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "TOW_END", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' Snapshots the four rate boxes and the combo's selected index before the billing name can
    ''' change. Rate boxes changed while they are not focused are then logged by their TextChanged
    ''' handlers against these snapshots.
    ''' </summary>
    Private Sub BILcboBillingName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILcboBillingName.GotFocus
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityCBOIndex = BILcboBillingName.SelectedIndex
            SecurityOldValue2 = BILtxtHourlyRate.Text
            SecurityOldValue3 = BILtxtDailyRate.Text
            SecurityOldValue4 = BILtxtPickupRate.Text
            SecurityOldValue5 = BILtxtDropRate.Text
        End If
    End Sub
    ''' <summary>
    ''' Collections uses the shared SecurityOldValue1 and is logged as COLLECTIONS. It has no
    ''' TextChanged handler, so only edits made through focus are audited.
    ''' </summary>
    Private Sub BILtxtCollections_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtCollections.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = BILtxtCollections.Text
        End If
    End Sub

    Private Sub BILtxtCollections_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtCollections.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtCollections.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COLLECTIONS", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' Pickup and drop distances follow the same Enter/Leave pattern with SecurityOldValue1 and are
    ''' logged as PICKUP_DISTANCE and DROP_DISTANCE.
    ''' </summary>
    Private Sub BILtxtPickupDist_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtPickupDist.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = BILtxtPickupDist.Text
        End If
    End Sub

    Private Sub BILtxtPickupDist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtPickupDist.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtPickupDist.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_DISTANCE", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Pickup rate has its own slot, SecurityOldValue4, which is shared with the billing name
    ''' GotFocus snapshot rather than with SecurityOldValue1.
    ''' </summary>
    Private Sub BILtxtPickupRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtPickupRate.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue4 = BILtxtPickupRate.Text
        End If
    End Sub
    Private Sub BILtxtPickupRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtPickupRate.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtPickupRate.Text
            If SecurityOldValue4 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_RATE", SecurityNewValue, SecurityOldValue4, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' Audits pickup rate changes made while the box is unfocused. Typed edits are skipped here
    ''' because the Leave handler logs them, which avoids a second entry for the same change.
    ''' </summary>
    Private Sub BILtxtPickupRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtPickupRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If SecurityNoEvents = True Then Exit Sub
            ' In VB, comparing a String with Nothing using = is also True for "". So with no
            ' snapshot, or a blank one, nothing is logged, and a rate filled into an empty box is
            ' not recorded.
            If SecurityOldValue4 = Nothing Then Exit Sub
            If BILtxtPickupRate.Focused = True Then Exit Sub
            SecurityNewValue = BILtxtPickupRate.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_RATE", SecurityNewValue, SecurityOldValue4, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    Private Sub BILtxtDropDist_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropDist.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = BILtxtDropDist.Text
        End If
    End Sub

    Private Sub BILtxtDropDist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropDist.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtDropDist.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_DISTANCE", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' Drop rate keeps its old value in SecurityOldValue5 and is logged as DROP_RATE, from both
    ''' Leave and unfocused TextChanged.
    ''' </summary>
    Private Sub BILtxtDropRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropRate.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue5 = BILtxtDropRate.Text
        End If
    End Sub

    Private Sub BILtxtDropRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropRate.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtDropRate.Text
            If SecurityOldValue5 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_RATE", SecurityNewValue, SecurityOldValue5, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    Private Sub BILtxtDropRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If SecurityNoEvents = True Then Exit Sub
            If SecurityOldValue5 = Nothing Then Exit Sub
            If BILtxtDropRate.Focused = True Then Exit Sub
            SecurityNewValue = BILtxtDropRate.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_RATE", SecurityNewValue, SecurityOldValue5, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' The hourly rate's snapshot goes in SecurityOldValue2, the same field
    ''' txtDistanceCharged_TextChanged reads as its old value.
    ''' </summary>
    Private Sub BILtxtHourlyRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtHourlyRate.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue2 = BILtxtHourlyRate.Text
        End If
    End Sub
    Private Sub BILtxtHourlyRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtHourlyRate.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtHourlyRate.Text
            ' The label is updated before the equality check, so it follows the text box even when
            ' nothing changed and no log entry is written. The change itself is logged under
            ' BASE_RATE.
            TOWlblHourlyRate.Text = BILtxtHourlyRate.Text
            If SecurityOldValue2 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' Same guards as the pickup rate TextChanged: SecurityNoEvents, an empty snapshot and focus
    ''' all suppress logging, and the field name used is BASE_RATE.
    ''' </summary>
    Private Sub BILtxtHourlyRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtHourlyRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If SecurityNoEvents = True Then Exit Sub
            If SecurityOldValue2 = Nothing Then Exit Sub
            If BILtxtHourlyRate.Focused = True Then Exit Sub
            SecurityNewValue = BILtxtHourlyRate.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    ''' <summary>
    ''' The daily rate box is audited under the field name EXTRA_MILES_RATE, using SecurityOldValue3
    ''' from Enter or from the billing name snapshot.
    ''' </summary>
    Private Sub BILtxtDailyRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDailyRate.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue3 = BILtxtDailyRate.Text
        End If
    End Sub

    Private Sub BILtxtDailyRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDailyRate.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = BILtxtDailyRate.Text
            If SecurityOldValue3 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "EXTRA_MILES_RATE", SecurityNewValue, SecurityOldValue3, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    Private Sub BILtxtDailyRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDailyRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            If SecurityNoEvents = True Then Exit Sub
            If SecurityOldValue3 = Nothing Then Exit Sub
            If BILtxtDailyRate.Focused = True Then Exit Sub
            SecurityNewValue = BILtxtDailyRate.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "EXTRA_MILES_RATE", SecurityNewValue, SecurityOldValue3, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub
    Private Sub TOWtxtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtTaxRate.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = TOWtxtTaxRate.Text
        End If
    End Sub

    ''' <summary>
    ''' Copies the tax rate to TOWlblTaxRate before the comparison, as the hourly rate handler does,
    ''' then logs TAX_RATE only when the text differs from the snapshot.
    ''' </summary>
    Private Sub TOWtxtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtTaxRate.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = TOWtxtTaxRate.Text
            TOWlblTaxRate.Text = TOWtxtTaxRate.Text
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "TAX_RATE", SecurityNewValue, SecurityOldValue1, "tbl_TRANSPORTS", TRNSQLCriteria)
        End If
    End Sub

    Private Sub MSCtxtCommissionBase_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionBase.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = MSCtxtCommissionBase.Text
        End If
    End Sub

    ''' <summary>
    ''' Writes to tbl_COMMISSION, not tbl_TRANSPORTS, and uses the combined field name
    ''' "COMMISSION_AMOUNT;BASE".
    ''' </summary>
    Private Sub MSCtxtCommissionBase_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionBase.Leave
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityNewValue = MSCtxtCommissionBase.Text
            ' Blank is treated as "0" on both sides before comparing, so clearing a box that held
            ' "0", or typing "0" into a blank box, logs nothing. Other forms of zero such as
            ' "0.00" still count as changes against "0".
            If SecurityNewValue = "" Then SecurityNewValue = "0"
            If SecurityOldValue1 = "" Then SecurityOldValue1 = "0"
            If SecurityOldValue1 = SecurityNewValue Then Exit Sub
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION_AMOUNT;BASE", SecurityNewValue, SecurityOldValue1, "tbl_COMMISSION", TRNSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Stores the commission mileage text in the shared SecurityOldValue1 when the box gets focus.
    ''' </summary>
    Private Sub MSCtxtCommissionMileage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionMileage.Enter
        If SubFormLoading = False Then
            If NoEvents = True Then Exit Sub
            SecurityOldValue1 = MSCtxtCommissionMileage.Text
        End If
    End Sub
#End Region

End Class
