Imports System.Data.OleDb

Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

#Region "Methods and Functions"

#Region "Method: Update_tbl_TEMPLATE_DISPATCH (Integer)"

    ''' <summary>
    ''' Runs one-column bulk updates against three template tables (dispatch, impound charges and
    ''' transport charges). It also swaps in the right value editor when a user picks a field on the
    ''' impound, transport or dispatch tab. Each update function builds UPDATE text from a column
    ''' name, a value and a ready-made WHERE clause, puts it in its data adapter's UpdateCommand,
    ''' runs it on OleDbConnection1 and returns the affected row count. All three functions share
    ''' the form-level DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause
    ''' flags, so their calls must not interleave. Lock errors are retried in rounds of five with a
    ''' prompt between rounds, while any other error is logged through AppendSB and LogGSB and ends
    ''' the attempt.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_DISPATCH(AffectedField As String, NewValue As String, WhereClause As String, MyIsDate As Boolean) As Integer
        Try
            ' The shared flags must be reset on every entry because an earlier call may have left
            ' them False. DBLocked keeps the loop alive, DBLockedProceed says whether to keep
            ' trying, and DBLockedFail records a given-up update.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False

            ' Each pass is one attempt. Success leaves through the Return below, and only a
            ' non-lock error or the user declining to wait sets DBLocked False to end the loop.
            Do While DBLocked
                Try
                    ' The Finally block closes the connection after every attempt, so each pass
                    ' has to reopen it here.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' SQL_DatabaseType only changes how date values are written: "MDE" and any
                    ' other value wrap them in #...#, and "SQL" wraps them in single quotes.
                    ' Non-date statements are identical in all three branches.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            If MyIsDate Then
                                ' CDate parses NewValue with the current culture and throws if it
                                ' is not a date. That exception goes to the catch below and is
                                ' treated as a lock only if DBException matches its message. The
                                ' invariant month-first, 24-hour format keeps the #...# literal
                                ' independent of the machine's regional settings.
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                            Else
                                ' NewValue goes in verbatim, so the caller must pass a ready SQL
                                ' literal, such as quoted text or a bare number. No space is added
                                ' before WhereClause, so it must start with one: NewValue "5" plus
                                ' " WHERE ..." gives "... = 5 WHERE ...".
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Is = "SQL"
                            If MyIsDate Then
                                ' Here the parsed date is turned back into text with the current
                                ' culture's default date format before quoting, so the server must
                                ' read that format.
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate Then
                                ' Unlike the MDE branch, the date inside the # delimiters uses the
                                ' current culture's format rather than an invariant one.
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select

                    ' The Finally block still closes the connection after this Return. The flag
                    ' resets after Loop run only when the loop ends without a successful update.
                    Return DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.ExecuteNonQuery   'Note: Execute Query is used for INSERT, UPDATE and DELETE commands
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying.
                    If DBException(ex.Message.ToString) Then
                        ' DBLockedRetry counts lock failures in the current round. Failures 1 to 5
                        ' report "Retry 1 of 5" through "Retry 5 of 5" and leave the count at 5,
                        ' so the sixth failure asks the user. A Yes answer resets the count to 0
                        ' and the same pass reports "Retry 1 of 5" again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                ' Clearing DBLocked ends the loop, and DBLockedProceed False
                                ' triggers the failure message after the outer Try.
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else    'Keep waiting
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins while DBLockedPause stays True, then sets it True again so the
                            ' next lock failure waits as well.
                            While DBLockedPause : End While : DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" tag marks an error caught inside the retry loop, as opposed to
                        ' "(2)" in the outer handler.
                        AppendSB(Me.Name.ToString & ": Update Dispatch Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                Finally
                    ' Closing here runs after success, a lock retry and a hard error alike, so no
                    ' attempt leaves the connection open.
                    OleDbConnection1.Close()
                End Try
            Loop : DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only when something inside the inner catch or Finally throws, such as Close,
            ' logging or the prompt. The function then returns 0 without a row count.
            AppendSB(Me.Name.ToString & ": Update Dispatch Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause stay raised only while the modal error box is shown.
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' DBLockedProceed is False only after the user declines to wait or after a non-lock error.
        ' In both cases no Return ran, so the function yields 0, the Integer default, which is the
        ' same value as an update that matched no rows. DBLockedFail separates the two.
        If Not DBLockedProceed Then
            ProcessingPause = True : MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed") : ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
    End Function

#End Region

#Region "Method: Update_tbl_TEMPLATE_CHARGES_IMPOUND (Integer)"

    ''' <summary>
    ''' Same attempt, retry and reporting flow as Update_tbl_TEMPLATE_DISPATCH, run through
    ''' DA_tbl_TEMPLATE_CHARGES_IMPOUND against tbl_TEMPLATE_CHARGES_IMPOUND.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_CHARGES_IMPOUND(AffectedField As String, NewValue As String, WhereClause As String, MyIsDate As Boolean) As Integer
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False

            Do While DBLocked
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            If MyIsDate Then
                                ' Unlike the dispatch version, the MDE date branch here writes
                                ' CDate's current-culture text inside the # delimiters instead of
                                ' an invariant format.
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Is = "SQL"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select

                    Return DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.ExecuteNonQuery   'Note: Execute Query is used for INSERT, UPDATE and DELETE commands
                Catch ex As Exception
                    ' Lock detection and the five-per-round retry count behave exactly as in the
                    ' dispatch update, sharing the same form-level flags.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else    'Keep waiting
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While : DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Update Impound Charges Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop : DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' The "(2)" tag marks a failure inside the error handling or connection close rather
            ' than in the UPDATE itself.
            AppendSB(Me.Name.ToString & ": Update Impound Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' The function returns 0 on this path, so DBLockedFail is what tells a caller that the
        ' update was abandoned.
        If Not DBLockedProceed Then
            ProcessingPause = True : MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed") : ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
    End Function

#End Region

#Region "Method: Update_tbl_TEMPLATE_CHARGES_TRANSPORT (Integer)"

    ''' <summary>
    ''' Same flow as the other two updates, but every statement targets
    ''' tbl_TEMPLATE_CHARGES_TRANSPORTS (plural) through the DA_tbl_TEMPLATE_CHARGES_TRANSPORT
    ''' adapter.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_CHARGES_TRANSPORT(AffectedField As String, NewValue As String, WhereClause As String, MyIsDate As Boolean) As Integer
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False

            Do While DBLocked
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            If MyIsDate Then
                                ' The MDE and default branches both write the date in the current
                                ' culture's format inside # delimiters.
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Is = "SQL"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select

                    Return DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.ExecuteNonQuery   'Note: Execute Query is used for INSERT, UPDATE and DELETE commands
                Catch ex As Exception
                    ' Lock retries share DBLockedRetry and DBLockedPause with the other updates,
                    ' so a round started in one function is never carried into another; each entry
                    ' resets the count.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else    'Keep waiting
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While : DBLockedPause = True
                        End If
                    Else
                        ' The message tag names the transport template so log entries can be
                        ' traced to this function.
                        AppendSB(Me.Name.ToString & ": Update Transport Charges Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop : DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update Transport Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' Reports failure only when the loop was abandoned, not when the outer handler caught an
        ' error, because that path leaves DBLockedProceed True.
        If Not DBLockedProceed Then
            ProcessingPause = True : MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed") : ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
    End Function

#End Region

#End Region

#Region "Methods: Control/ComboBox Changes"

#Region "Method: IMPcboSelectField_TextChanged"

    ''' <summary>
    ''' Chooses which value editor the impound tab shows for the field named in the combo box text.
    ''' </summary>
    Private Sub IMPcboSelectField_TextChanged(sender As Object, e As EventArgs) Handles IMPcboSelectField.TextChanged
        ' Skips the switch while the form is still filling its controls, so loading does not
        ' toggle editors.
        If SubFormLoading Then Exit Sub

        ' Hides every editor first, so at most one editor stays visible after a change.
        HideNewValueControls()

        Select Case IMPcboSelectField.Text
            Case Is = "REMOVE FROM INVENTORY"
                IMPlblNewValue.Visible = True
                IMPradKeep.Visible = True
                IMPradRemove.Visible = True

            ' All five date fields share the date picker. The case strings must match the combo
            ' items exactly, including "END DATE DATE/TIME".
            Case Is = "START DATE/TIME"
                IMPlblNewValue.Visible = True
                IMPdtpNewValue.Visible = True
            Case Is = "END DATE DATE/TIME"
                IMPlblNewValue.Visible = True
                IMPdtpNewValue.Visible = True
            Case Is = "AUCTION DATE/TIME"
                IMPlblNewValue.Visible = True
                IMPdtpNewValue.Visible = True
            Case Is = "AUCTION ADVERTISED DATE"
                IMPlblNewValue.Visible = True
                IMPdtpNewValue.Visible = True
            Case Is = "RELEASE DATE/TIME"
                IMPlblNewValue.Visible = True
                IMPdtpNewValue.Visible = True

            ' Reuses the Keep/Remove radio pair as a yes/no choice by relabelling it: Keep becomes
            ' "No" and Remove becomes "Yes".
            Case Is = "COMMISSION"
                IMPlblNewValue.Visible = True
                IMPradKeep.Text = "No"
                IMPradRemove.Text = "Yes"
                IMPradKeep.Visible = True
                IMPradRemove.Visible = True

            ' An empty selection or the "-" separator leaves every editor hidden.
            Case Is = ""
            Case Is = "-"

            ' Any other field takes free text.
            Case Else
                IMPlblNewValue.Visible = True
                IMPtxtNewValue.Visible = True
        End Select
    End Sub

#End Region

#Region "Method: TRNcboSelectField_TextChanged"

    ''' <summary>
    ''' Same editor switching for the transport tab. Only two date fields use the picker, and
    ''' COMMISSION uses its own Yes/No radio pair.
    ''' </summary>
    Private Sub TRNcboSelectField_TextChanged(sender As Object, e As EventArgs) Handles TRNcboSelectField.TextChanged
        If SubFormLoading Then Exit Sub

        HideNewValueControls()

        Select Case TRNcboSelectField.Text
            Case Is = "START DATE/TIME"
                TRNlblNewValue.Visible = True
                TRNdtpNewValue.Visible = True
            Case Is = "END DATE DATE/TIME"
                TRNlblNewValue.Visible = True
                TRNdtpNewValue.Visible = True

            Case Is = "COMMISSION"
                TRNlblNewValue.Visible = True
                TRNradYes.Visible = True
                TRNradNo.Visible = True

            ' An empty choice and the "-" separator both leave the tab with no editor showing.
            Case Is = "" 'Do Nothing
            Case Is = "-"

            ' Every field not named above falls back to the free-text box.
            Case Else
                TRNlblNewValue.Visible = True
                TRNtxtNewValue.Visible = True
        End Select
    End Sub

#End Region

#Region "Method: DSPcboSelectField_TextChanged"

    ''' <summary>
    ''' Dispatch tab switching. CURRENT STATUS picks from a value combo box instead of typing, and
    ''' queue membership uses the Keep/Remove radios.
    ''' </summary>
    Private Sub DSPcboSelectField_TextChanged(sender As Object, e As EventArgs) Handles DSPcboSelectField.TextChanged
        If SubFormLoading Then Exit Sub

        HideNewValueControls()

        Select Case DSPcboSelectField.Text
            Case Is = "CURRENT STATUS"
                DSPlblNewValue.Visible = True
                DSPcboNewValue.Visible = True

            Case Is = "PICKUP DATE/TIME"
                DSPlblNewValue.Visible = True
                DSPdtpNewValue.Visible = True
            Case Is = "DROP DATE/TIME"
                DSPlblNewValue.Visible = True
                DSPdtpNewValue.Visible = True
            ' This is a two-way choice, so it uses the radio pair rather than a text or date
            ' editor.
            Case Is = "ADD/REMOVE FROM QUEUE"
                DSPlblNewValue.Visible = True
                DSPradRemove.Visible = True
                DSPradKeep.Visible = True

            Case Is = "" 'Do Nothing
            Case Is = "-"

            ' Any unlisted dispatch field gets the text box.
            Case Else
                DSPlblNewValue.Visible = True
                DSPtxtNewValue.Visible = True
        End Select
    End Sub

#End Region

#Region "Method: txtAddInvoice_TextChanged"

    ''' <summary>
    ''' Once the user types an invoice number, pressing Enter clicks this tab's add button instead
    ''' of the form's previous default.
    ''' </summary>
    Private Sub IMPtxtAddInvoice_TextChanged(sender As Object, e As EventArgs) Handles IMPtxtAddInvoice.TextChanged
        If SubFormLoading Then Exit Sub
        Me.AcceptButton = IMPbtnAddInvoice
    End Sub

    ''' <summary>
    ''' Makes Enter activate the transport tab's add button while its invoice box has text.
    ''' </summary>
    Private Sub TRNtxtAddInvoice_TextChanged(sender As Object, e As EventArgs) Handles TRNtxtAddInvoice.TextChanged
        If SubFormLoading Then Exit Sub
        Me.AcceptButton = TRNbtnAddInvoice
    End Sub

    ''' <summary>
    ''' Makes Enter activate the dispatch tab's add button while its invoice box has text.
    ''' </summary>
    Private Sub DSPtxtAddInvoice_TextChanged(sender As Object, e As EventArgs) Handles DSPtxtAddInvoice.TextChanged
        If SubFormLoading Then Exit Sub
        Me.AcceptButton = DSPbtnAddInvoice
    End Sub

#End Region

#End Region

#Region "mnuClose_Click"

    ''' <summary>
    ''' Form.Close raises the usual FormClosing and FormClosed events, so any close handling runs
    ''' just as it does for the window's close box.
    ''' </summary>
    Private Sub mnuClose_Click(sender As Object, e As EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

#End Region

End Class
