' Part of the Import40 form that moves data between bound typed DataSets and the database through
' OLE DB adapters sharing OleDbConnection1, and each database method leaves that connection closed
' when it ends. The load and save routines for tbl_DEFAULT_SETTINGS loop while the shared DBLocked
' flag is set. They retry when DBException reports a locked database, ask the user after repeated
' failures, and use DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause as state shared
' with the rest of the class. The DB parameter and security routines make one attempt each. Every
' failure is written through AppendSB and LogGSB and then rethrown or shown in a MsgBox.
Imports System.ComponentModel

Partial Public Class Import40
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Close raises the form's Closing event and then Closed, so Import40_Closing and
        ' Import40_Closed below run from here.
        Close()
    End Sub

#Region " SQL Statements: tbl_DEFAULT_SETTINGS "

    ''' <summary>
    ''' Fills DS_tbl_DEFAULT_SETTINGS1 from the table, retrying while the database is locked. Errors
    ''' are reported here and not passed to the caller.
    ''' </summary>
    Private Sub Load_tbl_DEFAULT_SETTINGS()

        Try

            ' These flags are shared with Save_tbl_DEFAULT_SETTINGS and are reset at the start of
            ' each call, so an earlier call's outcome does not carry over.
            DBLockedRetry = 0
            DBLockedProceed = True ' only change to false if user says not to try
            ' again in MsgBox.
            DBLocked = True ' only change to false if successful attempt to
            ' access the Locked table.
            DBLockedFail = False ' Setting to True in certain situations in
            ' Catch All.
            Do While DBLocked

                Try

                    With DA_tbl_DEFAULT_SETTINGS
                        .SelectCommand.CommandText = "SELECT DEFAULT_AUTOGEN_BYPASS_DSP, " &
                                                        "DEFAULT_AUTOGEN_BYPASS_IMP, " &
                                                        "DEFAULT_AUTOGEN_BYPASS_TRN, " &
                                                        "DEFAULT_AUTOGEN_SEED_DSP, " &
                                                        "DEFAULT_AUTOGEN_SEED_IMP, " &
                                                        "DEFAULT_AUTOGEN_SEED_TRN, " &
                                                        "DEFAULT_AUTOGEN_SEQ_DSP, " &
                                                        "DEFAULT_AUTOGEN_SEQ_IMP, " &
                                                        "DEFAULT_AUTOGEN_SEQ_TRN, " &
                                                        "DEFAULT_COMMISSION, " &
                                                        "DEFAULT_DSP_VIEW, " &
                                                        "DEFAULT_DSP_VIEW_BYTRUCK, " &
                                                        "DEFAULT_ID, " &
                                                        "DEFAULT_MAP_USE_LOCAL, " &
                                                        "DEFAULT_MAP_USE_MAPPOINT, " &
                                                        "DEFAULT_SUPPRESS_ALERT, " &
                                                        "DEFAULT_PROXY " &
                                                        "FROM tbl_DEFAULT_SETTINGS"

                        ' The connection is opened only when it is closed, and it is closed again
                        ' in Finally. FillDataSet and UpdateSecurityDS call Open without checking State,
                        ' so they need it closed before they run.
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        ' Clearing first makes the dataset hold only the rows just read, so a
                        ' second load does not keep rows the table no longer has.
                        DS_tbl_DEFAULT_SETTINGS1.Clear()
                        .Fill(DS_tbl_DEFAULT_SETTINGS1)

                        ' A nonzero count means at least one earlier pass hit a lock, so the log
                        ' records that the lock cleared.
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If

                        DBLocked = False

                    End With

                Catch ex As Exception
                    ' DBException decides from the message text alone whether the error is a lock
                    ' that is worth retrying. Any other error goes to the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' The count reaches 5 only after five lock failures in a row, which print
                        ' "Retry 1 of 5" through "Retry 5 of 5". The sixth failure prompts the
                        ' user. Yes resets the count so the next message reads "Retry 1 of 5"
                        ' again, and No ends the loop with DBLockedFail set.
                        If DBLockedRetry >= 5 Then

                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is raised while the modal prompt is open and lowered
                            ' afterward on both answers.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                            MsgBoxStyle.YesNo,
                                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB(
                                "Database is Locked, Retry " & DBLockedRetry + 1 &
                                " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' This spins until DBLockedPause is False. The flag is set True again
                            ' right after, so each retry waits for a fresh release. This file only
                            ' ever sets it True.
                            Do While DBLockedPause

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A failure that is not a lock clears DBLocked so the loop cannot
                        ' continue. It is then rethrown, the Finally closes the connection, and
                        ' the outer Catch of this same method shows the error.
                        AppendSB(Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every pass, whether it succeeded or failed,
                    ' so the next retry opens it again from a closed state.
                    OleDbConnection1.Close()
                End Try
            Loop

            ' The flags go back to their starting values only when the loop ends normally. A
            ' rethrown error jumps past this reset to the outer Catch.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' This outer handler catches rethrown non-lock errors and anything raised while
            ' handling a lock. It logs the error and shows it with ProcessingPause and SplashPause
            ' raised while the dialog is open.
            AppendSB(Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf &
                   vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            'there was a successful or user opt not to try again access
        Else
            'just in case user decided not to retry or loops ended due to failed attempts
            'failed table access
        End If

    End Sub

    ''' <summary>
    ''' Writes pending changes in DS_tbl_DEFAULT_SETTINGS1 back to the table, using the same
    ''' lock-retry loop and shared flags as the load.
    ''' </summary>
    Private Sub Save_tbl_DEFAULT_SETTINGS()

        Try

            DBLockedRetry = 0
            DBLockedProceed = True ' only change to false if user says not to
            ' try again in MsgBox.
            DBLocked = True ' only change to false if successful attempt to 
            ' access the Locked table.
            DBLockedFail = False 'only if cancel retry

            Do While DBLocked

                Try

                    ' EndCurrentEdit commits any edit still open in a bound control, so GetChanges
                    ' below includes it.
                    BindingContext(DS_tbl_DEFAULT_SETTINGS1,
                                   "tbl_DEFAULT_SETTINGS").EndCurrentEdit()

                    ' The new instance is replaced on the next statement by GetChanges, which
                    ' returns Nothing when no row is added, modified or deleted.
                    Dim ChangedRows As New DS_tbl_DEFAULT_SETTINGS

                    ChangedRows =
                        DS_tbl_DEFAULT_SETTINGS1.GetChanges()

                    ' With no changes, nothing is written and the pass still counts as a success,
                    ' so DBLocked becomes False and the loop ends.
                    If ChangedRows Is Nothing Then
                    Else
                        Try
                            Try

                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If

                                ' Update sends only the changed rows. Merging them back copies any
                                ' values the write filled in, and AcceptChanges then marks every
                                ' row unchanged so the same edits are not sent again.
                                DA_tbl_DEFAULT_SETTINGS.Update(ChangedRows)
                                DS_tbl_DEFAULT_SETTINGS1.Merge(ChangedRows)
                                DS_tbl_DEFAULT_SETTINGS1.AcceptChanges()

                            Catch ex As Exception
                                Throw ex
                            End Try

                        Finally
                            ' This Finally closes the connection even when Update throws, before
                            ' the lock check in the outer Catch decides whether to retry.
                            OleDbConnection1.Close()
                        End Try

                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then

                        If DBLockedRetry >= 5 Then

                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                      MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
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

                            AppendSB(
                            "Database is Locked, Retry " & DBLockedRetry + 1 &
                            " of 5 in One Moment...")
                            DBLockedRetry += 1

                            Do While DBLockedPause

                            Loop
                            DBLockedPause = True

                        Else
                            'the user said no more attempts
                        End If

                    Else
                        AppendSB(Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try

            Loop

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            'there was a successful or user opt not to try again access
        Else
            'just in case user decided not to retry or loops ended due to failed attempts
            'failed table access
        End If

    End Sub

#End Region


#Region " DB sub load datasets "

    ''' <summary>
    ''' Saves edits to DS_DB_Parameters1 in a single attempt with no lock retry, and passes any
    ''' failure to the caller after logging it.
    ''' </summary>
    Public Sub UpdateDataSet()

        Dim ChangedDbParameters As New DS_DB_Parameters

        BindingContext(DS_DB_Parameters1,
                       "tbl_DB_PARAMETERS").EndCurrentEdit()

        ChangedDbParameters =
            DS_DB_Parameters1.GetChanges()

        If ChangedDbParameters Is Nothing Then
            Exit Sub
        End If

        Try
            ' UpdateDataSource does not open the connection itself. DbDataAdapter.Update opens a
            ' closed connection and closes it again when done.
            UpdateDataSource(ChangedDbParameters)
            DS_DB_Parameters1.Merge(ChangedDbParameters)
            DS_DB_Parameters1.AcceptChanges()

        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Reads the DB parameters into a new dataset first and only then replaces the contents of
    ''' DS_DB_Parameters1. If the read fails, the exception is rethrown before Clear, so the bound
    ''' data is left as it was.
    ''' </summary>
    Public Sub LoadDataSet()

        Dim ChangedDsDbParameters As New DS_DB_Parameters

        Try
            FillDataSet(ChangedDsDbParameters)

        Catch ex As Exception
            AppendSB(Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            DS_DB_Parameters1.Clear()
            DS_DB_Parameters1.Merge(ChangedDsDbParameters)

        Catch ex As Exception
            AppendSB(Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Writes the changed rows through OleDbDataAdapter1. A Nothing argument is allowed and writes
    ''' nothing.
    ''' </summary>
    Public Sub UpdateDataSource(ChangedRows As DS_DB_Parameters)

        Try

            If Not (ChangedRows Is Nothing) Then
                OleDbDataAdapter1.Update(ChangedRows)
            End If

        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex 'Or return error code
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Fills the given dataset with constraints switched off, so rows can load in any order without
    ''' failing the typed dataset's keys or relations halfway through.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As DS_DB_Parameters)

        dataSet.EnforceConstraints = False

        Try
            OleDbConnection1.Open()

            OleDbDataAdapter1.Fill(dataSet)

        Catch ex As Exception

            AppendSB(Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex 'Or return error code

        Finally

            ' Turning EnforceConstraints back on re-checks every row and raises
            ' ConstraintException if the loaded data breaks a constraint. It runs even when Fill
            ' failed.
            dataSet.EnforceConstraints = True

            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Saves edits to DS_tbl_SECURITY1 in one attempt with the same sequence: commit the bound
    ''' edit, take the changes, update, merge, then accept. It returns early when there is nothing
    ''' to save.
    ''' </summary>
    Public Sub UpdateSecurityDS()

        Dim ChangedSecurityDs As New DS_tbl_SECURITY

        BindingContext(DS_tbl_SECURITY1,
                       "tbl_SECURITY").EndCurrentEdit()

        ChangedSecurityDs =
            DS_tbl_SECURITY1.GetChanges()

        If ChangedSecurityDs Is Nothing Then
            Exit Sub
        End If

        Try
            OleDbConnection1.Open()
            DA_tbl_SECURITY.Update(ChangedSecurityDs)
            DS_tbl_SECURITY1.Merge(ChangedSecurityDs)
            DS_tbl_SECURITY1.AcceptChanges()

        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateSecurityDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

#End Region ' DB sub load datasets


#Region "Me.Closed/Closing"

    Private Sub Import40_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' SubFormLoading is set True once this form has closed, and a full garbage collection is
        ' then forced.
        SubFormLoading = True
        GC.Collect()

    End Sub

    Private Sub Import40_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

    End Sub

#End Region

End Class
