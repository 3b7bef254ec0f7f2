' These routines are the search-queue part of the CA_DMV form. They turn a SOAP login fault into a
' logon action, prompting the user along the way. They also fill four list views from the shared
' DS_DLSData1 dataset. FillUploadQueue, FillPendingQueue and FillResponseQueue each rewrite the
' select command on DA_DLSData to pick one DLSDATA_STATUS value (0, 1 or 2), reload through
' LoadDLSDataDS(1), and copy every row into their list view. FillSearchList runs no query and
' lists whatever DS_DLSData1 already holds. Every user dialog here is bracketed by setting
' TowAdminGlobal.ProcessingPause and SplashPause to True and back to False.
Imports DLSClient
Imports System.Data.OleDb
Imports System.Xml
Imports TowAdmin.CrystalReports
Imports System.Net.Mail
Imports DLSClient.DLSServerHandlerSoapClient


Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a SOAP fault raised during login to LOGON_ACTION.FAIL or LOGON_ACTION.REDO. The numeric
    ''' error is also passed back through outError so the caller can inspect it. The only REDO path
    ''' is a 2500 or -2500 error code that the user chooses to retry; every other path returns FAIL
    ''' after showing a message.
    ''' </summary>
    Private Function HandleLoginSoapException(ByVal inException As System.Web.Services.Protocols.SoapException, ByRef inAcctID As String, ByRef inUserID As String, ByRef inPassword As String, ByRef inNewPassword As String, ByRef outError As Integer) As LOGON_ACTION

        Dim errorNum As Integer = 0
        Dim errorCode As String = ""
        Dim myError As ClassSoapErrorBuilder = New ClassSoapErrorBuilder
        ' buildError parses the fault's detail XML, returns a display message and fills errorCode
        ' by reference. That code is the string tested in the second check below, while ErrorNum
        ' drives the first check.
        Dim myErrorMessage As String = myError.buildError(inException.Detail.OuterXml, errorCode)


        errorNum = myError.ErrorNum
        outError = errorNum

        ' mRetries is a form-level counter and goes up once per handled fault, whatever the
        ' outcome.
        mRetries += 1

        ''1st check
        Select Case errorNum

            Case VALIDATE_ERROR.UNABLE_TO_GET_USER_INFO, VALIDATE_ERROR.USER_NOT_GOOD, VALIDATE_ERROR.COMPANY_NOT_GOOD, _
                 VALIDATE_ERROR.EXPIRED_PERMANENT, VALIDATE_ERROR.EXPIRED_TEMP, VALIDATE_ERROR.TOO_MANY_ATTEMPTS 'unable to get users info
                ' Both pause flags are raised before the modal box and cleared after it, so the
                ' paused state lasts only while the user has a dialog open.
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MessageBox.Show(myErrorMessage)
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.FAIL
            Case VALIDATE_ERROR.INVALID_USERID 'invalid user id
                Dim mymbshow As Boolean
                mymbshow = True
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MessageBox.Show(myErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.FAIL
            Case VALIDATE_ERROR.TEMP_PASSWORD 'temp password
                Dim mymbshow As Boolean
                mymbshow = True
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MessageBox.Show(myErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.FAIL
            Case VALIDATE_ERROR.PASSWORD_EXPIRING, VALIDATE_ERROR.PASSWORD_ALREADY_EXISTS 'password expiring or already exists
                Dim mymbshow As Boolean
                mymbshow = True
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MessageBox.Show(myErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.FAIL
        End Select

        ''2nd check
        '' every one else gets the standard error message
        If errorCode = "-2500" Or errorCode = "2500" Then
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            ' Retry is the only button that leads to REDO. The status line written through
            ' AppendSB records that the request is being resubmitted before the flags are cleared.
            If MessageBox.Show("Time out waiting for reports, the State may be down. The Tow Administrator can resubmit the request by selecting the 'Retry' button. Please contact Alletix if the error persists.", "Login Exception", MessageBoxButtons.RetryCancel) = DialogResult.Retry Then
                TowAdminGlobal.AppendSB("Time out waiting for reports. The State may be down. The Tow Administrator will resubmit the request. Please contact Alletix if the error persists.")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.REDO
            Else
                ' The flags are still True from the timeout prompt; they are set again and then
                ' cleared once the second box closes.
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MessageBox.Show(myError.ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Return LOGON_ACTION.FAIL
            End If
        Else
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MessageBox.Show(myError.ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.SplashPause = False
            Return LOGON_ACTION.FAIL
        End If

    End Function

    ''' <summary>
    ''' Turns the priority text into a search type and the plate type into a vehicle code.
    ''' "Live/Urgent Record Search" gives 6 and "Non-Urgent Record Search" gives 5. Any other text
    ''' leaves SearchType at 0.
    ''' </summary>
    Private Function SendSearch(ByRef parXMLDoc As XmlDocument, _
                                ByVal MyInvoiceNumber As String, _
                                ByVal SearchPriority As String, _
                                ByVal VehicleVIN As String, _
                                ByVal VehiclePlate As String, _
                                ByVal VehiclePlateType As String, _
                                ByRef ReturnSearchID As Integer) As Boolean

        Dim SearchType As Integer
        Dim myVehi As Integer

        Select Case SearchPriority
            Case "Live/Urgent Record Search"
                SearchType = 6
            Case "Non-Urgent Record Search"
                SearchType = 5
        End Select


        ' The plate-type test is case-insensitive only for the letter V, which gives 9. Anything
        ' else gives 8, including an empty string such as "" or "Z".
        If VehiclePlateType = "V" Or VehiclePlateType = "v" Then
            myVehi = 9
        Else
            myVehi = 8
        End If

    End Function


    Private Function DeleteSearch(ByVal MySearchID As Integer) As Boolean

        Try

        Catch eException As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": DeleteSearch")
            TowAdminGlobal.AppendSB("Message: " + eException.Message)
            TowAdminGlobal.AppendSB("Stack: " + eException.StackTrace)
            TowAdminGlobal.LogGSB()
            DeleteSearch = False
            TowAdminGlobal.ProcessingPause = True
            MsgBox("There was a error encountered while trying to retrieve vehicle information from Alletix:" + vbCrLf + vbCrLf _
                    + eException.Message, MsgBoxStyle.OkOnly, "Communication Error")
            TowAdminGlobal.ProcessingPause = False
        End Try

    End Function

    ''' <summary>
    ''' Lists every queued row with DLSDATA_STATUS 0 in NEWlvwQueueList. There are nine columns: row
    ''' id, invoice, priority, VIN, license, make, model, year and plate type. The search id and
    ''' dates are not shown at this stage.
    ''' </summary>
    Private Sub FillUploadQueue()

        ' All three queue fills select the same column list and differ only in this status value.
        ' A change to the column list should be made in all of them.
        DA_DLSData.SelectCommand.CommandText = _
            "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, " _
            & "DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, " _
            & "DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, " _
            & "DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE " _
            & "FROM tbl_DLSDATA " _
            & "WHERE DLSDATA_STATUS = 0"
        LoadDLSDataDS(1)

        Dim myNdx As Integer = 0
        ' The row count comes from the form's binding manager for tbl_DLSDATA, while the loop
        ' reads rows by position from the typed table. Both refer to the same table, so each index
        ' up to the count has a row.
        Dim mycount As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count
        ' The list is cleared first so that item index myNdx matches row index myNdx, which the
        ' SubItems calls below rely on.
        NEWlvwQueueList.Items.Clear()
        If mycount > 0 Then
            Do While myNdx < mycount
                ' Sub-items are appended in the order of the list view's columns. Reordering these
                ' lines moves values under different headers.
                NEWlvwQueueList.Items.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_ROWID.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_INVOICE.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PRIORITYTYPE.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_VIN.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_LICENSE.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MAKE.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MODEL.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_YEAR.ToString)
                NEWlvwQueueList.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PLATETYPE.ToString)
                myNdx += 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Lists rows with DLSDATA_STATUS 1 in PENlvwPending, adding the search id after the row id and
    ''' the upload date at the end.
    ''' </summary>
    Private Sub FillPendingQueue()

        DA_DLSData.SelectCommand.CommandText = _
            "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, " _
            & "DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, " _
            & "DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, " _
            & "DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE " _
            & "FROM tbl_DLSDATA " _
            & "WHERE DLSDATA_STATUS = 1"
        LoadDLSDataDS(1)

        Dim myNdx As Integer = 0
        Dim mycount As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count
        PENlvwPending.Items.Clear()
        If mycount > 0 Then
            Do While myNdx < mycount
                PENlvwPending.Items.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_ROWID.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_SEARCHID.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_INVOICE.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PRIORITYTYPE.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_VIN.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_LICENSE.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MAKE.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MODEL.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_YEAR.ToString)
                PENlvwPending.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PLATETYPE.ToString)
                ' The upload date is shown as a short date with no check for the 1/1/1901 value
                ' that FillSearchList turns into "NONE", so such rows display that date as is.
                PENlvwPending.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_UPLOAD, DateFormat.ShortDate))
                myNdx += 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Lists rows with DLSDATA_STATUS 2 in PENlvwToProcess. The columns match the pending list plus
    ''' a final download date.
    ''' </summary>
    Private Sub FillResponseQueue()
        DA_DLSData.SelectCommand.CommandText = _
            "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, " _
            & "DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, " _
            & "DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, " _
            & "DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE " _
            & "FROM tbl_DLSDATA " _
            & "WHERE DLSDATA_STATUS = 2"
        LoadDLSDataDS(1)

        Dim myNdx As Integer = 0
        Dim mycount As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count
        PENlvwToProcess.Items.Clear()
        If mycount > 0 Then
            Do While myNdx < mycount
                PENlvwToProcess.Items.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_ROWID.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_SEARCHID.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_INVOICE.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PRIORITYTYPE.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_VIN.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_LICENSE.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MAKE.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MODEL.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_YEAR.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PLATETYPE.ToString)
                PENlvwToProcess.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_UPLOAD, DateFormat.ShortDate))
                ' Upload comes before download here, matching the column order; both are formatted
                ' as short dates with no sentinel check.
                PENlvwToProcess.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_DOWNLOAD, DateFormat.ShortDate))
                myNdx += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Shows the current contents of DS_DLSData1 in FNDlvwSearchResults. It does not set a query or
    ''' reload, so the caller must fill the dataset first. Three date columns follow the same nine
    ''' fields that the pending list uses.
    ''' </summary>
    Private Sub FillSearchList()

        Dim myNdx As Integer = 0
        Dim mycount As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count
        Dim myDialog As MsgBoxResult
        Dim goAhead As Boolean

        ' Only results above 500 rows ask for confirmation. For example, 500 rows load straight
        ' away, while 501 rows show the prompt, and answering No leaves the list untouched, not
        ' even cleared.
        If mycount > 500 Then
            myDialog = MsgBox("This search will return " & mycount.ToString & " records and will time to load, do you wish to proceed?", _
                              MsgBoxStyle.YesNo, "Large Search Result")
            If myDialog = MsgBoxResult.Yes Then
                goAhead = True
            Else
                goAhead = False
            End If
        Else
            goAhead = True
        End If

        If goAhead Then
            ' The splash maximum is the row count plus 2, and progress starts at 1 and gains one
            ' per row. With 750 rows the maximum is 752 and progress ends at 751.
            TowAdminGlobal.SplashProgressMax = mycount + 2
            TowAdminGlobal.SplashProgress = 1
            FNDlvwSearchResults.Items.Clear()
            If mycount > 0 Then
                Do While myNdx < mycount

                    FNDlvwSearchResults.Items.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_ROWID.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_SEARCHID.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_INVOICE.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PRIORITYTYPE.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_VIN.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_LICENSE.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MAKE.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_MODEL.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_YEAR.ToString)
                    FNDlvwSearchResults.Items(myNdx).SubItems.Add(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_PLATETYPE.ToString)
                    ' A date equal to 1/1/1901 is shown as "NONE" rather than as a date. The same
                    ' test is repeated for the upload, download and processed columns, in that
                    ' column order.
                    If DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_UPLOAD = #1/1/1901# Then
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add("NONE")
                    Else
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_UPLOAD, DateFormat.ShortDate))
                    End If
                    If DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_DOWNLOAD = #1/1/1901# Then
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add("NONE")
                    Else
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_DOWNLOAD, DateFormat.ShortDate))
                    End If
                    If DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_PROCESSED = #1/1/1901# Then
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add("NONE")
                    Else
                        FNDlvwSearchResults.Items(myNdx).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(myNdx).DLSDATA_DATE_PROCESSED, DateFormat.ShortDate))
                    End If
                    myNdx += 1
                    ' Progress is advanced after the row's sub-items are added, so the splash
                    ' count reflects rows already shown.
                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                Loop
            End If
        End If

    End Sub


End Class
