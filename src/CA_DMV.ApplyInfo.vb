' Copies the DMV lookup results that the user ticks on the details screen into the current
' impound's records. The results go to the impound row, new interested-party rows and the CA lien
' row, and the work is then saved and the search marked complete. It also holds helpers that clear
' every dataset, load the DLS data with lock retries, and save it with lock retries. The button
' handler and the loader share a nesting counter, XProcessCount, with WorkingBit. Only the
' outermost call starts the progress object and only the last exit clears WorkingBit. The loader
' and the saver share the DBLocked* fields that drive their retry loops.
Imports System.Data.OleDb

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

#Region "Local Variables"

#End Region

#Region "Private Details Buttons"

    Private Sub DETbtnApplyInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DETbtnApplyInfo.Click

        'TAW function wrapper
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Only the call that takes it from 0 to 1
        ' resets the splash progress and starts the processing object. A nested call, with the
        ' count at 2 or more, reuses what the outer call started.
        XProcessCount = XProcessCount + 1
        Dim AI_ClassXProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            AI_ClassXProcessing.Start()
        End If
        AppendSB("Apply Information...")

        Try

            ' tmpStr stays empty unless the additional-vehicle box is checked. Later, a non-empty
            ' value is what triggers SaveDMVReport.
            Dim tmpStr As String = ""
            Dim tmpAddlVehBool As Boolean = False

            AppendSB("Preparing Database...")
            SplashProgress = 10

            'Just in case
            DS_IMP_Information1.tbl_IMPOUNDS(0).BeginEdit()

            'Manually Load Blank Datasets
            OleDbSelectCommand4.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP FROM tbl_INTERESTED_PARTIES WHERE IP_ID = -1"
            ' The select set just above asks for IP_ID = -1, so this fill is meant to give DS_IP1
            ' its table layout without loading existing parties. The rows added below are then new
            ' rows for the save. A failure here is only logged, so the apply goes on.
            Try
                DS_IP1.Clear()
                OleDbConnection1.Open()
                DA_IP.Fill(DS_IP1)
            Catch ex As Exception
                AppendSB("DETbtnApply DB Error: (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            Finally
                OleDbConnection1.Close()
            End Try

            OleDbSelectCommand5.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_ID = -1"
            ' The same pattern applies to linked files: an ID of -1 gives an empty working table,
            ' and a failure is logged without stopping the apply.
            Try
                DS_Linked_Files1.Clear()
                OleDbConnection1.Open()
                DA_Linked_Files.Fill(DS_Linked_Files1)
            Catch ex As Exception
                AppendSB("DETbtnApply DB Error: (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            Finally
                OleDbConnection1.Close()
            End Try

            ' Apostrophes in the invoice number are doubled so they stay inside the SQL string
            ' literal: O'12 becomes 'O''12'. Unlike the two loads above, a failure here is
            ' rethrown. The outer Catch then aborts the apply before anything is saved, because
            ' the lien row below depends on this result.
            OleDbSelectCommand6.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString, "'", "''") & "'"
            Try
                DS_tbl_LIEN_CA1.Clear()
                OleDbConnection1.Open()
                DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
            Catch ex As Exception
                AppendSB("DETbtnApply DB Error: (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw
            Finally
                OleDbConnection1.Close()
            End Try

            AppendSB("Database Prepared.")
            SplashProgress = 20

#Region "Add Interested Parties"

            ' Each ListView row becomes one new interested-party row. Columns 0, 1, 2 and 4 are
            ' name, phone, address and type, and any of them left empty is stored as "N/A". Column
            ' 3 is handled separately below.
            If DETchkIPInfo.Checked Then

                AppendSB("Writing Interested Parties...")
                SplashProgress = 25

                'Add tbl_INTERESTED_PARTIES Row
                Dim tmpName As String, tmpPhone As String, tmpAddress As String
                Dim tmpType As String, tmpZip As String
                ' tmpCopy is declared outside the loop, so its value carries from row to row. A
                ' row with a numeric zip passes UpdateState whatever an earlier row left in
                ' tmpCopy, or "" on the first row.
                Dim tmpCopy As String = ""

                For i As Integer = 0 To DETlvwIP.Items.Count - 1

                    If DETlvwIP.Items(i).SubItems(1).Text.ToString = "" Then
                        tmpPhone = "N/A"
                    Else
                        tmpPhone = DETlvwIP.Items(i).SubItems(1).Text.ToString
                    End If

                    If DETlvwIP.Items(i).SubItems(2).Text.ToString = "" Then
                        tmpAddress = "N/A"
                    Else
                        tmpAddress = DETlvwIP.Items(i).SubItems(2).Text.ToString
                    End If

                    If DETlvwIP.Items(i).SubItems(0).Text.ToString = "" Then
                        tmpName = "N/A"
                    Else
                        tmpName = DETlvwIP.Items(i).SubItems(0).Text.ToString
                    End If

                    If DETlvwIP.Items(i).SubItems(4).Text.ToString = "" Then
                        tmpType = "N/A"
                    Else
                        tmpType = DETlvwIP.Items(i).SubItems(4).Text.ToString
                    End If

                    ' Column 3 takes one of three paths. "90210" is numeric, so it becomes tmpZip
                    ' and goes to UpdateState. "Los Angeles" is not numeric, so tmpZip becomes "."
                    ' and the text is kept in tmpCopy. An empty cell sets both to ".". A zip+4
                    ' such as "90210-1234" is not numeric and takes the text path.
                    If DETlvwIP.Items(i).SubItems(3).Text.ToString <> "" Then
                        If IsNumeric(DETlvwIP.Items(i).SubItems(3).Text) Then
                            tmpZip = DETlvwIP.Items(i).SubItems(3).Text.ToString
                            UpdateState(tmpCopy, tmpZip, False)
                        Else
                            tmpZip = "."
                            tmpCopy = DETlvwIP.Items(i).SubItems(3).Text.ToString
                        End If
                    Else
                        tmpZip = "."
                        tmpCopy = "."
                    End If

                    ' Every party is tied to the invoice number shown in the details label and
                    ' tagged "IMPOUND". A "." fills the one field that has no source on screen.
                    DS_IP1.tbl_INTERESTED_PARTIES.Addtbl_INTERESTED_PARTIESRow(tmpPhone, tmpAddress, DETlblDataInvoiceNumber.Text, tmpName, tmpType, ".", tmpCopy, "IMPOUND", tmpZip)

                Next

                AppendSB("Done.")
                SplashProgress = 30

            End If

#End Region

#Region "Add LO Information"

            ' Each LO field is overwritten only when its text box is non-empty, so a blank box
            ' keeps the stored value. A non-empty zip also passes LO_STATE to UpdateState with
            ' that zip.
            If DETchkLOInfo.Checked Then

                AppendSB("Writing LO Information...")
                SplashProgress = 35

                'LO Information
                If DETtxtDataLOCity.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_CITY = DETtxtDataLOCity.Text
                If DETtxtDataLOLine2.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_ADDRESS = DETtxtDataLOLine2.Text
                If DETtxtDataLOName.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_NAME = DETtxtDataLOName.Text
                If DETtxtDataLOZip.Text <> "" Then
                    DS_IMP_Information1.tbl_IMPOUNDS(0).LO_ZIP = DETtxtDataLOZip.Text
                    With DS_IMP_Information1.tbl_IMPOUNDS(0)
                        UpdateState(.LO_STATE, DETtxtDataLOZip.Text, False)
                    End With
                End If

                AppendSB("Done.")
                SplashProgress = 40

            End If

#End Region

#Region "Add RO Information"

            If DETchkROInfo.Checked Then

                AppendSB("Writing RO Information...")
                SplashProgress = 45

                'RO Information
                If DETtxtDataROCity.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).RO_CITY = DETtxtDataROCity.Text
                If DETtxtDataROLine2.Text <> "" Then

                    Dim tmpROAddress As New System.Text.StringBuilder

                    tmpROAddress.Insert(0, DETtxtDataROLine2.Text)

                    If DETtxtDataROLine3.Text <> "" Then
                        tmpROAddress.Append(" ")
                        tmpROAddress.Append(DETtxtDataROLine3.Text)
                    End If

                    If DETtxtDataROLine4.Text <> "" Then
                        tmpROAddress.Append(" ")
                        tmpROAddress.Append(DETtxtDataROLine4.Text)
                    End If

                    If DETtxtDataROLine5.Text <> "" Then
                        tmpROAddress.Append(" ")
                        tmpROAddress.Append(DETtxtDataROLine5.Text)
                    End If

                    DS_IMP_Information1.tbl_IMPOUNDS(0).RO_ADDRESS = tmpROAddress.ToString

                End If
                If DETtxtDataROName.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).RO_NAME = DETtxtDataROName.Text
                ' As with the LO zip, RO_STATE is passed to UpdateState only when a zip was
                ' entered.
                If DETtxtDataROZip.Text <> "" Then
                    DS_IMP_Information1.tbl_IMPOUNDS(0).RO_ZIP = DETtxtDataROZip.Text
                    With DS_IMP_Information1.tbl_IMPOUNDS(0)
                        UpdateState(.RO_STATE, DETtxtDataROZip.Text, False)
                    End With
                End If

                AppendSB("Done.")
                SplashProgress = 50

            End If

