' Windows form that loads active billing and property records into datasets and uses them to fill
' the pickup and drop address fields of a mileage calculation. Both loaders share one retry
' protocol through flags on TowAdminGlobal: a lock error is retried up to five times, and then the
' user is asked whether to keep waiting. The pickup and drop combo boxes coordinate through the
' shared NoEvents flag. TextChanged sets the flag, autocompletes the entry and moves focus;
' LostFocus then looks the name up in DS_tbl_BILLING2, fills address, city, state and zip, and
' clears the flag. The rate text boxes mirror the loaded and unloaded rate labels, and each
' checkbox enables or disables its matching combo box.
Partial Public Class CalculatorMileage
    Inherits System.Windows.Forms.Form

#Region "Local Vars"

#End Region

#Region "Normal Events"

    ''' <summary>
    ''' Loads active billing rows, sorted by BILLING_NAME, into all three billing datasets from one
    ''' adapter, retrying while the database reports a lock. Errors that DBException does not treat
    ''' as locks are logged and rethrown to the outer Catch, so they end in a message box rather
    ''' than reaching the caller.
    ''' </summary>
    Private Sub Load_tbl_BILLING()

        Try
            ' Reset the shared lock flags. DBLocked starts True so the loop runs at least once;
            ' DBLockedProceed and DBLockedFail record whether the load was abandoned.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try
                    ' Only "SQL" writes the boolean test as 0; "MDE" and any other value use the
                    ' FALSE literal.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_BILLING & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_BILLING & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME ASC"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_BILLING & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                    End Select
                    ' Opened only when closed, because the connection stays open between attempts
                    ' when KeepDBConnectionOpen is set.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Each dataset is cleared before its Fill, so a repeated load or a retry
                    ' replaces rows instead of appending them; if a Fill fails, the datasets stay
                    ' cleared or partly filled until the next attempt.
                    DS_tbl_BILLING1.Clear()
                    DS_tbl_BILLING2.Clear()
                    DS_tbl_BILLING3.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING3)
                    ' A nonzero retry count means at least one earlier attempt hit a lock, so this
                    ' success is reported as the lock resolving.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked is what ends the retry loop.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the message: True takes the lock-retry path, False
                    ' treats the error as a real failure.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Example: failures one to five log "Retry 1 of 5" through "Retry 5 of 5"
                        ' and leave DBLockedRetry at 5, so the sixth failure reaches this prompt.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True while the modal prompt is open and is
                            ' released after the answer.
                            TowAdminGlobal.ProcessingPause = True
                            ' Answering No ends the loop through DBLocked = False, and clearing
                            ' DBLockedProceed skips the retry wait below.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            ' Either answer resets the counter, so answering Yes grants another
                            ' five retries, numbered again from 1.
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' The message shows the count before it is incremented, so the first
                            ' retry reads "1 of 5".
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False. This method never clears
                            ' it, so each retry waits on whatever else sets that flag.
                            While TowAdminGlobal.DBLockedPause
                                'Small Loop to Check DBLock
                            End While
                            ' Re-arm the pause so the next lock failure waits again.
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: log it, mark the load failed, stop the loop and rethrow
                        ' to the outer Catch. The rethrow skips the resets after the loop, so
                        ' DBLocked stays False and DBLockedPause keeps its current value.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": xxx")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The Finally runs after every attempt, successful or not, so the connection
                    ' is closed after each attempt unless it is meant to stay open.
                    If TowAdminGlobal.KeepDBConnectionOpen Then
                    Else
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Restore the defaults after a normal exit (success or No), so the next loader and its
            ' pause wait start from a known state.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": xxx")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are held True around the modal error box and released after it
            ' closes.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub


    ''' <summary>
    ''' Uses the same lock-retry protocol as Load_tbl_BILLING. It fills the two property datasets
    ''' with an explicit column list of active properties ordered by PROPERTY_NAME, filtering on
    ''' PROPERTY_INACTIVE.
    ''' </summary>
    Private Sub Load_tbl_PROPERTY()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try
                    ' As in the billing loader, only "SQL" tests the flag against 0.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = FALSE ORDER BY PROPERTY_NAME ASC"
                        Case "SQL"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = 0 ORDER BY PROPERTY_NAME ASC"
                        Case Else
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = FALSE ORDER BY PROPERTY_NAME ASC"
                    End Select
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Both property datasets are cleared, then filled from DA_tbl_PROPERTY, so a
                    ' retry does not duplicate rows.
                    DS_tbl_PROPERTY1.Clear()
                    DS_tbl_PROPERTY2.Clear()
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Same prompt rule: after five counted lock failures, the user chooses
                        ' between waiting for another five retries and giving up.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Same spin wait on DBLockedPause as in the billing loader.
                            While TowAdminGlobal.DBLockedPause
                                'Small Loop to Check DBLock
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": xxx")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        ' A non-lock failure marks the load failed and rethrows, skipping the flag
                        ' resets after the loop.
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If TowAdminGlobal.KeepDBConnectionOpen Then
                    Else
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Restore the shared flags after a normal exit, matching the billing loader.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": xxx")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub

    Private Sub IMPcboCompany_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboCompany.SelectionChangeCommitted
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub

    End Sub

    ''' <summary>
    ''' Mirrors the loaded rate label into the drop rate box; the guards keep the box untouched
    ''' during form loading or while events are suppressed.
    ''' </summary>
    Private Sub DATAlblLoadedRate_TextChanged(sender As Object, e As EventArgs) Handles DATAlblLoadedRate.TextChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        txtDropRate.Text = DATAlblLoadedRate.Text
    End Sub

    ''' <summary>
    ''' Mirrors the unloaded rate label into the pickup rate box, under the same guards.
    ''' </summary>
    Private Sub DATAlblUnloadedRate_TextChanged(sender As Object, e As EventArgs) Handles DATAlblUnloadedRate.TextChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        txtPickupRate.Text = DATAlblUnloadedRate.Text
    End Sub

    Private Sub chkUseCustRates_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseCustRates.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        ' The customer rate combo is enabled exactly while the checkbox is checked.
        If chkUseCustRates.Checked = True Then cboCustomerRates.Enabled = True Else cboCustomerRates.Enabled = False

    End Sub

    ''' <summary>
    ''' Copies both labels at once, so selecting a customer rate resets both rate boxes even when a
    ''' label's text did not change and its TextChanged handler did not run.
    ''' </summary>
    Private Sub cboCustomerRates_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomerRates.SelectedIndexChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents = True Then Exit Sub
        txtDropRate.Text = DATAlblLoadedRate.Text
        txtPickupRate.Text = DATAlblUnloadedRate.Text
    End Sub

    ''' <summary>
    ''' The pickup company combo is usable only while this checkbox is checked.
    ''' </summary>
    Private Sub TOWchkCAMPickup_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkCAMPickup.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        If TOWchkCAMPickup.Checked Then
            TOWcboCAMPickup.Enabled = True
        Else
            TOWcboCAMPickup.Enabled = False
            TowAdminGlobal.NoEvents = False
        End If

    End Sub

    Private Sub TOWchkCAMDrop_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkCAMDrop.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        If TOWchkCAMDrop.Checked Then
            TOWcboCAMDrop.Enabled = True
        Else
            TOWcboCAMDrop.Enabled = False
            TowAdminGlobal.NoEvents = False
        End If

    End Sub

    ''' <summary>
    ''' Autocompletes the pickup company combo. The first change runs the lookup; the text changes
    ''' it makes itself are absorbed through NoEvents.
    ''' </summary>
    Private Sub TOWcboCAMPickup_TextChanged(sender As Object, e As EventArgs) Handles TOWcboCAMPickup.TextChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        ' Ignored while no item is selected, so typing that matches no list entry does not trigger
        ' autocomplete.
        If TOWcboCAMPickup.SelectedIndex <= -1 Then Exit Sub
        ' NoEvents being True means this change came from the text set below. Only an empty text
        ' clears the flag here; otherwise it stays set until LostFocus.
        If TowAdminGlobal.NoEvents Then
            If TOWcboCAMPickup.Text = "" Then TowAdminGlobal.NoEvents = False
        Else
            ' Set before calling cboCAMPickup and changing SelectedIndex and Text, so the
            ' TextChanged events those raise fall into the branch above instead of re-entering.
            TowAdminGlobal.NoEvents = True
            Dim the_Index As Integer, the_Text As String = "", the_Select1 As Integer, the_TypedText As String = ""
            ' The four locals are read back after this call, so the index, completed text,
            ' selection start and typed text all come from cboCAMPickup.
            cboCAMPickup(the_Index, the_Text, the_Select1, the_TypedText)
            ' -2 aborts without touching the combo; NoEvents is left True in that case.
            If the_Index = -2 Then Exit Sub
            TOWcboCAMPickup.SelectedIndex = the_Index
            ' Set again because the SelectedIndex change can raise TextChanged with empty text,
            ' which clears the flag in the branch above.
            TowAdminGlobal.NoEvents = True
            TOWcboCAMPickup.Text = the_Text
            ' On a complete match, focus moves to the address box; this raises LostFocus on the
            ' combo, which fills the pickup address from billing.
            If the_Text = the_TypedText Then
                TOWtxtPickupAddress.Focus()
            Else
                ' Otherwise open the list and highlight from the_Select1 to the end. For example,
                ' the_Text "Abbey" with the_Select1 2 selects the three characters "bey" and
                ' leaves the first two as typed.
                TOWcboCAMPickup.DroppedDown = True
                TOWcboCAMPickup.Select(the_Select1, TOWcboCAMPickup.Text.Length - the_Select1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills pickup address, city, state and zip from the billing row named in the combo. An exact
    ''' name match wins; otherwise the first name starting with the text is used; with no match, the
    ''' fields keep their current values.
    ''' </summary>
    Private Sub TOWcboCAMPickup_LostFocus(sender As Object, e As EventArgs) Handles TOWcboCAMPickup.LostFocus
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        ' Returns before the Try, so NoEvents is not cleared here when the checkbox is unchecked.
        If TOWchkCAMPickup.Checked = False Then Exit Sub
        ' The prepared text is embedded in DataTable.Select filter expressions, where * after LIKE
        ' acts as the wildcard.
        Dim tmpVal As String = TowAdminGlobal.SQLStringPrepSQL(TOWcboCAMPickup.Text)
        Try
            If TOWcboCAMPickup.Text = "" Then
                Me.TOWtxtPickupAddress.Text = ""
                Me.TOWtxtPickupCity.Text = ""
                Me.TOWtxtPickupState.Text = ""
                Me.TOWtxtPickupZip.Text = ""
            ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'").Length < 1 Then
                If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'").Length < 1 Then
                Else
                    ' Each field reruns the same Select and takes row (0). A null column makes
                    ' CStr throw; the Catch logs it, and fields assigned earlier in the block keep
                    ' their new values.
                    Me.TOWtxtPickupAddress.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_ADDRESS"))
                    Me.TOWtxtPickupCity.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_CITY"))
                    Me.TOWtxtPickupState.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_STATE"))
                    Me.TOWtxtPickupZip.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_ZIP"))
                End If
            Else
                Me.TOWtxtPickupAddress.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_ADDRESS"))
                Me.TOWtxtPickupCity.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_CITY"))
                Me.TOWtxtPickupState.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_STATE"))
                Me.TOWtxtPickupZip.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_ZIP"))
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": CAMPickupLF (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

        Finally
            ' Always clears NoEvents, ending the suppression set by TextChanged whether the lookup
            ' succeeded or failed.
            TowAdminGlobal.NoEvents = False
        End Try

    End Sub

    ''' <summary>
    ''' Same autocomplete flow as TOWcboCAMPickup_TextChanged, applied to the drop combo through
    ''' cboCAMDrop. A complete match focuses the drop address box, so TOWcboCAMDrop_LostFocus fills
    ''' the drop fields.
    ''' </summary>
    Private Sub TOWcboCAMDrop_TextChanged(sender As Object, e As EventArgs) Handles TOWcboCAMDrop.TextChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TOWcboCAMDrop.SelectedIndex <= -1 Then Exit Sub
        If TowAdminGlobal.NoEvents Then
            If TOWcboCAMDrop.Text = "" Then TowAdminGlobal.NoEvents = False
        Else
            TowAdminGlobal.NoEvents = True
            Dim the_Index As Integer, the_Text As String = "", the_Select1 As Integer, the_TypedText As String = ""
            cboCAMDrop(the_Index, the_Text, the_Select1, the_TypedText)
            ' -2 aborts and leaves NoEvents True, as in the pickup handler.
            If the_Index = -2 Then Exit Sub
            TOWcboCAMDrop.SelectedIndex = the_Index
            TowAdminGlobal.NoEvents = True
            TOWcboCAMDrop.Text = the_Text
            If the_Text = the_TypedText Then
                TOWtxtDropAddress.Focus()
            Else
                TOWcboCAMDrop.DroppedDown = True
                TOWcboCAMDrop.Select(the_Select1, TOWcboCAMDrop.Text.Length - the_Select1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same exact-then-prefix lookup as the pickup LostFocus, writing the drop address fields from
    ''' DS_tbl_BILLING2.
    ''' </summary>
    Private Sub TOWcboCAMDrop_LostFocus(sender As Object, e As EventArgs) Handles TOWcboCAMDrop.LostFocus
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        ' Returns before the Try, so an unchecked box leaves NoEvents unchanged.
        If TOWchkCAMDrop.Checked = False Then Exit Sub
        Dim tmpVal As String = TowAdminGlobal.SQLStringPrepSQL(TOWcboCAMDrop.Text)
        Try
            If TOWcboCAMDrop.Text = "" Then
                Me.TOWtxtDropAddress.Text = ""
                Me.TOWtxtDropAddress.Text = ""
                Me.TOWtxtDropCity.Text = ""
                Me.TOWtxtDropState.Text = ""
                Me.TOWtxtDropZip.Text = ""
            ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'").Length < 1 Then
                ' With neither an exact nor a prefix match, the drop fields keep their current
                ' values.
                If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'").Length < 1 Then
                Else
                    Me.TOWtxtDropAddress.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_ADDRESS"))
                    Me.TOWtxtDropCity.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_CITY"))
                    Me.TOWtxtDropState.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_STATE"))
                    Me.TOWtxtDropZip.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & tmpVal & "*'")(0).Item("BILLING_ZIP"))
                End If
            Else
                Me.TOWtxtDropAddress.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_ADDRESS"))
                Me.TOWtxtDropCity.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_CITY"))
                Me.TOWtxtDropState.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_STATE"))
                Me.TOWtxtDropZip.Text = CStr(DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & tmpVal & "'")(0).Item("BILLING_ZIP"))
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": CAMDropLF (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

        Finally
            ' Clears NoEvents on every path through the Try, releasing the suppression set by
            ' TOWcboCAMDrop_TextChanged.
            TowAdminGlobal.NoEvents = False
        End Try
    End Sub

    ''' <summary>
    ''' The second pickup combo is enabled only while its checkbox is checked.
    ''' </summary>
    Private Sub TOWchkPAMPickup_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkPAMPickup.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        If TOWchkPAMPickup.Checked Then
            TOWcboPAMPickup.Enabled = True
        Else
            TOWcboPAMPickup.Enabled = False
            TowAdminGlobal.NoEvents = False
        End If
    End Sub

    ''' <summary>
    ''' The second drop combo is enabled only while its checkbox is checked.
    ''' </summary>
    Private Sub TOWchkPAMDrop_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkPAMDrop.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TowAdminGlobal.NoEvents Then Exit Sub
        If TOWchkPAMDrop.Checked Then
            TOWcboPAMDrop.Enabled = True
        Else
            TOWcboPAMDrop.Enabled = False
            TowAdminGlobal.NoEvents = False
        End If
    End Sub

    ''' <summary>
    ''' Same autocomplete flow as TOWcboCAMPickup_TextChanged, using cboPAMPickup. A complete match
    ''' moves focus to the same TOWtxtPickupAddress box used by the first pickup combo.
    ''' </summary>
    Private Sub TOWcboPAMPickup_TextChanged(sender As Object, e As EventArgs) Handles TOWcboPAMPickup.TextChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub
        If TOWcboPAMPickup.SelectedIndex <= -1 Then Exit Sub
        If TowAdminGlobal.NoEvents Then
            If TOWcboPAMPickup.Text = "" Then TowAdminGlobal.NoEvents = False
        Else
            TowAdminGlobal.NoEvents = True
            Dim the_Index As Integer, the_Text As String = "", the_Select1 As Integer, the_TypedText As String = ""
            cboPAMPickup(the_Index, the_Text, the_Select1, the_TypedText)
            ' -2 aborts and leaves NoEvents True.
            If the_Index = -2 Then Exit Sub
            TOWcboPAMPickup.SelectedIndex = the_Index
            TowAdminGlobal.NoEvents = True
            TOWcboPAMPickup.Text = the_Text
            If the_Text = the_TypedText Then
                TOWtxtPickupAddress.Focus()
            Else
                TOWcboPAMPickup.DroppedDown = True
                TOWcboPAMPickup.Select(the_Select1, TOWcboPAMPickup.Text.Length - the_Select1)
            End If
        End If
    End Sub


#End Region

End Class
