' Sends every queued vehicle record to the Alletix order web service, one record per request, and
' applies each response to the impound and lien data shown on this form. The click handler prompts
' for a password and builds an authorization object on either the production or the QA service
' proxy, chosen by TowAdminGlobal.UseTestAlletix. It then loads the tbl_DLSDATA rows whose status
' is 0 and loops over them in order: GetOrder builds the order, SendOrder returns an error code
' and a response document, ProcessDataFile takes that document, and the apply block saves lien,
' interested-party, owner and vehicle data before CompleteDLSSearch runs. Any send or parse
' failure ends the loop. A summary text file is then written and opened, and the queues are
' refreshed. The TowAdminGlobal flags (WorkingBit, XProcessCount, ProcessingPause, SplashPause,
' DLinkPassword) are shared with the rest of the program and are set and restored in pairs around
' each step.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Data.OleDb
Imports System.Text
Imports System.Xml
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    '*****************************************************************************************************************************************************
    '*****************************************************************************************************************************************************
    '********************************************************** DLS ALLETIX FUNCTIONS - NEW *************************************************************
    '*****************************************************************************************************************************************************
    '*****************************************************************************************************************************************************
    Private Sub NEWbtnProcessWS_Click(sender As System.Object, e As System.EventArgs) Handles NEWbtnProcessWS.Click

        ' WorkingBit and XProcessCount are raised on entry and lowered at the end, so a run
        ' entered while another is active shares one progress display. For example, a first click
        ' takes the count from 0 to 1 and starts MyP, while a second overlapping entry takes it
        ' from 1 to 2 and does not start it again.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        ' A ClassXProcessing is created on every entry, but Start is called only by the first one.
        ' Only the final exit sets it to Nothing.
        Dim MyP As New ClassXProcessing(10)
        ' The clamp to 1 covers a counter that had drifted below zero. For example, -1 becomes 0
        ' after the increment, which passes the test and is then reset to 1.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1

            MyP.Start()
        End If

        ' AppendSB adds lines to a shared status text. LogGSB is called after each error block and
        ' at the very end.
        TowAdminGlobal.AppendSB("Submit Information...")
        ' ErrorBit is not reset inside the loop, so it keeps the previous record's code until
        ' SendOrder or the Catch block assigns it. SubmissionCounter feeds the final "vehicles
        ' were successfully submitted" message.
        Dim IsAlleTixReady As Boolean, SendSuccessful As Boolean, SubmissionCounter As Integer = 0, ErrorBit As Integer

        'Set the password
        TowAdminGlobal.ProcessingPause = True
        ' The flag is cleared before the DLSPassword dialog is shown, so a value left by an
        ' earlier run does not carry into this one. ProcessingPause is raised around this modal
        ' dialog, as it is around every message box in this method. The check that follows reads
        ' TowAdminGlobal.DLinkPassword after the dialog closes.
        TowAdminGlobal.DLSChangePassword = False
        Dim aForm As New DLSPassword
        aForm.ShowDialog(Me)
        TowAdminGlobal.ProcessingPause = False

        ' An empty password skips all Alletix work and ends with the password prompt message
        ' below.
        If TowAdminGlobal.DLinkPassword = "" Then

            IsAlleTixReady = False
            TowAdminGlobal.AppendSB("Blank Password Entered")

        Else

            IsAlleTixReady = True

        End If

        ' SplashProgress moves to 70 of the maximum of 100 set at the start of the run.
        TowAdminGlobal.SplashProgress = 70

        If IsAlleTixReady Then
            'Update the authorizarion parameters

            TowAdminGlobal.AppendSB("Setting Authorization Parameters with Alletix...")

            ' TLS 1.1 and 1.2 are set on ServicePointManager before any proxy is created, and this
            ' setting applies process-wide to later web requests. Any exception while building the
            ' proxies lands in the Catch below, which leaves IsAlleTixReady False so the queue
            ' work is skipped.
            Try
                Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls11 Or Net.SecurityProtocolType.Tls12

                ' The two branches fill parallel proxy types in the same way, and later code
                ' chooses between them with the same UseTestAlletix test. The flag must therefore
                ' keep one value for the whole run, or GetOrder and SendOrder would read an
                ' authorization object that was never filled.
                If TowAdminGlobal.UseTestAlletix = False Then
                    TowAdminGlobal.DLXMLSearch = New TowAdmin.com.ellatro.AlletixOrderService.AlletixOrderServices
                    TowAdminGlobal.DLXMLAuthorization = New TowAdmin.com.ellatro.AlletixOrderService.Authorization
                    TowAdminGlobal.DLXMLAuthorization.AcctID = TowAdminGlobal.DLinkClientCode
                    ' The stored password is run through SecurityDecryptText three times, nested.
                    ' The result stays on the authorization object and is later passed to
                    ' SendOrder as its password argument. NewPassword is left empty.
                    TowAdminGlobal.DLXMLAuthorization.Password = TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.DLinkPassword)))
                    TowAdminGlobal.DLXMLAuthorization.UserID = TowAdminGlobal.DLinkUserName
                    TowAdminGlobal.DLXMLAuthorization.NewPassword = ""
                    TowAdminGlobal.DLXMLSearch.AuthorizationValue = TowAdminGlobal.DLXMLAuthorization
                Else
                    'QA Calls
                    TowAdminGlobal.DLXMLSearchQA = New TowAdmin.com.ellatro.AlletixOrderServiceQA.AlletixOrderServices
                    TowAdminGlobal.DLXMLAuthorizationQA = New TowAdmin.com.ellatro.AlletixOrderServiceQA.Authorization
                    TowAdminGlobal.DLXMLAuthorizationQA.AcctID = TowAdminGlobal.DLinkClientCode
                    TowAdminGlobal.DLXMLAuthorizationQA.Password = TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.SecurityDecryptText(TowAdminGlobal.DLinkPassword)))
                    TowAdminGlobal.DLXMLAuthorizationQA.UserID = TowAdminGlobal.DLinkUserName
                    TowAdminGlobal.DLXMLAuthorizationQA.NewPassword = ""
                    TowAdminGlobal.DLXMLSearchQA.AuthorizationValue = TowAdminGlobal.DLXMLAuthorizationQA
                End If

                IsAlleTixReady = True


            Catch ex As Exception

                ' Both the exception message and the stack trace are written to the status text
                ' before the user sees the message box.
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": New Submit (1)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()

                IsAlleTixReady = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The Alletix commands could not be initialized. Please check to ensure the Alletix installation package has been installed." & vbNewLine & vbNewLine & _
                       ex.Message, MsgBoxStyle.OkOnly, "Files Not Initialized")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.AppendSB("Failed to initialize session commands")
                ' After DisableButtons, control falls through to the end of the method, where the
                ' password is cleared and the process counter is lowered.
                DisableButtons()
            End Try

            ' This value is reached whether or not initialization succeeded. The queue block below
            ' resets the progress bar with its own scale.
            TowAdminGlobal.SplashProgress = 95

            If IsAlleTixReady Then
                TowAdminGlobal.AppendSB("Preparing Queue for Transmit...")
                '******************************************************
                'Next we need to get the DLSData dataset ready to process
                DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, " & _
                "DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA " & _
                "WHERE DLSDATA_STATUS = 0"
                ' The SELECT above only sets the text that LoadDLSDataDS runs, so only rows with
                ' DLSDATA_STATUS = 0 are loaded. The record count comes from the form's
                ' BindingContext currency manager over DS_DLSData1's tbl_DLSDATA.
                LoadDLSDataDS(1)
                Dim DLSDataCount As Integer = 0, DLSMaxCount As Integer = BindingContext.Item(DS_DLSData1, "tbl_DLSDATA").Count
                TowAdminGlobal.AppendSB(DLSMaxCount.ToString & " vehicles ready to send to Alletix")
                TowAdminGlobal.SplashProgress = 1
                ' The bar is rescaled to the record count plus 2, and each pass of the loop adds
                ' 1. For 3 records the maximum is 5, and the bar ends at 4 if all three are tried.
                TowAdminGlobal.SplashProgressMax = DLSMaxCount + 2

                ' oSB_ReportStream collects the whole run's summary and is written to a file after
                ' the loop. othinSB collects one record's alert text and is emptied after each
                ' apply.
                Dim oSB_ReportStream As New Text.StringBuilder
                Dim othinSB As New Text.StringBuilder
                Dim DMVReportPath As String = ""

                oSB_ReportStream.Remove(0, oSB_ReportStream.Length)
                ' The summary header has three lines: a title, the generation time, and "<n> DMV
                ' Records Found, Processing List...", followed by a blank line. Each record then
                ' adds one line.
                oSB_ReportStream.Insert(0, "DMV Summary Report")
                oSB_ReportStream.Append(ControlChars.CrLf)
                oSB_ReportStream.Append("Report Generated on " & Now.ToString)
                oSB_ReportStream.Append(ControlChars.CrLf)
                oSB_ReportStream.Append(DLSMaxCount.ToString & " DMV Records Found, Processing List...")
                oSB_ReportStream.Append(ControlChars.CrLf)
                oSB_ReportStream.Append(ControlChars.CrLf)

                ' oXMLDoc carries SendOrder's response into ProcessDataFile. It is recreated at
                ' the start of each pass and set back to Nothing at the end.
                Dim oXMLDoc As XmlDocument = Nothing
                ' Every failure path sets DLSDataCount to DLSMaxCount, and the increment at the
                ' bottom then pushes it past the limit, so the loop ends after that record. For
                ' example, with 3 records and a failure on index 1, the count becomes 3, then 4,
                ' and the loop exits without trying index 2.
                While DLSDataCount < DLSMaxCount

                    TowAdminGlobal.AppendSB("Sending " & (DLSDataCount + 1).ToString & " of " & DLSMaxCount.ToString & "...")

                    ' VehicleInvoiceNumber starts as "0", so the error message below shows 0 if
                    ' the row itself cannot be read. aDL_Order is passed to GetOrder, which fills
                    ' it from the row's VIN, license, plate type and invoice.
                    Dim aDL_Orders As New DL_Orders, aDL_Order As New DL_Orders.DL_OrdersDL_Order, VehicleInvoiceNumber As String = 0.ToString
                    Try
                        ' Reading the invoice inside the Try means a bad row index or null value
                        ' is reported as a submit error for this record.
                        VehicleInvoiceNumber = DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString
                        oXMLDoc = New XmlDocument

                        ' The two calls differ only in which authorization object supplies AcctID
                        ' and UserID.
                        If TowAdminGlobal.UseTestAlletix = False Then
                            'Call the getOrder command
                            GetOrder(TowAdminGlobal.DLXMLAuthorization.AcctID, TowAdminGlobal.DLXMLAuthorization.UserID, aDL_Order, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_VIN.ToString, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_LICENSE, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_PLATETYPE, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString)
                        Else
                            GetOrder(TowAdminGlobal.DLXMLAuthorizationQA.AcctID, TowAdminGlobal.DLXMLAuthorizationQA.UserID, aDL_Order, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_VIN.ToString, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_LICENSE, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_PLATETYPE, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString)
                        End If
                        '******************************************************

                        ReDim aDL_Orders.DL_Order(0)
                        ' Each submission wraps exactly one order in a one-element DL_Order array.
                        aDL_Orders.DL_Order(0) = aDL_Order

                        ' SendOrder's integer result decides the outcome: 0 is treated as success
                        ' by the test below, and anything else stops the run. The same XmlDocument
                        ' is then handed to ProcessDataFile.
                        If TowAdminGlobal.UseTestAlletix = False Then
                            ErrorBit = SendOrder(TowAdminGlobal.DLXMLAuthorization.AcctID, TowAdminGlobal.DLXMLAuthorization.UserID, TowAdminGlobal.DLXMLAuthorization.Password, "", aDL_Orders, oXMLDoc)
                        Else
                            ErrorBit = SendOrder(TowAdminGlobal.DLXMLAuthorizationQA.AcctID, TowAdminGlobal.DLXMLAuthorizationQA.UserID, TowAdminGlobal.DLXMLAuthorizationQA.Password, "", aDL_Orders, oXMLDoc)
                        End If
                    Catch ex As Exception

                        SendSuccessful = False
                        ' If the exception came before SendOrder returned a nonzero code, ErrorBit
                        ' is forced to -1. This stops a 0 left by the previous record from
                        ' counting this one as sent.
                        If ErrorBit = 0 Then ErrorBit = -1
                        TowAdminGlobal.AppendSB("Apply ALL Button Error (1):")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.ProcessingPause = True
                        ' SplashPause is raised along with ProcessingPause while this message box
                        ' is open, and both are lowered in reverse order afterwards.
                        TowAdminGlobal.SplashPause = True

                        MsgBox("An error has been detected while trying to submit Invoice " & VehicleInvoiceNumber & vbNewLine & vbNewLine & _
                               ex.Message, MsgBoxStyle.OkOnly, "Apply All Information Error")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False

                    End Try

                    ' Only a code of 0 keeps the loop going. Any other value, including the -1 set
                    ' above, ends the run after this record.
                    If ErrorBit = 0 Then
                        TowAdminGlobal.AppendSB("Response received for " & (DLSDataCount + 1).ToString & " of " & DLSMaxCount.ToString)
                        SendSuccessful = True
                    Else
                        SendSuccessful = False
                        DLSDataCount = DLSMaxCount
                    End If

                    If SendSuccessful Then

                        ' The line number shown is the 1-based position in the queue. For example,
                        ' the second record starts with "2, Search ID ..." followed by its invoice
                        ' and the VIN on file.
                        oSB_ReportStream.Append((DLSDataCount + 1) & ", Search ID " & DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_SEARCHID & ", Invoice # " & DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE & ", VIN on File: " & DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_VIN)
                        ' ProcessDataFile receives the row index and the response. A False result
                        ' skips the whole apply and ends the run.
                        If ProcessDataFile(DLSDataCount, oXMLDoc) Then

                            Try
                                ' The fee is updated first, before the lien row for this invoice
                                ' is loaded.
                                UpdateLienFee(DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString, 70, 1, False)

                                ' Single quotes in the invoice are doubled so the value stays
                                ' inside the SQL literal. For example, O'B becomes O''B.
                                DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_CA & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = '" & Replace(DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString, "'", "''") & "'"
                                DS_tbl_LIEN_CA1.Clear()

                                ' The connection is opened only for this Fill. The Finally below
                                ' closes it again if Fill throws, and closing an already closed
                                ' OleDbConnection does not raise an error.
                                OleDbConnection1.Open()
                                DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                                OleDbConnection1.Close()

                                ' This block reads SALVAGE_VALUE from the first impound row in
                                ' DS_IMP_Information1. For a value below 4000 with no lien row,
                                ' the row added carries Now in its fifth and sixth arguments; with
                                ' an existing row, only CA_INF1126_PRINT is stamped, and then
                                ' SaveLienCADS writes it. A value of exactly 4000 skips this whole
                                ' block.
                                If DS_IMP_Information1.tbl_IMPOUNDS(0).SALVAGE_VALUE < 4000 Then
                                    If BindingContext.Item(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").Count <= 0 Then
                                        If DS_IMP_Information1.tbl_IMPOUNDS(0).SALVAGE_VALUE > 4000 Then
                                            DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE, 0, TowAdminGlobal.NullDate, False, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate)
                                        Else

                                            DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate, False, Now, Now, DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE, 0, TowAdminGlobal.NullDate, False, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate)
                                        End If
                                    Else
                                        If DS_IMP_Information1.tbl_IMPOUNDS(0).SALVAGE_VALUE > 4000 Then
                                            'do nothing
                                        Else
                                            DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now
                                        End If
                                    End If
                                    SaveLienCADS(DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE)
                                End If
                            Catch ex As Exception
                                ' A failure here does not stop the record: the message says the
                                ' send succeeded, and the apply block below still runs.
                                TowAdminGlobal.AppendSB("Invoice # " & DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString & "was sent to Alletix, but the Tow Administrator was unable to update the Lien Processing Status for this invoice.")
                                TowAdminGlobal.AppendSB(Me.Name.ToString & ": New Submit (3)")
                                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                TowAdminGlobal.LogGSB()
                                TowAdminGlobal.ProcessingPause = True
                                MsgBox("Invoice # " & DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString & "was sent to Alletix, but the Tow Administrator was unable to update the Lien Processing Status for this invoice.", MsgBoxStyle.OkOnly, "Unable to Update Lien Status")
                                TowAdminGlobal.ProcessingPause = False
                            Finally
                                ' The Finally guarantees the connection is closed before the apply
                                ' block opens it again.
                                OleDbConnection1.Close()
                            End Try


                            'Process the data file here

                            DETchkIPInfo.Checked = True
                            ' These six options are forced on before every apply, so the
                            ' interested-party, LO, RO, additional-info and vehicle sections below
                            ' all run. The stop, no-record, salvage, suspended, non-rep and TIP
                            ' boxes are not set here; they are read as they stand.
                            DETchkLOInfo.Checked = True
                            DETchkROInfo.Checked = True
                            DETchkSaveAddlVehicleInfo.Checked = True
                            DETchkSaveSubReports.Checked = True
                            DETchkVehicleInfo.Checked = True

                            TowAdminGlobal.AppendSB("Apply Information: " & (DLSDataCount + 1) & " of " & DLSMaxCount)

                            ' An exception anywhere in this block is reported using
                            ' PENlvwToProcess at the same index as the data row, so that list must
                            ' hold the same rows in the same order. After the report the loop
                            ' still continues with the next record.
                            Try 'Apply ALL
                                '*******************************************************
                                '*Save Interested Parties
                                '*Save LO Information
                                '*Save RO Information
                                '*Save Addl Vehicle Info
                                '*Save Information
                                '*Calculate LIEN_CA Information
                                '*Calculate/Create CA Data
                                '*Update Lien Processing Queue
                                '*Change Fee
                                '*Save R/E Information
                                Dim strAddtlVehicleInfo As String = "", bolAVISave As Boolean = False

                                TowAdminGlobal.AppendSB("Preparing Database...")

                                '******************************************************************************************************************************************
                                DS_IMP_Information1.tbl_IMPOUNDS(0).BeginEdit()

                                '******************************************************************************************************************************************
                                'Handle Interested Parties Data
                                OleDbSelectCommand4.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP FROM tbl_INTERESTED_PARTIES WHERE IP_ID = -1"

                                ' The query with IP_ID = -1 loads DS_IP1 with the table's columns
                                ' and, unless some row has that ID, no rows, so every row added
                                ' below is new. Errors in these three loads are logged, and the
                                ' apply carries on.
                                Try
                                    DS_IP1.Clear()
                                    OleDbConnection1.Open()
                                    DA_IP.Fill(DS_IP1)
                                Catch ex As Exception
                                    TowAdminGlobal.AppendSB("DETbtnApply DB Error: (1)")
                                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                    TowAdminGlobal.LogGSB()
                                Finally
                                    OleDbConnection1.Close()
                                End Try

                                'Handle Linked File Data
                                OleDbSelectCommand5.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_ID = -1"

                                ' Linked files are loaded with the same empty-result pattern and
                                ' error handling.
                                Try
                                    DS_Linked_Files1.Clear()
                                    OleDbConnection1.Open()
                                    DA_Linked_Files.Fill(DS_Linked_Files1)
                                Catch ex As Exception
                                    TowAdminGlobal.AppendSB("DETbtnApply DB Error: (2)")
                                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                    TowAdminGlobal.LogGSB()
                                Finally
                                    OleDbConnection1.Close()
                                End Try

                                'Handle Lien Data
                                OleDbSelectCommand6.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_CA & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = '" & Replace(DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString, "'", "''") & "'"

                                ' DS_tbl_LIEN_CA1 is cleared and refilled here, so the diagnostics
                                ' below see the lien row as it stands after the save above. The
                                ' refill is keyed on the impound's INVOICE_NUMBER.
                                Try
                                    DS_tbl_LIEN_CA1.Clear()
                                    OleDbConnection1.Open()
                                    DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                                Catch ex As Exception
                                    TowAdminGlobal.AppendSB("DETbtnApply DB Error: (3)")
                                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                    TowAdminGlobal.LogGSB()
                                Finally
                                    OleDbConnection1.Close()
                                End Try

                                '******************************************************************************************************************************************
                                TowAdminGlobal.AppendSB("Database Prepared.")

                                If DETchkIPInfo.Checked = True Then
                                    TowAdminGlobal.AppendSB("Writing Interested Parties...")

                                    Dim IP_Address As String = "", IP_City As String = "", IP_Name As String = "", IP_Notes As String = "", IP_State As String = "", IP_Phone As String = ""

                                    ' Columns 0 to 4 of each list row are used as name, address,
                                    ' city, phone-or-state, and notes, and blank text becomes
                                    ' "N/A". In column 3, numeric text is kept as the phone and
                                    ' passed to UpdateState with IP_State. Other text becomes the
                                    ' state with the phone set to ".". An empty cell sets both to
                                    ' ".". For example, "CA" gives phone "." and state "CA".
                                    For ROWIPCount As Integer = 0 To DETlvwIP.Items.Count - 1

                                        'IP Address
                                        If DETlvwIP.Items(ROWIPCount).SubItems(1).Text.ToString = "" Then
                                            IP_Address = "N/A"
                                        Else
                                            IP_Address = DETlvwIP.Items(ROWIPCount).SubItems(1).Text.ToString
                                        End If

                                        'IP City
                                        If DETlvwIP.Items(ROWIPCount).SubItems(2).Text.ToString = "" Then
                                            IP_City = "N/A"
                                        Else
                                            IP_City = DETlvwIP.Items(ROWIPCount).SubItems(2).Text.ToString
                                        End If

                                        'IP Name
                                        If DETlvwIP.Items(ROWIPCount).SubItems(0).Text.ToString = "" Then
                                            IP_Name = "N/A"
                                        Else
                                            IP_Name = DETlvwIP.Items(ROWIPCount).SubItems(0).Text.ToString
                                        End If

                                        'IP Notes
                                        If DETlvwIP.Items(ROWIPCount).SubItems(4).Text.ToString = "" Then
                                            IP_Notes = "N/A"
                                        Else
                                            IP_Notes = DETlvwIP.Items(ROWIPCount).SubItems(4).Text.ToString
                                        End If

                                        'IP Phone - this must be extracted from the phone field
                                        If DETlvwIP.Items(ROWIPCount).SubItems(3).Text.ToString <> "" Then
                                            'This might me a phone number...
                                            If IsNumeric(DETlvwIP.Items(ROWIPCount).SubItems(3).Text) Then
                                                IP_Phone = DETlvwIP.Items(ROWIPCount).SubItems(3).Text.ToString
                                                TowAdminGlobal_Alt.UpdateState(IP_State, IP_Phone, False)
                                            Else
                                                IP_Phone = "."
                                                IP_State = DETlvwIP.Items(ROWIPCount).SubItems(3).Text.ToString
                                            End If
                                        Else
                                            IP_Phone = "."
                                            IP_State = "."
                                        End If

                                        ' Every added row carries the invoice shown in
                                        ' DETlblDataInvoiceNumber and the type "IMPOUND".
                                        DS_IP1.tbl_INTERESTED_PARTIES.Addtbl_INTERESTED_PARTIESRow(IP_Address, IP_City, DETlblDataInvoiceNumber.Text, IP_Name, IP_Notes, ".", IP_State, "IMPOUND", IP_Phone)
                                    Next

                                    TowAdminGlobal.AppendSB("Done.")

                                End If

                                ' Each LO field is overwritten only when its box has text, so a
                                ' blank box keeps the value already stored. A non-empty zip is
                                ' also passed to UpdateState together with LO_STATE.
                                If DETchkLOInfo.Checked = True Then
                                    TowAdminGlobal.AppendSB("Writing LO Information...")
                                    If DETtxtDataLOCity.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_CITY = DETtxtDataLOCity.Text
                                    If DETtxtDataLOLine2.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_ADDRESS = DETtxtDataLOLine2.Text
                                    If DETtxtDataLOName.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).LO_NAME = DETtxtDataLOName.Text
                                    If DETtxtDataLOZip.Text <> "" Then
                                        DS_IMP_Information1.tbl_IMPOUNDS(0).LO_ZIP = DETtxtDataLOZip.Text
                                        TowAdminGlobal_Alt.UpdateState(DS_IMP_Information1.tbl_IMPOUNDS(0).LO_STATE, DETtxtDataLOZip.Text, False)
                                    End If
                                    TowAdminGlobal.AppendSB("Done.")
                                End If

                                If DETchkROInfo.Checked = True Then
                                    TowAdminGlobal.AppendSB("Writing RO Information...")
                                    If DETtxtDataROCity.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).RO_CITY = DETtxtDataROCity.Text
                                    If DETtxtDataROLine2.Text <> "" Then
                                        Dim strAddress As New StringBuilder
                                        strAddress.Insert(0, DETtxtDataROLine2.Text)
                                        If DETtxtDataROLine3.Text <> "" Then
                                            strAddress.Append(" ")
                                            strAddress.Append(DETtxtDataROLine3.Text)
                                        End If
                                        If DETtxtDataROLine4.Text <> "" Then
                                            strAddress.Append(" ")
                                            strAddress.Append(DETtxtDataROLine4.Text)
                                        End If
                                        If DETtxtDataROLine5.Text <> "" Then
                                            strAddress.Append(" ")
                                            strAddress.Append(DETtxtDataROLine5.Text)
                                        End If
                                        DS_IMP_Information1.tbl_IMPOUNDS(0).RO_ADDRESS = strAddress.ToString
                                    End If
                                    If DETtxtDataROName.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).RO_NAME = DETtxtDataROName.Text
                                    If DETtxtDataROZip.Text <> "" Then
                                        DS_IMP_Information1.tbl_IMPOUNDS(0).RO_ZIP = DETtxtDataROZip.Text
                                        TowAdminGlobal_Alt.UpdateState(DS_IMP_Information1.tbl_IMPOUNDS(0).RO_STATE, DETtxtDataROZip.Text, False)
                                    End If
                                    TowAdminGlobal.AppendSB("Done.")
                                End If

                                ' The additional text is held in strAddtlVehicleInfo and saved as
                                ' a DMV report further down, but only when it is not empty.
                                If DETchkSaveAddlVehicleInfo.Checked = True Then
                                    TowAdminGlobal.AppendSB("Writing Additional Vehicle Information...")
                                    strAddtlVehicleInfo = DETtxtAdditionalInfo.Text
                                    bolAVISave = True
                                    TowAdminGlobal.AppendSB("Done.")
                                End If

                                ' The combined year/model box is split by IsNumeric. "1998" goes
                                ' to VEHICLE_YEAR, while "CIVIC" or "1998 CIVIC" goes to
                                ' VEHICLE_MODEL.
                                If DETchkVehicleInfo.Checked = True Then
                                    TowAdminGlobal.AppendSB("Writing Vehicle Information...")

                                    If DETtxtDataBody.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_BODY = DETtxtDataBody.Text
                                    If DETtxtDataEIN.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER = DETtxtDataEIN.Text
                                    If DETtxtDataLicensePlate.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER = DETtxtDataLicensePlate.Text
                                    If DETtxtDataMake.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE = DETtxtDataMake.Text
                                    If DETtxtDataVIN.Text <> "" Then DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN = DETtxtDataVIN.Text
                                    If DETtxtDataYearModel.Text <> "" Then
                                        If IsNumeric(DETtxtDataYearModel.Text) Then
                                            DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_YEAR = DETtxtDataYearModel.Text
                                        Else
                                            DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL = DETtxtDataYearModel.Text
                                        End If
                                    End If
                                    TowAdminGlobal.AppendSB("Done.")
                                End If

                                Dim strDMVStop As Boolean, strDMVNoRecord As Boolean
                                ' These two checkbox states are copied into Booleans so they can
                                ' be passed as lien row values below.
                                If DETchkDMVStop.Checked = True Then strDMVStop = True Else strDMVStop = False
                                If DETchkNoRecord.Checked = True Then strDMVNoRecord = True Else strDMVNoRecord = False

                                TowAdminGlobal.AppendSB("Begin LIEN_CA Diagnostics")
                                ' With no lien row, a new one is added carrying the no-record flag
                                ' as its fourth argument and the stop flag as its twenty-first.
                                ' Dates are null when salvage is over 4000; otherwise the fifth
                                ' and sixth arguments are Now. With an existing row, salvage of
                                ' 4000 or less stamps both the print and return dates, while 4001
                                ' leaves them unchanged. The stop and record flags are written
                                ' only when their box is checked, so an unchecked box never clears
                                ' an earlier True.
                                If BindingContext.Item(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").Count <= 0 Then
                                    TowAdminGlobal.AppendSB("Count = 0")
                                    If DS_IMP_Information1.tbl_IMPOUNDS(0).SALVAGE_VALUE > 4000 Then
                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate, strDMVNoRecord, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER, 0, TowAdminGlobal.NullDate, False, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, strDMVStop, TowAdminGlobal.NullDate)
                                    Else

                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(TowAdminGlobal.NullDate, False, TowAdminGlobal.NullDate, strDMVNoRecord, Now(), Now(), DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER, 0, TowAdminGlobal.NullDate, False, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, False, False, TowAdminGlobal.NullDate, TowAdminGlobal.NullDate, strDMVStop, TowAdminGlobal.NullDate)
                                    End If
                                Else
                                    TowAdminGlobal.AppendSB("Count > 0")
                                    If DS_IMP_Information1.tbl_IMPOUNDS(0).SALVAGE_VALUE > 4000 Then
                                        'do nothing
                                    Else
                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_PRINT = Now()
                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_INF1126_RETURN = Now()
                                    End If
                                    TowAdminGlobal.AppendSB("Print and Return Date Set")

                                    If DETchkDMVStop.Checked = True Then
                                        TowAdminGlobal.AppendSB("Stop = True")
                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_STOP = strDMVStop
                                    End If

                                    If DETchkNoRecord.Checked = True Then
                                        TowAdminGlobal.AppendSB("DMV Record = True")
                                        DS_tbl_LIEN_CA1.tbl_LIEN_CA(0).CA_DMV_RECORD = strDMVNoRecord
                                    End If

                                End If

                                TowAdminGlobal.AppendSB("Saving Lien Information...")
                                ' The lien data is saved under the invoice from the DLSDATA row
                                ' being processed.
                                SaveLienCADS(DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString)

                                '**************************************************************************************************************************************

                                If strAddtlVehicleInfo <> "" Then
                                    ' The returned path is kept in DMVReportPath so the report can
                                    ' be opened if an alert condition is found.
                                    DMVReportPath = SaveDMVReport(strAddtlVehicleInfo, DETlblDataInvoiceNumber.Text, DS_IMP_Information1.tbl_IMPOUNDS(0).IMPOUND_START)
                                End If


                                ' Each checked condition adds a marker to both the record's alert
                                ' text and its summary line, in a fixed order. For example, stop
                                ' plus salvage gives the summary ", *STOP DETECTED* , *SALVAGE
                                ' DETECTED* ".
                                If DETchkNoRecord.Checked = True Then
                                    othinSB.Append(" *NO DMV RECORD FOUND* ")
                                    oSB_ReportStream.Append(", *NO DMV RECORD FOUND* ")
                                End If

                                If DETchkDMVStop.Checked = True Then
                                    othinSB.Append(" *STOP DETECTED* ")
                                    oSB_ReportStream.Append(", *STOP DETECTED* ")
                                End If

                                If DETchkSalvage.Checked = True Then
                                    othinSB.Append(" *SALVAGE DETECTED* ")
                                    oSB_ReportStream.Append(", *SALVAGE DETECTED* ")
                                End If

                                If DETchkSuspended.Checked = True Then
                                    othinSB.Append(" *SUSPENSION DETECTED* ")
                                    oSB_ReportStream.Append(", *SUSPENSION DETECTED* ")
                                End If

                                If DETchkNonRep.Checked = True Then
                                    othinSB.Append(" *NON REP DETECTED* ")
                                    oSB_ReportStream.Append(", *NON REP DETECTED* ")
                                End If

                                If DETchkTIP.Checked = True Then
                                    othinSB.Append(" *TIP DETECTED* ")
                                    oSB_ReportStream.Append(", *TIP DETECTED* ")
                                End If

                                ' A non-empty alert text gets a header and is put in front of the
                                ' impound comments. Comments longer than 150 characters are first
                                ' saved as an attachment through SaveComments and then replaced by
                                ' the alerts and a note. For example, 200 characters of comments
                                ' are moved out, while 100 characters are kept below the alerts.
                                If othinSB.Length > 0 Then
                                    othinSB.Insert(0, "DMV RECORD ALERT CONDITION:" & ControlChars.CrLf)
                                    If DS_IMP_Information1.tbl_IMPOUNDS(0).COMMENTS.Length > 150 Then
                                        SaveComments(DS_IMP_Information1.tbl_IMPOUNDS(0).COMMENTS, DETlblDataInvoiceNumber.Text, DS_IMP_Information1.tbl_IMPOUNDS(0).IMPOUND_START)

                                        DS_IMP_Information1.tbl_IMPOUNDS(0).COMMENTS = othinSB.ToString & ControlChars.CrLf & ControlChars.CrLf & "NOTE: ORIGINAL COMMENTS STORED AS AN ATTACHMENT"
                                    Else
                                        DS_IMP_Information1.tbl_IMPOUNDS(0).COMMENTS = othinSB.ToString & ControlChars.CrLf & ControlChars.CrLf & DS_IMP_Information1.tbl_IMPOUNDS(0).COMMENTS
                                    End If

                                    Try
                                        ' The report is opened only when an alert condition was
                                        ' found. DMVReportPath is declared outside the loop, so if
                                        ' no report was saved for this record it still holds an
                                        ' earlier record's path, or is empty. An empty path makes
                                        ' OpenFileForViewing throw, which is handled below.
                                        OpenFileForViewing(DMVReportPath)
                                    Catch ex As Exception

                                        ' A failure to open the report is logged and shown, but it
                                        ' does not stop this record's save steps below.
                                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": OpenDMVReport")
                                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                        TowAdminGlobal.LogGSB()

                                        TowAdminGlobal.ProcessingPause = True
                                        TowAdminGlobal.SplashPause = True
                                        MsgBox("An error has been detected while trying to open the DMV Report for Search ID " & PENlvwToProcess.Items(DLSDataCount).SubItems(1).Text & " for Invoice " & PENlvwToProcess.Items(DLSDataCount).SubItems(2).Text.ToString & vbNewLine & vbNewLine & _
                                               ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "Open DMV Report Error")
                                        TowAdminGlobal.SplashPause = False
                                        TowAdminGlobal.ProcessingPause = False

                                    End Try
                                Else

                                    ' With no alert, the summary line ends with this marker and no
                                    ' report is opened.
                                    oSB_ReportStream.Append(", NO CONDITIONS FOUND")

                                End If

                                ' Emptying othinSB here makes sure the next record's alerts do not
                                ' include this record's markers.
                                othinSB.Remove(0, othinSB.Length)

                                ' The save runs before the form is cleared, because ClearDetails
                                ' removes the values it would read. CompleteDLSSearch runs last
                                ' and only when every earlier step of the apply succeeded.
                                TowAdminGlobal.AppendSB("Saving IPLFDS Information...")
                                'Save data into the database
                                SaveIMPIPLFDS()

                                '******************************************************************************************************************************************************************
                                'Clear all the boxes for the next person
                                ClearDetails()
                                CompleteDLSSearch(DS_DLSData1.tbl_DLSDATA(DLSDataCount).DLSDATA_INVOICE.ToString)
                                '******************************************************************************************************************************************************************

                                DETbtnApplyInfo.Enabled = False

                            Catch ex As Exception

                                ' The record is logged and the user is shown the error, and then
                                ' the loop moves on.
                                TowAdminGlobal.AppendSB("Apply ALL Button Error:")
                                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                                TowAdminGlobal.LogGSB()

                                TowAdminGlobal.ProcessingPause = True
                                TowAdminGlobal.SplashPause = True

                                MsgBox("An error has been detected while trying to parse Search ID " & PENlvwToProcess.Items(DLSDataCount).SubItems(1).Text & " for Invoice " & PENlvwToProcess.Items(DLSDataCount).SubItems(2).Text.ToString & vbNewLine & vbNewLine & _
                                       ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "Apply All Information Error")
                                TowAdminGlobal.SplashPause = False
                                TowAdminGlobal.ProcessingPause = False

                            End Try

                            ' SubmissionCounter counts every record whose response passed
                            ' ProcessDataFile, whether or not the apply block above finished.
                            IsAlleTixReady = True
                            TowAdminGlobal.AppendSB("Apply Complete (" & (DLSDataCount + 1) & " of " & DLSMaxCount & ")")
                            SubmissionCounter += 1
                        Else
                            ' A False result from ProcessDataFile clears the ready flag and ends
                            ' the loop after this record.
                            IsAlleTixReady = False
                            DLSDataCount = DLSMaxCount
                        End If

                        ' The line break closes this record's summary line, which began with its
                        ' queue position.
                        oSB_ReportStream.Append(ControlChars.CrLf)

                    Else
                        ' A failed send ends the loop, and the invoice is logged.
                        DLSDataCount = DLSMaxCount
                        TowAdminGlobal.AppendSB("Unable to send Invoice # " & VehicleInvoiceNumber & " to Alletix")
                    End If
                    ' The increment runs on every path, including after a forced end. Progress
                    ' moves one step per record tried.
                    DLSDataCount += 1
                    TowAdminGlobal.SplashProgress += 1
                    oXMLDoc = Nothing

                End While

                ' The DLSDATA dataset is saved once after the loop, covering all the records
                ' handled in this run.
                SaveDLSDataDS()

                'Save the DMVSummary

                Dim myDF As New Text.StringBuilder
                ' The file name is built from day, hour, minute and second only. For example, the
                ' 7th at 14:05:09 gives "07140509_SummaryReport.txt". Because the StreamWriter
                ' opens in append mode, a later run at the same day and time of another month adds
                ' to that file.
                Dim myDF_MyDT As Date = Now()
                myDF.Insert(0, Format(myDF_MyDT, "dd"))
                myDF.Append(Format(myDF_MyDT, "HH"))
                myDF.Append(Format(myDF_MyDT, "mm"))
                myDF.Append(Format(myDF_MyDT, "ss"))

                ' CheckInvoiceDir is called for the DMVSummary folder before the path under the
                ' DLS files location from TAFiles is built.
                TowAdminGlobal.CheckInvoiceDir("DLS", "DMVSummary")
                Dim mySummaryPath As String = TowAdminGlobal.TAFiles(True, "DLS", "", True) & "DMVSummary\" & myDF.ToString & "_SummaryReport.txt"
                Dim mySW As New IO.StreamWriter(mySummaryPath, True)

                mySW.Write(oSB_ReportStream.ToString)
                mySW.Close()

                ' The existence check decides between opening the report and telling the user that
                ' it could not be found.
                If System.IO.File.Exists(mySummaryPath) Then
                    Try
                        OpenFileForViewing(mySummaryPath)
                    Catch ex As Exception

                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": OpenSummaryReport")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("An error has been detected while opening the Summary Report: " & vbNewLine & vbNewLine & _
                               ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False

                    End Try
                Else
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("The Tow Administrator could not find the Summary Report.", MsgBoxStyle.OkOnly, "File Not Found")
                    TowAdminGlobal.ProcessingPause = False

                End If

                ' Queue refresh errors are caught and dropped, so the final count message is
                ' always shown.
                Try
                    FillUploadQueue()
                    FillPendingQueue()
                    FillResponseQueue()
                Catch ex As Exception

                End Try

                TowAdminGlobal.ProcessingPause = True
                ' The count reported is SubmissionCounter, so a run stopped early reports only the
                ' records reached before the stop.
                MsgBox(SubmissionCounter.ToString & " vehicles were successfully submitted to Alletix!")
                TowAdminGlobal.ProcessingPause = False
            End If
        Else
            ' This message is reached only on the empty-password path. A failed proxy setup takes
            ' the other branch and shows no message here.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Password is required to connect to Alletix.", MsgBoxStyle.OkOnly, "Invalid Password")
            TowAdminGlobal.ProcessingPause = False
        End If


        ' The password is cleared on every path once the run ends, so it does not remain in the
        ' shared global.
        TowAdminGlobal.DLinkPassword = ""
        TowAdminGlobal.AppendSB("Submit Complete")
        TowAdminGlobal.LogGSB()

        ' The decrement matches the increment made on entry. Only the exit that brings the count
        ' to 0 clears WorkingBit, drops MyP and calls GC.Collect; for example, a single run goes
        ' from 1 to 0.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            MyP = Nothing
            GC.Collect()
        End If

    End Sub

End Class