#End Region

#Region "Add Additional Vehicle Information"

            ' Nothing is written to the database here. The text is only captured for the
            ' SaveDMVReport call made after the lien row is settled.
            If DETchkSaveAddlVehicleInfo.Checked Then

                AppendSB("Writing Additional Vehicle Information...")
                SplashProgress = 55

                'Additional Data
                'AddlData And AddlVehicle treated like replacement, will not overwrite original entry of previous search
                tmpStr = DETtxtAdditionalInfo.Text
                tmpAddlVehBool = True

                AppendSB("Done.")
                SplashProgress = 60

            End If

#End Region

#Region "Add Vehicle Information"

            ' Vehicle fields follow the same rule as the owner fields: only non-empty boxes
            ' overwrite the impound row.
            If DETchkVehicleInfo.Checked Then

                AppendSB("Writing Vehicle Information...")
                SplashProgress = 75

                'Vehicle Information
                If DETtxtDataBody.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_BODY = DETtxtDataBody.Text
                If DETtxtDataEIN.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER = DETtxtDataEIN.Text
                If DETtxtDataLicensePlate.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER = DETtxtDataLicensePlate.Text
                If DETtxtDataMake.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE = DETtxtDataMake.Text
                If DETtxtDataVIN.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN = DETtxtDataVIN.Text
                ' The single year/model box is routed by content. "1998" sets VEHICLE_YEAR and
                ' "CIVIC" sets VEHICLE_MODEL, so one apply never sets both.
                If DETtxtDataYearModel.Text <> "" Then
                    If IsNumeric(DETtxtDataYearModel.Text) Then
                        DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_YEAR = DETtxtDataYearModel.Text
                    Else
                        DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL = DETtxtDataYearModel.Text
                    End If
                End If

                AppendSB("Done.")
                SplashProgress = 80

            End If

