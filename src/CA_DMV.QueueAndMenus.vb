' Queues vehicle search records into the tbl_DLSDATA table through an OleDb data adapter, and
' handles the form's menu commands: refreshing lists, opening the configuration dialog, testing
' connections, and writing the details text or a decrypted record file to disk so it can be
' viewed. Several handlers share one retry loop built on the DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause fields. Work runs inside that loop. An exception
' that DBException accepts counts as a retry and waits until DBLockedPause is cleared elsewhere,
' and after five retries the user is asked whether to keep waiting. ProcessingPause and
' SplashPause are set before each message box and cleared after it. The long-running handlers
' raise XProcessCount and WorkingBit, and they start a ClassXProcessing only when no other such
' operation is already active.
Imports System.Data.OleDb
Imports Telerik.WinControls
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a search type for one vehicle and, when allowed, adds one row and saves the pending
    ''' changes. MyProceed is ByRef, so the caller learns whether the row was accepted. A VIN that
    ''' is not blank always wins and gives type "V". Without one, a plate is required. A blank plate
    ''' type, or a type of ".", prompts the user to use "A", and any other type goes through
    ''' VerifyPlateType. Example: VIN ".", license "7ABC123", parType "" leads to the prompt, and
    ''' answering Yes stores type "A".
    ''' </summary>
    Private Sub AddToUploadQueue(ByRef MyProceed As Boolean, ByVal MyInvoice As String, ByVal MyLicense As String, ByVal MyMake As String, ByVal MyModel As String, _
                                 ByVal MyVIN As String, ByVal MyYear As String, ByVal MyPriority As String, ByVal parType As String)
        Try
            ' Resets the lock state for this call; the loop below ends only when DBLocked is set
            ' False, either after a pass with no exception or when retrying stops.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Stops a locked-database retry from adding the same row twice; later passes only
            ' resend the changes still pending in the dataset.
            Dim RowQueued As Boolean = False
            Do While DBLocked
                Try
                    Dim MyType As String = ""

                    ' An empty string and a single "." both count as no VIN; the license check
                    ' below uses the same two values.
                    Dim VINisZero As Boolean
                    If MyVIN = "" Then : VINisZero = True
                    Else
                        If MyVIN = "." Then : VINisZero = True
                        Else : VINisZero = False : End If
                    End If

                    Dim LicenseIsZero As Boolean
                    If MyLicense = "" Then : LicenseIsZero = True
                    Else
                        If MyLicense = "." Then : LicenseIsZero = True
                        Else : LicenseIsZero = False : End If
                    End If

                    ' This decision sits inside the retry loop, so its prompts run again on every
                    ' retry pass.
                    If Not VINisZero Then  'submit by VIN
                        MyType = "V"
                        MyProceed = True
                    Else
                        ' With neither a VIN nor a plate, no row is added and no exception is
                        ' raised, so the loop ends on the next pass check with MyProceed False.
                        If LicenseIsZero Then : MyProceed = False
                            ProcessingPause = True
                            MsgBox("Invoice " & MyInvoice & ": All vehicle search records require a VIN or License Plate number.", MsgBoxStyle.OkOnly, "Missing Information")
                            ProcessingPause = False
                        Else
                            If parType = "" Then
                                ProcessingPause = True
                                If MsgBox("You are submitting a search by License Plate number, however, you did not specify the plate Type. An incorrect Type will delay the vehicle search " & _
                                          "and will not return the proper vehicle record." & vbNewLine & vbNewLine & _
                                           "Do you wish to use the standard Type 'A' (Automotive)?", MsgBoxStyle.YesNo, "Search By Plate Number - Missing Type") = MsgBoxResult.Yes Then
                                    'FORCE is to 'A'
                                    MyType = "A"
                                    MyProceed = True
                                Else
                                    MyProceed = False
                                End If
                                ProcessingPause = False
                            Else
                                ' A type of "." gets the same prompt and outcome as a blank type.
                                If parType = "." Then
                                    ProcessingPause = True
                                    If MsgBox("You are submitting a search by License Plate number, however, you did not specify the plate Type. An incorrect Type will delay the vehicle search " & _
                                          "and will not return the proper vehicle record." & vbNewLine & vbNewLine & _
                                           "Do you wish to use the standard Type 'A' (Automotive)?", MsgBoxStyle.YesNo, "Search By Plate Number - Missing Type") = MsgBoxResult.Yes Then
                                        'FORCE is to 'A'
                                        MyType = "A"
                                        MyProceed = True
                                    Else
                                        MyProceed = False
                                    End If
                                    ProcessingPause = False
                                Else
                                    ' Only a type accepted by VerifyPlateType is stored; when it
                                    ' is rejected, MyProceed is False and nothing is queued.
                                    MyProceed = VerifyPlateType(parType)
                                    If MyProceed Then : MyType = parType : End If
                                End If
                            End If
                        End If
                    End If

                    If MyProceed Then
                        If Not RowQueued Then
                        ' Fills in the invoice, plate, make, model, VIN, year, priority and chosen
                        ' type, with zeros in the two numeric fields and one fixed date literal in
                        ' all three date fields.
                        DS_DLSData1.tbl_DLSDATA.Addtbl_DLSDATARow("\",
                                                                  MyInvoice,
                                                                  MyLicense,
                                                                  MyMake,
                                                                  MyModel,
                                                                  0,
                                                                  0,
                                                                  MyVIN,
                                                                  MyYear,
                                                                  #1/1/1901#,
                                                                  #1/1/1901#,
                                                                  #1/1/1901#,
                                                                  MyPriority,
                                                                  MyType)
                            RowQueued = True
                        End If
                        ' Commits any edit still open on the bound current row, so GetChanges
                        ' below includes it.
                        Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()

                        Dim updatingDS As New DS_DLSData
                        ' GetChanges returns only added, modified or deleted rows, or Nothing when
                        ' there are none, so the New instance created above is replaced straight
                        ' away.
                        updatingDS = CType(DS_DLSData1.GetChanges, DS_DLSData)
                        If Not updatingDS Is Nothing Then
                            Try
                                OleDbConnection1.Open()
                                ' Update runs the adapter's commands against the copy. Merging the
                                ' copy back and then calling AcceptChanges marks every row
                                ' unchanged, so the next call does not send them again.
                                Me.DA_DLSData.Update(updatingDS)
                                DS_DLSData1.Merge(updatingDS)
                                DS_DLSData1.AcceptChanges()
                            Catch eA As Exception
                                AppendSB(Me.Name.ToString & ": AddToUploadQueue (0)") : AppendSB("Message: " & eA.Message) : AppendSB("Stack: " & eA.StackTrace) : LogGSB()
                                ' Rethrows so the handler below can decide whether this was a
                                ' lock; Finally closes the connection on both paths.
                                Throw eA
                            Finally
                                OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then : AppendSB("Lock Resolved, Access Success") : End If
                    DBLocked = False
                Catch ea As Exception
                    ' DBException decides from the message text whether this is a lock. Any other
                    ' error is logged and ends the loop with DBLockedFail set.
                    If DBException(ea.Message.ToString) Then
                        ' Retries run with DBLockedRetry 0 to 4 and report "Retry 1 of 5" through
                        ' "Retry 5 of 5". The next failure asks the user. No stops the loop. Yes
                        ' sets the counter back to 0, which allows five more retries.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then : AppendSB("No") : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else : AppendSB("Yes") : End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits here until other code sets DBLockedPause False, then sets it
                            ' again so the next retry also waits.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": AddToUploadQueue (1)") : AppendSB("Message: " & ea.Message) : AppendSB("Stack: " & ea.StackTrace) : LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                End Try
            Loop
            ' Restores the lock fields to their starting values, ready for the next handler that
            ' uses the loop.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch eA As Exception
            AppendSB(Me.Name.ToString & ": AddToUploadQueue (3)") : AppendSB("Message: " & eA.Message) : AppendSB("Stack: " & eA.StackTrace) : LogGSB()
            ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eA.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    Private Sub AddToResponseQueue(ByVal MyFileName As String, ByVal MyInvoiceNumber As String, ByVal MyLicenseNumber As String, ByVal MyMake As String, ByVal MyModel As String, ByVal MySearchID As Integer, ByVal MyVIN As String, _
                                   ByVal MyYear As String, ByVal MyDownloadDate As Date, ByVal MyPriority As String, ByVal MyPlateType As String)
        Exit Sub
    End Sub
    Private Sub CA_DMV_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Clears the datasets through DS_Clear before the form closes, then forces a garbage
        ' collection.
        DS_Clear() : GC.Collect()
    End Sub
    Private Sub mnuLienNew_Click(sender As Object, e As System.EventArgs) Handles mnuLienNew.Click
    End Sub
    Private Sub mnuLienID_Click(sender As Object, e As System.EventArgs) Handles mnuLienID.Click
    End Sub

    Private Sub mnuRefreshUpload_Click(sender As System.Object, e As System.EventArgs) Handles mnuRefreshUpload.Click
        ' Reloads the list of rows not yet submitted; the item below uses Load_UnSubmitted_Plus3
        ' instead.
        Load_UnSubmitted()
    End Sub
    Private Sub mnuRefreshUploadPlus3_Click(sender As System.Object, e As System.EventArgs) Handles mnuRefreshUploadPlus3.Click
        Load_UnSubmitted_Plus3()
    End Sub
    Private Sub mnuRegisterSearchID_Click(sender As System.Object, e As System.EventArgs) Handles mnuRegisterSearchID.Click
    End Sub
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
    Private Sub mnuAlletixConfig_Click(sender As System.Object, e As System.EventArgs) Handles mnuAlletixConfig.Click
        ' SubFormLoading stays True while the dialog is open, so the text-changed handlers in this
        ' file leave AcceptButton alone.
        SubFormLoading = True
        Dim myDLS As New DLSConfig : myDLS.ShowDialog(Me)
        ' When DLSConfigReload is set after the first dialog closes, a new dialog is shown one
        ' more time. LoadVariables then reloads the settings in either case.
        If DLSConfigReload Then
            SubFormLoading = True
            Dim myDLS2 As New DLSConfig : myDLS2.ShowDialog(Me) : End If
        SubFormLoading = False
        LoadVariables()
    End Sub
    Private Sub mnuChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangePassword.Click
    End Sub

    ''' <summary>
    ''' Runs TestDLinkConnection inside the lock retry loop. myBucket starts False, so any path that
    ''' stops without a result reports "Test Failed".
    ''' </summary>
    Private Sub mnuDLinkLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDLinkLogin.Click
        Dim myBucket As Boolean
        ' XProcessCount counts active long-running operations. A ClassXProcessing is created every
        ' time, but only the first operation starts it, with the progress reset to 1 of 100.
        WorkingBit = True : XProcessCount += 1
        Dim oClassXProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then : XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : oClassXProcessing.Start() : End If

        AppendSB("Testing Alletix Connection...")

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The loop repeats this call only when DBException accepts the exception it
                    ' throws.
                    myBucket = TestDLinkConnection()
                    If DBLockedRetry > 0 Then : AppendSB("Lock Resolved, Access Success") : End If
                    DBLocked = False
                Catch eq As Exception
                    If DBException(eq.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then : AppendSB("No") : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else : AppendSB("Yes") : End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": DLinkLogin") : AppendSB("Message: " & eq.Message) : AppendSB("Stack: " & eq.StackTrace) : LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch eq As Exception
            AppendSB(Me.Name.ToString & ": mnuDLinkLogin") : AppendSB("Message: " & eq.Message) : AppendSB("Stack: " & eq.StackTrace) : LogGSB()
            ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eq.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
        End Try


        If myBucket Then : AppendSB("Test Complete")
        Else : AppendSB("Test Failed") : End If
        LogGSB()

        ' Each finished operation takes one from the count; only the last one clears WorkingBit
        ' and drops the processing object.
        XProcessCount -= 1 : If XProcessCount <= 0 Then : XProcessCount = 0 : WorkingBit = False : oClassXProcessing = Nothing : Call GC.Collect() : End If
    End Sub

    ''' <summary>
    ''' Checks internet access by asking the services object for its portal value; an empty result
    ''' is reported as no connection. It uses the same retry loop and counters as the connection
    ''' test.
    ''' </summary>
    Private Sub mnuTestInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestInternet.Click
        WorkingBit = True : XProcessCount += 1
        Dim oClassXProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then : XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : oClassXProcessing.Start() : End If

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    AppendSB("Verifying Internet Connection...")
                    Dim oAzure As New TowAdminGlobal_NoObfuscate.AzureServices
                    Dim myDLSUsername As String = oAzure.GetPortal()
                    ' This result is shown to the user only and is not stored; the trailing "Test
                    ' Complete" is logged whether or not the check passed.
                    If myDLSUsername = "" Then : ProcessingPause = True : MsgBox("The Internet connection could not be verified.", MsgBoxStyle.OkOnly, "Internet Connection not Detected") : ProcessingPause = False
                    Else : ProcessingPause = True : MsgBox("The Internet connection has been verified.", MsgBoxStyle.OkOnly, "Internet Connection Detected") : ProcessingPause = False : End If


                    If DBLockedRetry > 0 Then : AppendSB("Lock Resolved, Access Success") : End If
                    DBLocked = False
                Catch eq As Exception
                    If DBException(eq.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then : AppendSB("No") : DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else : AppendSB("Yes") : End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": TestInternet (2)") : AppendSB("Message: " & eq.Message) : AppendSB("Stack: " & eq.StackTrace) : LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch eq As Exception
            AppendSB(Me.Name.ToString & ": mnuTestInternet") : AppendSB("Message: " & eq.Message) : AppendSB("Stack: " & eq.StackTrace) : LogGSB()
            ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eq.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
        End Try

        AppendSB("Test Complete") : LogGSB()

        XProcessCount -= 1 : If XProcessCount <= 0 Then : XProcessCount = 0 : WorkingBit = False : oClassXProcessing = Nothing : Call GC.Collect() : End If
    End Sub
    Private Sub mnuDMVPrintoutRaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDMVPrintoutRaw.Click
        ' Replaces any earlier copy in the current directory with the text of
        ' DETtxtAdditionalInfo, then opens it through OpenFileForViewing.
        If System.IO.File.Exists(CurDir() & "\PrintDMVReport.txt") Then : System.IO.File.Delete(CurDir() & "\PrintDMVReport.txt") : End If
        Dim oWriteText As New System.IO.StreamWriter(CurDir() & "\PrintDMVReport.txt", False)
        oWriteText.Write(DETtxtAdditionalInfo.Text & vbCrLf) : oWriteText.Close()
        Dim mySource As String = CurDir() & "\PrintDMVReport.txt"
        ' Opening errors are logged and shown to the user; the not-found message appears only if
        ' the file is gone after being written.
        If System.IO.File.Exists(mySource) = True Then
            Try : OpenFileForViewing(mySource)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": DMVPrintoutRaw") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB()
                ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
            End Try
        Else : ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found") : ProcessingPause = False
        End If
    End Sub
    Private Sub mnuXMLOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuXMLOutput.Click
        ' Writes the decrypted record for the first selected search result to XMLOutput.xml in the
        ' current directory, then opens it for viewing.
        If System.IO.File.Exists(CurDir() & "\XMLOutput.xml") Then : System.IO.File.Delete(CurDir() & "\XMLOutput.xml") : End If
        Dim oWriteText As New System.IO.StreamWriter(CurDir() & "\XMLOutput.xml", False)

        Try
            ' Takes the item text as the DLS row ID, sub-item 1 as the search ID and sub-item 2 as
            ' the invoice. With no selection, or with text that is not numeric, this throws before
            ' anything is written.
            oWriteText.Write(ProcessDataFile_XML(CInt(FNDlvwSearchResults.SelectedItems(0).Text), CInt(FNDlvwSearchResults.SelectedItems(0).SubItems(1).Text), FNDlvwSearchResults.SelectedItems(0).SubItems(2).Text))
        Catch exW As Exception
            AppendSB(Me.Name.ToString & ": XMLOutput") : AppendSB("Message: " & exW.Message) : AppendSB("Stack: " & exW.StackTrace) : LogGSB()
            ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exW.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
            ' Finally still closes the writer before Exit Sub returns, so a failed call leaves an
            ' empty file behind.
            Exit Sub
        Finally
            oWriteText.Close()
        End Try
        Dim mySource As String = CurDir() & "\XMLOutput.xml"
        If System.IO.File.Exists(mySource) = True Then
            Try : OpenFileForViewing(mySource)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": XMLOutput") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB()
                ProcessingPause = True : SplashPause = True : MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False
            End Try
        Else : ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found") : ProcessingPause = False
        End If
    End Sub
    Private Sub NEWtxtInvoiceNumber_TextChanged(sender As System.Object, e As System.EventArgs) Handles NEWtxtInvoiceNumber.TextChanged
        ' While no sub-form is loading, typing an invoice number makes Enter trigger
        ' NEWbtnLoadInvoice; the search box below does the same for FNDbtnExecuteSearch.
        If Not SubFormLoading Then
            Me.AcceptButton = NEWbtnLoadInvoice
        End If
    End Sub

    Private Sub PENlvwToProcess_DoubleClick(sender As System.Object, e As System.EventArgs) Handles PENlvwToProcess.DoubleClick

    End Sub
    Private Sub NEWtxtSearchCriteria_TextChanged(sender As System.Object, e As System.EventArgs) Handles FNDtxtSearchCriteria.TextChanged
        If Not SubFormLoading Then
            Me.AcceptButton = FNDbtnExecuteSearch
        End If
    End Sub
    Private Sub NEWtxtVIN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NEWtxtVIN.TextChanged
        If Not SubFormLoading Then
            ' Only text longer than one character switches the type to "V", so a single "." leaves
            ' the type as it is, in line with AddToUploadQueue treating "." as no VIN.
            If Me.NEWtxtVIN.Text.Length > 1 Then
                Me.NEWtxtType.Text = "V"
            End If
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads the stored row and its invoice details into the form, then returns the decrypted
    ''' contents of the file named in that row. It returns an empty string and shows a message when
    ''' the row or the invoice data cannot be loaded.
    ''' </summary>
    Private Function ProcessDataFile_XML(ByVal DLSRowID As Integer, ByVal MySearchID As Integer, ByVal MyInvoice As String) As String
        Dim doLoadIMP As Boolean
        Dim myReturnValue As String
        Dim doLoadTwo As Boolean

        Dim doLoadIMPNA As Boolean = False
        Dim doLoadTowCoNA As Boolean = False

        doLoadTwo = False
        myReturnValue = ""

        ' Clears the details first, so a failed load does not leave the previous record on screen.
        Call ClearDetails()
        ' Points the shared adapter's select at the single row with this ID, so LoadDLSDataDS then
        ' fills the dataset with at most that row. DLSRowID is an Integer, so only digits are
        ' joined into the SQL.
        Me.DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, " & _
                                                  "DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, " & _
                                                  "DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE " & _
                                                  "FROM tbl_DLSDATA WHERE DLSDATA_ROWID = " & DLSRowID
        Call LoadDLSDataDS(1)

        doLoadIMP = LoadIMPInvoice(MyInvoice, doLoadIMPNA, True)
        ' The company lookup runs only when the invoice loaded and uses the first impound's
        ' COMPANY_NAME; doLoadIMP then holds the company result.
        If doLoadIMP Then : doLoadIMP = LoadTowCoInvoice(DS_IMP_Information1.tbl_IMPOUNDS(0).COMPANY_NAME.ToString, doLoadTowCoNA) : End If
        Dim TblDLSDATACheck As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count

        ' Needs exactly one bound row and both loads to have succeeded; zero rows, or any failed
        ' load, goes to the message branch.
        If (TblDLSDATACheck = 1) And (doLoadIMP = True) Then
            DMV_SearchID = MySearchID
            Me.DETbtnApplyInfo.Enabled = True
            Me.DETlblDataInvoiceNumber.Text = DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString

            ' Reads the whole file at the path stored in DLSDATA_FILENAMELOC and returns
            ' SecurityDecryptText of its contents.
            Dim myStream As New System.IO.StreamReader(DS_DLSData1.tbl_DLSDATA(0).DLSDATA_FILENAMELOC.ToString)
            Dim xml As New System.Xml.XmlDocument
            myReturnValue = SecurityDecryptText(myStream.ReadToEnd)
            myStream.Close()
        Else
            doLoadTwo = False
            ' Chooses the message from the two flags passed to the loaders: doLoadIMPNA False
            ' gives the invoice message, doLoadTowCoNA False gives the company message, and both
            ' True gives the unknown message.
            If doLoadIMPNA = False Then
                ProcessingPause = True : MsgBox("Unable to load Invoice " & MyInvoice & " for Search ID " & MySearchID, MsgBoxStyle.OkOnly, "Unable to Load Invoice Information") : ProcessingPause = False
            Else
                If doLoadTowCoNA = False Then
                    ProcessingPause = True : MsgBox("Unable to load Company information for Search ID " & MySearchID, MsgBoxStyle.OkOnly, "Unable to Load Company Information") : ProcessingPause = False
                Else
                    ProcessingPause = True : MsgBox("Unable to load unknown information for Search ID " & MySearchID, MsgBoxStyle.OkOnly, "Unable to Load Unknown Information") : ProcessingPause = False
                End If
            End If
            LogGSB()
        End If
        Return myReturnValue
    End Function

    Private Sub mnuAlletixTest_Click(sender As System.Object, e As System.EventArgs) Handles mnuAlletixTest.Click
        ' Toggles UseTestAlletix; the menu check always mirrors it.
        If Not UseTestAlletix Then
            UseTestAlletix = True
            Me.mnuAlletixTest.Checked = True
        Else
            UseTestAlletix = False
            Me.mnuAlletixTest.Checked = False
        End If
    End Sub

End Class
