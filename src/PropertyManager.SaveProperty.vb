' Saves and checks rows of the property table through OLE DB data adapters bound to typed datasets
' on this form. Each adapter fill or update runs inside the same retry loop, which is driven by
' shared form fields: DBLocked, DBLockedProceed, DBLockedRetry, DBLockedPause and DBLockedFail.
' Validate_tbl_PROPERTY queries rows by name into DS_tbl_PROPERTY3 and can rename duplicates,
' which SaveValidate_tbl_PROPERTY then writes back. Save_tbl_PROPERTY writes pending edits of
' DS_tbl_PROPERTY2 and, when IsAccountNumber is set, copies the property's account number onto the
' listed interested-party and linked-file rows. Because every method resets and reuses the same
' loop fields, the methods must not overlap.
Imports System.Data.OleDb

Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

#Region "Table Validation"

    ''' <summary>
    ''' Returns True only when no stored row carries parPropertyName, so the name is free to use. It
    ''' returns False when the name exists or when the lookup was abandoned or failed. With
    ''' parCorrectDuplicates set and two or more matches, it renames every match after the first and
    ''' saves them before returning False.
    ''' </summary>
    Private Function Validate_tbl_PROPERTY(ByVal parPropertyName As String, ByVal parCorrectDuplicates As Boolean) As Boolean
        Try
            ' These four fields drive the loop below: DBLocked keeps it running, DBLockedProceed
            ' records whether the work may still count as done, DBLockedFail marks giving up, and
            ' DBLockedRetry counts lock retries since the last prompt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                ' The name is passed through SQLStringPrepSQL before being placed inside quotes in
                ' the WHERE clause. The adapter's SelectCommand text is overwritten here and stays
                ' that way after this method returns.
                Try
                    ' Get Property Data
                    DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE PROPERTY_NAME = '" & SQLStringPrepSQL(parPropertyName) & "'"
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Fill adds to whatever the dataset already holds, so the previous lookup's
                    ' rows are cleared first; otherwise the count checked below would include
                    ' stale rows.
                    Me.DS_tbl_PROPERTY3.Clear()
                    DA_tbl_PROPERTY.Fill(Me.DS_tbl_PROPERTY3)
                    ' Reaching this point after at least one retry means a former lock cleared,
                    ' which is logged before the loop is allowed to end.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock condition worth retrying; anything else takes the unexpected-error
                    ' branch.
                    If DBException(ex.Message.ToString) Then
                        ' Choice to continue to await access or to fail
                        If DBLockedRetry >= 5 Then
                            ' After five failed retries the user is asked whether to keep waiting.
                            ' Answering No ends the loop with DBLockedProceed False. Answering Yes
                            ' resets the counter to 0, which allows another five retries before
                            ' the next prompt.
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            ' The retry number shown is one-based: on the first lock the message
                            ' reads "Retry 1 of 5" and DBLockedRetry becomes 1.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This loop does nothing itself and exits only once DBLockedPause
                            ' reads False. Afterwards the flag is set back to True so the next
                            ' retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unexpected error
                        AppendSB(Me.Name.ToString & ": Verify_PROPERTY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow leaves the While loop and lands in the outer Catch below,
                        ' which logs again and shows the error, so the exception does not reach
                        ' the caller. DBLockedProceed is already False, so the method returns
                        ' False.
                        Throw ex
                    End If
                Finally
                    ' The connection is left open only when KeepDBConnectionOpen is set; otherwise
                    ' each attempt, successful or not, closes it.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' The shared loop fields are put back to their resting values for the next method that
            ' uses the pattern. This is skipped when an exception escapes the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' AppendSB stuff
            AppendSB(Me.Name.ToString & ": Verify_PROPERTY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal error box is up and
            ' are lowered again once it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Evaluate Validation being completed
        If DBLockedProceed Then
            ' The count comes from the binding manager over the freshly filled DS_tbl_PROPERTY3,
            ' so any row means the name is already taken.
            If Me.BindingContext(Me.DS_tbl_PROPERTY3, "tbl_PROPERTY").Count > 0 Then
                ' Found Duplicate
                If parCorrectDuplicates Then
                    ' Correct
                    Dim WorkCompanyName As String
                    Dim WorkRowIndex As Integer = 0
                    Dim WorkRowMax As Integer = Me.BindingContext(Me.DS_tbl_PROPERTY3, "tbl_PROPERTY").Count
                    ' A single match needs no renaming; only two or more stored rows with the same
                    ' name are corrected.
                    If WorkRowMax > 1 Then
                        WorkCompanyName = DS_tbl_PROPERTY3.tbl_PROPERTY(WorkRowIndex).PROPERTY_NAME
                        AppendSB("Duplicate Found: " & WorkCompanyName & ", Count: " & WorkRowMax)
                        Do While WorkRowIndex < WorkRowMax - 1
                            ' Each later row gets the first row's name plus a counter. For three
                            ' rows named "Lot A", row 0 keeps "Lot A", row 1 becomes "Lot A (1)"
                            ' and row 2 becomes "Lot A (2)".
                            DS_tbl_PROPERTY3.tbl_PROPERTY(WorkRowIndex + 1).PROPERTY_NAME = WorkCompanyName & " (" & (WorkRowIndex + 1).ToString & ")"
                            WorkRowIndex += 1
                        Loop
                        ' The renamed rows are pending edits in DS_tbl_PROPERTY3, and this call
                        ' writes them to the database through the same adapter.
                        SaveValidate_tbl_PROPERTY()
                    End If
                End If
                ' Even after renaming, the original name was in use, so the check still reports it
                ' as not free.
                Return False
            Else
                Return True
            End If
        Else
            ' The lookup was abandoned by the user or hit an unexpected error, so the name cannot
            ' be confirmed as free.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes pending changes in DS_tbl_PROPERTY3 (the duplicate renames made by
    ''' Validate_tbl_PROPERTY) back through DA_tbl_PROPERTY, using the same lock retry loop. The
    ''' outcome is visible to callers only through DBLockedProceed and DBLockedFail.
    ''' </summary>
    Private Sub SaveValidate_tbl_PROPERTY()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Accept Changes and Save/Update Property
                    Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
                    ' Commits any edit still open on the current row of the bound table, so
                    ' GetChanges below sees it.
                    Me.BindingContext(Me.DS_tbl_PROPERTY3, "tbl_PROPERTY").EndCurrentEdit()
                    Dim myDS1 As New DS_tbl_PROPERTY
                    ' GetChanges returns Nothing when no row is added, modified or deleted, which
                    ' replaces the new instance and skips the update entirely.
                    myDS1 = Me.DS_tbl_PROPERTY3.GetChanges()
                    ' Nothing to Update
                    If myDS1 IsNot Nothing Then
                        ' Do Something
                        Try
                            ' CheckDBConnection(True) returning False becomes an exception, so it
                            ' passes through the same lock-or-unexpected classification as a real
                            ' adapter failure.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update writes only the changed rows. Merging the result back and
                                ' calling AcceptChanges then marks every row unchanged, so a
                                ' repeated save finds nothing to send.
                                DA_tbl_PROPERTY.Update(myDS1)
                                Me.DS_tbl_PROPERTY3.Merge(myDS1)
                                Me.DS_tbl_PROPERTY3.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Unlike Validate_tbl_PROPERTY, this inner Finally and the outer one
                            ' both close the connection regardless of KeepDBConnectionOpen.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Choice to continue to await access or to fail
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unexpected error
                        AppendSB(Me.Name.ToString & ": Save_PROPERTY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' The shared retry fields are restored here, as in Validate_tbl_PROPERTY, only when
            ' the loop ends without an exception escaping.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' AppendSB stuff
            AppendSB(Me.Name.ToString & ": Save_PROPERTY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Evaluate Validation being completed
        If DBLockedProceed Then
            '' Continue Validation
        Else
            '' Failed Validation
        End If

    End Sub

    ''' <summary>
    ''' Saves pending edits in DS_tbl_PROPERTY2 with the same retry loop as
    ''' SaveValidate_tbl_PROPERTY. When IsAccountNumber is set, it then copies the property's
    ''' account number onto the interested-party and linked-file rows listed in PAMlvwIP and
    ''' PAMlvwFileNameLoc.
    ''' </summary>
    Private Sub Save_tbl_PROPERTY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Accept Changes and Save/Update Property
                    Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
                    Me.BindingContext(Me.DS_tbl_PROPERTY2, "tbl_PROPERTY").EndCurrentEdit()
                    Dim myDS1 As New DS_tbl_PROPERTY
                    myDS1 = Me.DS_tbl_PROPERTY2.GetChanges()
                    ' Nothing to Update
                    If myDS1 IsNot Nothing Then
                        ' Do Something
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_PROPERTY.Update(myDS1)
                                Me.DS_tbl_PROPERTY2.Merge(myDS1)
                                Me.DS_tbl_PROPERTY2.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Here the connection is kept open when KeepDBConnectionOpen is set,
                            ' and the outer Finally is empty, so this is the only close in the
                            ' save loop.
                            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' Non-lock errors are handled differently when IsAccountNumber is set: the
                    ' Select below lets one specific constraint failure end the loop quietly.
                    If DBException(ex.Message.ToString) Then
                        ' Choice to continue to await access or to fail
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unexpected error
                        If Not IsAccountNumber Then
                            AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        Else
                            ' With IsAccountNumber set, a constraint-enable failure stops retrying
                            ' without clearing DBLockedProceed. Execution therefore still reaches
                            ' the account-number step below; any other message is logged and
                            ' rethrown as usual.
                            Select Case ex.Message
                                Case "Failed to enable constraints. One or more rows contain values violating non-null, unique, or foreign-key constraints."
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                    DBLocked = False
                                Case Else
                                    AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                    Throw ex
                            End Select
                        End If

                    End If
                Finally
                End Try
            End While
            ' The loop fields are restored before the account-number step, which does not use the
            ' retry loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' AppendSB stuff
            AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Evaluate Validation being completed
        If DBLockedProceed Then

            ' Evaluate Account Number Status
            If IsAccountNumber Then
                ' This step runs only when the save was not abandoned and IsAccountNumber is set.
                ' It uses direct commands on the two adapters rather than dataset updates.
                Try
                    ' The flag is cleared first, so the account number is pushed out once per
                    ' setting of IsAccountNumber, even if a later step fails.
                    IsAccountNumber = False
                    ' The adapters' existing UPDATE texts are kept here and restored at the end,
                    ' so their normal dataset updates are unaffected by the one-off statements
                    ' built below.
                    Dim OriginalCommandText_IP As String = ""
                    Dim OriginalCommandText_Linked_Files As String = ""
                    Dim WorkString1 As String
                    Dim WorkIndex1 As Integer
                    Dim WorkCount As Integer

                    Try
                        If Not IsNothing(DA_IP.UpdateCommand) Then
                            OriginalCommandText_IP = DA_IP.UpdateCommand.CommandText
                        Else
                            OriginalCommandText_IP = ""
                            ' A missing UpdateCommand is replaced with an empty command so that
                            ' CommandText can be assigned below; its saved original text is then
                            ' the empty string.
                            DA_IP.UpdateCommand = New OleDbCommand("")
                        End If
                        If Not IsNothing(DA_Linked_Files.UpdateCommand) Then
                            OriginalCommandText_Linked_Files = DA_Linked_Files.UpdateCommand.CommandText
                        Else
                            OriginalCommandText_Linked_Files = ""
                            DA_Linked_Files.UpdateCommand = New OleDbCommand("")
                        End If
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY - Get Commands")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Unable to save Authorized Contacts: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    If Not IsNothing(DA_IP.UpdateCommand) Then
                        WorkString1 = ""
                        WorkIndex1 = 0
                        ' An empty list leaves WorkCount at 0, which skips the update, because an
                        ' empty IN list would be invalid SQL.
                        WorkCount = PAMlvwIP.Items.Count
                        If WorkCount > 0 Then
                            Try
                                Do While WorkIndex1 < WorkCount
                                    If WorkString1 = "" Then
                                        ' The first subitem of each list row is used as a numeric
                                        ' ID and joined with ", ", so items "12" and "15" give
                                        ' "12, 15".
                                        WorkString1 = PAMlvwIP.Items(WorkIndex1).SubItems(0).Text.ToString
                                    Else
                                        WorkString1 &= ", " & PAMlvwIP.Items(WorkIndex1).SubItems(0).Text.ToString
                                    End If
                                    WorkIndex1 += 1
                                Loop
                                ' The account number comes from the first row of DS_tbl_PROPERTY2,
                                ' with single quotes doubled so that it stays inside its quoted
                                ' literal.
                                DA_IP.UpdateCommand.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET IP_INVOICE_NUMBER = '" & Replace(DS_tbl_PROPERTY2.tbl_PROPERTY(0).PROPERTY_ACCOUNT_NUMBER.ToString, "'", "''") & "' WHERE (IP_ID IN (" & WorkString1 & "))"
                                ' ExecuteScalar is used only to run the UPDATE; its return value
                                ' is ignored.
                                DA_IP.UpdateCommand.ExecuteScalar()

                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY - Update IP")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ProcessingPause = True
                                SplashPause = True
                                MsgBox("Unable to save Authorized Contacts: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                                SplashPause = False
                                ProcessingPause = False
                            End Try
                        End If
                    End If

                    If Not IsNothing(DA_IP.UpdateCommand) Then
                        WorkIndex1 = 0
                        WorkString1 = ""
                        ' Linked-file IDs are collected from the first subitem of
                        ' PAMlvwFileNameLoc in the same way as the interested-party IDs above.
                        WorkCount = PAMlvwFileNameLoc.Items.Count
                        If WorkCount > 0 Then
                            Try
                                Do While WorkIndex1 < WorkCount
                                    If WorkString1 = "" Then
                                        WorkString1 = PAMlvwFileNameLoc.Items(WorkIndex1).SubItems(0).Text.ToString
                                    Else
                                        WorkString1 &= ", " & PAMlvwFileNameLoc.Items(WorkIndex1).SubItems(0).Text.ToString
                                    End If
                                    WorkIndex1 += 1
                                Loop
                                ' This sets the same account number on every listed linked file.
                                ' Each of the two updates has its own Catch, so a failure in one
                                ' does not stop the other.
                                DA_Linked_Files.UpdateCommand.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = '" & Replace(DS_tbl_PROPERTY2.tbl_PROPERTY(0).PROPERTY_ACCOUNT_NUMBER.ToString, "'", "''") & "' WHERE (LINKED_FILE_ID IN (" & WorkString1 & "))"
                                DA_Linked_Files.UpdateCommand.ExecuteScalar()

                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY - Update Linked Files")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ProcessingPause = True
                                SplashPause = True
                                MsgBox("Unable to save changes to Linked Files: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                                SplashPause = False
                                ProcessingPause = False
                            End Try
                        End If
                    End If

                    ' The original command texts are restored after both updates. If the code
                    ' fails before this point, the outer Catch skips the restore.
                    DA_IP.UpdateCommand.CommandText = OriginalCommandText_IP
                    DA_Linked_Files.UpdateCommand.CommandText = OriginalCommandText_Linked_Files

                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Save_tbl_PROPERTY - Account Number")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Finally
                    ' The connection is closed after the account-number step whether or not it
                    ' succeeded, regardless of KeepDBConnectionOpen.
                    OleDbConnection1.Close()
                End Try
            End If
        Else
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Refills DS_tbl_PROPERTY1 when DS1 is True, otherwise DS_tbl_PROPERTY2, and always refills
    ''' DS_tbl_BILLING1, using the shared lock retry loop.
    ''' </summary>
    Public Sub ReloadDataSet(ByVal DS1 As Boolean)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Each dataset is cleared before Fill so that it mirrors the query result
                    ' rather than adding to earlier rows.
                    If DS1 Then
                        DS_tbl_PROPERTY1.Clear()
                        ' DA_tbl_PROPERTY fills with whatever SelectCommand text it currently
                        ' holds, which Validate_tbl_PROPERTY rewrites to a single-name filter.
                        DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                    Else
                        DS_tbl_PROPERTY2.Clear()
                        DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    End If
                    ' The billing refill sits inside the same try, so a lock on either table
                    ' retries both fills from the start.
                    DS_tbl_BILLING1.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Choice to continue to await access or to fail
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Only this method flushes the log after the keep-waiting prompt; the
                            ' others log the answer without calling LogGSB here.
                            LogGSB()
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unexpected error
                        AppendSB(Me.Name.ToString & ": ReloadDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Unexpected errors are reported here and end the loop without a rethrow,
                        ' so the outer Catch is reached only by failures outside this handler.
                        ProcessingPause = True
                        MsgBox("The Tow Administrator has detected the following error while accessing the database:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error Detected")
                        ProcessingPause = False
                    End If
                End Try
            End While
            ' The shared retry fields are restored for the next caller once the loop exits
            ' normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' AppendSB stuff
            AppendSB(Me.Name.ToString & ": ReloadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

End Class