#End Region

            '***********************
            Dim DMVStopBit As Boolean
            Dim DMVNoRecordBit As Boolean

            ' These flags mirror the two check boxes. They are used only when a new lien stub row
            ' has to be created.
            If DETchkDMVStop.Checked Then
                DMVStopBit = True
            Else
                DMVStopBit = False
            End If

            If DETchkNoRecord.Checked Then
                DMVNoRecordBit = True
            Else
                DMVNoRecordBit = False
            End If

            ' If the lien load found no row for this invoice, a stub row is added. Every date
            ' column gets 1/1/1901, the other Booleans are False, and the stop and no-record flags
            ' are taken from the boxes. If a row exists, only row 0 is touched, and each box can
            ' only set its flag True. An unchecked box never clears a True that is already stored.
            If Not Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").Count > 0 Then
                'Need stub
                DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(#1/1/1901#, False, #1/1/1901#, DMVNoRecordBit, #1/1/1901#, #1/1/1901#, DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER, False, #1/1/1901#, False, False, False, #1/1/1901#, False, False, #1/1/1901#, False, False, #1/1/1901#, #1/1/1901#, DMVStopBit, #1/1/1901#)
            Else
                'Set inputs
                If DETchkDMVStop.Checked Then
                    DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_STOP = True
                End If

                If DETchkNoRecord.Checked Then
                    DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_DMV_RECORD = True
                End If
            End If

            '*********

            If tmpStr <> "" Then
                ' The report is written before the datasets are saved. If it throws, nothing below
                ' runs and the outer Catch reports the error.
                SaveDMVReport(tmpStr, DETlblDataInvoiceNumber.Text, DS_IMP_Information1.tbl_IMPOUNDS(0).IMPOUND_START)
            End If

            AppendSB("Saving Information...")
            SplashProgress = 90

            ' The impound, party and linked-file datasets are saved first, then the lien rows for
            ' the same invoice. An exception in either save skips the refresh, the button disable
            ' and the completion message, and goes straight to the outer Catch.
            SaveIMPIPLFDS()
            SaveLienCADS(DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)

            'Refresh the Details
            ClearDetails()
            CompleteDLSSearch(DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)

            FillResponseQueue()

            ' The button is disabled only on this success path, so a failed apply can be retried.
            DETbtnApplyInfo.Enabled = False

            ' ProcessingPause is raised only for as long as the modal message box is open.
            ProcessingPause = True
            MsgBox("Selected information has been applied, search marked as complete.", MsgBoxStyle.OkOnly, "Search Complete")
            ProcessingPause = False

        Catch ex As Exception
            ' Errors end here without being rethrown. Both success and failure fall through to the
            ' closing log and the counter decrement below.
            AppendSB("DET Apply Button Error:")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Apply Information Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        AppendSB("Apply Complete")
        LogGSB()

        SplashProgress = 99

        ' This mirrors the opening wrapper. Only when the count drops back to 0 is WorkingBit
        ' cleared, the processing object released and a collection forced. A nested exit leaves
        ' WorkingBit True for the outer call.
        XProcessCount = XProcessCount - 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            AI_ClassXProcessing = Nothing
            GC.Collect()
        End If

    End Sub

#End Region

#Region "Dataset Points"

    ''' <summary>
    ''' DataSet.Clear removes the rows from every table in each of the eight datasets but keeps
    ''' their schemas, so they can be filled again without being rebuilt.
    ''' </summary>
    Private Sub DS_Clear()
        DS_DLSData1.Clear()
        DS_DLSData2.Clear()
        DS_IMP_Information1.Clear()
        DS_IP1.Clear()
        DS_Linked_Files1.Clear()
        DS_tbl_CHARGES1.Clear()
        DS_tbl_CHARGES_IMPOUND1.Clear()
        DS_tbl_LIEN_CA1.Clear()
    End Sub

    ''' <summary>
    ''' Fills one of the two DLS datasets through the shared DA_DLSData adapter, whose select
    ''' command is set elsewhere. A parDatasetID of 1 or 2 picks the target, and any other value
    ''' falls back to DS_DLSData1. It uses the same nesting wrapper as the apply button.
    ''' </summary>
    Private Sub LoadDLSDataDS(ByVal parDatasetID As Integer)

        'TAW function wrapper
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim LDLSDDS_ClassXProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            LDLSDDS_ClassXProcessing.Start()
        End If

        Try

            ' These lines arm the shared lock state before each load. The loop runs while DBLocked
            ' is True, and the outcome is left in DBLockedFail for anyone who reads it after the
            ' call.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked

                Try
                    OleDbConnection1.Open()

                    ' The target dataset is cleared just before the fill, so a retry never
                    ' duplicates rows. A failed attempt can, however, leave the dataset empty.
                    Select Case parDatasetID
                        Case 1
                            DS_DLSData1.Clear()
                            DA_DLSData.Fill(DS_DLSData1)
                        Case 2
                            DS_DLSData2.Clear()
                            DA_DLSData.Fill(DS_DLSData2)
                        Case Else
                            DS_DLSData1.Clear()
                            DA_DLSData.Fill(DS_DLSData1)
                    End Select

                    OleDbConnection1.Close()

                    'signal lock alert if retries > 0
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text whether the failure is a lock.
                    ' Locks are retried. Any other error ends the loop at once.
                    If DBException(ex.Message.ToString) Then

                        'In Lock

                        'Overlock escape
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

                            'if overlocked ask
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then

                                AppendSB("No")

                                'Fail Call
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True

                            Else
                                AppendSB("Yes")
                            End If

                            'reset retry
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        ' After logging, the retry spins while DBLockedPause is True and then sets
                        ' it True again. Each retry therefore waits until DBLockedPause has been
                        ' cleared once more.
                        If DBLockedProceed Then

                            'Retry message
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            'increment retry count
                            DBLockedRetry = DBLockedRetry + 1

                            'hard code sleep
                            While DBLockedPause
                            End While
                            DBLockedPause = True

                        End If

                    Else
                        'Not locked, record error condition
                        AppendSB(Me.Name.ToString & ": LoadDLSDataDS")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Fail Call
                        DBLockedProceed = False
                        ' A non-lock error stops the loop without retrying. It is logged and
                        ' flagged but not rethrown, so the caller gets control back normally.
                        DBLocked = False
                        DBLockedFail = True

                    End If

                Finally
                    OleDbConnection1.Close()
                End Try

            Loop

            'reset DB Lock
            DBLocked = True
            ' After the loop, DBLocked, DBLockedPause and DBLockedRetry are reset so the next
            ' lock-retry routine starts armed. DBLockedFail keeps this call's result.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' This outer handler catches only failures outside the retry loop's own handling, such
            ' as one raised while prompting the user, and reports them with a message box.
            AppendSB(Me.Name.ToString & ": LoadDLSDataDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' This is the same exit bookkeeping as in the apply button, and it runs whether or not the
        ' load succeeded.
        XProcessCount = XProcessCount - 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            LDLSDDS_ClassXProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Writes pending DLS edits back through DA_DLSData, using the same lock-retry loop as the
    ''' loader. It does not use the nesting wrapper. Unlike the loader, every failure ends up
    ''' rethrown to the caller, including a No answer at the lock prompt.
    ''' </summary>
    Private Sub SaveDLSDataDS()

        'INHERIT GLOBAL WORK TIMEOUT

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked

                Try
                    ' Ending the current binding edit commits values still being typed into bound
                    ' controls. Without it, GetChanges would miss the last edit.
                    Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()
                    Dim tmpDSDLSData As New DS_DLSData
                    ' GetChanges returns Nothing when no row has changed. In that case the
                    ' database is never opened and the loop ends as a success.
                    tmpDSDLSData = DS_DLSData1.GetChanges()
                    If tmpDSDLSData IsNot Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Only the changed rows are sent to the adapter. They are merged back
                            ' so values the update set on them reach DS_DLSData1. AcceptChanges
                            ' then marks every row unchanged, so the same edits are not sent
                            ' again.
                            DA_DLSData.Update(tmpDSDLSData)
                            DS_DLSData1.Merge(tmpDSDLSData)
                            DS_DLSData1.AcceptChanges()
                        Catch ex As Exception
                            'Throw error
                            AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
                            ' This inner handler logs and rethrows, so that the loop's Catch below
                            ' can tell a lock, which is retried, from any other error, which is
                            ' rethrown again.
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    'signal lock alert if retries > 0
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) Then

                        'In Lock

                        'Overlock escape
                        If DBLockedRetry >= 5 Then
                            ' The retry count and the prompt work as in the loader. Here, however,
                            ' answering No rethrows the lock exception, so the caller learns that
                            ' nothing was saved.
                            AppendSB("Continue to Wait?")

                            'if overlocked ask
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then

                                AppendSB("No")

                                'Fail Call
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True

                                'hard error
                                Throw ex

                            Else
                                AppendSB("Yes")
                            End If

                            'reset retry
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then

                            'Retry message
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            'increment retry count
                            DBLockedRetry = DBLockedRetry + 1

                            'hard code sleep
                            While DBLockedPause
                            End While
                            DBLockedPause = True

                        End If

                    Else
                        'Not locked, record error condition
                        AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'Fail Call
                        DBLockedProceed = False
                        ' A non-lock error ends the loop and is rethrown. The outer Catch logs it
                        ' once more and rethrows it to the caller.
                        DBLocked = False
                        DBLockedFail = True

                        'hard error
                        Throw ex
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try

            Loop

            'reset DB Lock
            DBLocked = True
            ' The shared lock fields are reset only when the loop ends without an exception. A
            ' rethrown failure skips this reset.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            'Throw error
            AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

#End Region

End Class
