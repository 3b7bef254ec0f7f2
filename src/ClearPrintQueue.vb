' Clears one print queue of impound records, chosen by ReportType. On load the form picks the
' query for the AVR, NOCAS or NOVI report in the SQL dialect named by SQL_DatabaseType, fills the
' impound dataset, and walks every row. For each row it sets the matching print label and, when
' SetDate is True, adds a dated row to the related print table and saves it at once through that
' table's own update pair and adapter. After the walk UpdateDataSet saves the impound rows, and
' the form closes itself whatever the outcome.
Imports System.Text
Public Partial Class ClearPrintQueue

    Private Sub ClearPrintQueue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tSB As New StringBuilder
        Dim tFillDataSetOK As Boolean

        tFillDataSetOK = True

        ' The connection string is set before any command runs, because the fill and all four
        ' adapter updates below open and close OleDbConnection1.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        tSB.Remove(0, tSB.Length)
        ' An unrecognised ReportType clears tFillDataSetOK, so nothing is queried or saved and the
        ' form simply closes.
        Select Case ReportType
            Case "CR_WA_AVR"
                'Get all impounded Units that have NOT Removed Vehicles Inventory = false and Have Printed AVR = False
                Select Case SQL_DatabaseType
                    ' Access syntax: Boolean columns are compared with TRUE and FALSE.
                    Case "MDE"
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, HOLD_TIME, " & _
                                                          "AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) " & _
                                                          "AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
                    ' SQL Server syntax: bit columns are compared with 1 and 0.
                    Case "SQL"
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, HOLD_TIME, " & _
                                                          "AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) " & _
                                                          "AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"
                    ' Any other database type falls back to the Access form of the query.
                    Case Else
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, HOLD_TIME, " & _
                                                          "AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) " & _
                                                          "AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)"
                End Select

            Case "CR_WA_NOCAS"
                'Get all impounded Units that have NOT Removed Vehicles Inventory = false and Have Printed NOCAS = False
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Only rows whose AVR_RETURNED lies between the fixed lower date and the ?
                        ' upper bound are picked, and a row with no AVR_RETURNED fails BETWEEN and
                        ' is skipped. Access delimits date literals with #, while SQL Server
                        ' quotes them.
                        tSB.Insert(0, "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY," & _
                                         " HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_NOCAS = FALSE) AND (HOLD_TIME >= 0) AND " & _
                                         "(AVR_RETURNED BETWEEN #01/02/1901# AND ?)")
                    Case "SQL"
                        tSB.Insert(0, "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY," & _
                                         " HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = 0) AND (PRINT_NOCAS = 0) AND (HOLD_TIME >= 0) AND " & _
                                         "(AVR_RETURNED BETWEEN '01/02/1901' AND ?)")
                    Case Else
                        tSB.Insert(0, "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY," & _
                                         " HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_NOCAS = FALSE) AND (HOLD_TIME >= 0) AND " & _
                                         "(AVR_RETURNED BETWEEN #01/02/1901# AND ?)")
                End Select
                ' Insert at position 0 of an empty builder gives the same text as Append.
                OleDbSelectCommand1.CommandText = tSB.ToString
                ' OLE DB binds ? markers by position, not by name, so this parameter fills the
                ' single upper bound. Now keeps the time of day, so a return stamped today at
                ' midnight is at or before it and qualifies.
                OleDbSelectCommand1.Parameters.Add("AVR_RETURNED_TO", System.Data.OleDb.OleDbType.Date).Value = Now

            Case "CR_WA_NOVI"
                'Get all impounded Units that have NOT Removed Vehicles Inventory = false and Have Printed NOI = False
                Select Case SQL_DatabaseType
                    Case "MDE"
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, " & _
                                                          "HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (PRINT_NOI = FALSE) AND (REMOVE_INVENTORY = FALSE) " & _
                                                          "AND (HOLD_TIME >= 0)"
                    Case "SQL"
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, " & _
                                                          "HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (PRINT_NOI = 0) AND (REMOVE_INVENTORY = 0) " & _
                                                          "AND (HOLD_TIME >= 0)"
                    Case Else
                        OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, ABANDONED, REMOVE_INVENTORY, " & _
                                                          "HOLD_TIME, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (PRINT_NOI = FALSE) AND (REMOVE_INVENTORY = FALSE) " & _
                                                          "AND (HOLD_TIME >= 0)"
                End Select
            Case Else
                tFillDataSetOK = False
        End Select
        ' tFillDataSetOK is reused here. It is cleared and set again only after Fill succeeds, so
        ' the row walk runs only on a loaded dataset.
        If tFillDataSetOK Then
            tFillDataSetOK = False

            Try
                OleDbConnection1.Open()
                OleDbDataAdapter1.Fill(DS_Clear_Print_Queue1)
                tFillDataSetOK = True

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Load")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' ProcessingPause and SplashPause are raised only while the message box is open
                ' and lowered once the user dismisses it.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Finally closes the connection whether Fill succeeded or threw, and Close on a
                ' connection that never opened does not throw.
                OleDbConnection1.Close()
            End Try

            If tFillDataSetOK Then
                Dim tRowTotal As Integer
                Dim tRowCnt As Integer = 0

                ' The walk moves the binding position row by row. The per-row calls read form
                ' labels such as lblInvoiceData while that row is current.
                Me.BindingContext(DS_Clear_Print_Queue1, "tbl_IMPOUNDS").Position = 0
                Me.BindingContext(DS_Clear_Print_Queue1, "tbl_IMPOUNDS").Position = tRowCnt
                ' With zero rows tRowTotal is 0, so the loop condition holds at once and no label
                ' or print row is touched.
                tRowTotal = Me.BindingContext(DS_Clear_Print_Queue1, "tbl_IMPOUNDS").Count
                Do Until tRowCnt = tRowTotal
                    ' Example: three NOCAS rows with SetDate True give three passes. Each pass
                    ' sets lblPrintNOCASData and adds and saves one custody print row, so three
                    ' print rows are written before the impound rows are saved.
                    Select Case ReportType
                        Case "CR_WA_AVR"
                            lblPrintAVRData.Text = "TRUE"
                            If SetDate = True Then
                                SetAVRPrintDate()
                            End If

                        Case "CR_WA_NOCAS"
                            lblPrintNOCASData.Text = "TRUE"
                            If SetDate = True Then
                                SetNOCASPrintDate()
                            End If

                        Case "CR_WA_NOVI"
                            lblPrintNOIData.Text = "TRUE"
                            If SetDate = True Then
                                SetNOIPrintDate()
                            End If
                    End Select
                    tRowCnt += 1
                    Me.BindingContext(DS_Clear_Print_Queue1, "tbl_IMPOUNDS").Position = tRowCnt
                Loop

                ' Impound changes are saved once, after the walk, rather than per row.
                ' UpdateDataSet has already logged any failure, so only the message box is shown
                ' here.
                Try
                    UpdateDataSet()
                Catch ex As Exception
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If

        ' The form closes on every path, including an unknown ReportType or a failed fill.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits any pending edit on the impound-notice print table, appends a new row, sets the NOI
    ''' invoice and date labels, and saves through UpdateNOI. If EndCurrentEdit or AddNew throws,
    ''' the error is logged and shown, but the labels are still set and UpdateNOI still runs.
    ''' UpdateNOI is called outside the Try, so an error it rethrows leaves the row walk in Load.
    ''' </summary>
    Private Sub SetNOIPrintDate()
        Try
            Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()
            Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").AddNew()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SetNOIPrintDate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        lblNOIInvoice.Text = lblInvoiceData.Text
        ' Now.Date drops the time of day: 14:35 on 03/07/2024 becomes midnight of 03/07/2024.
        lblNOIDate.Text = Now.Date

        UpdateNOI()

    End Sub

    ''' <summary>
    ''' Does the same for the custody print table: it commits, adds a row, sets the NOCAS invoice
    ''' and date labels, and saves through UpdateNOCAS, with the same error handling as
    ''' SetNOIPrintDate.
    ''' </summary>
    Private Sub SetNOCASPrintDate()

        Try
            Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()
            Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").AddNew()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SetNOCASPrintDate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        lblNOCASInvoice.Text = lblInvoiceData.Text
        lblNOCASDate.Text = Now.Date

        UpdateNOCAS()

    End Sub

    ''' <summary>
    ''' Does the same for the AVR print table and saves through UpdateAVR.
    ''' </summary>
    Private Sub SetAVRPrintDate()
        Try
            Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()
            Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").AddNew()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SetAVRPrintDate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        lblAVRInvoice.Text = lblInvoiceData.Text
        lblAVRDate.Text = Now.Date
        ' Unlike the other two notices, the AVR path also stamps the return label with today's
        ' date.
        lblAVRReturnData.Text = Now.Date

        UpdateAVR()

    End Sub

    ''' <summary>
    ''' Commits the current edit and takes only the added, changed or deleted rows with GetChanges.
    ''' It writes them through UpdateDataSource, then merges them back and accepts all changes so
    ''' the same rows are not sent again. GetChanges returns Nothing when no row changed, and then
    ''' nothing is written. Errors are logged and rethrown to the caller.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim ChangedRecords As New DS_Clear_Print_Queue

        Me.BindingContext(DS_Clear_Print_Queue1, "tbl_IMPOUNDS").EndCurrentEdit()

        ChangedRecords = DS_Clear_Print_Queue1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSource(ChangedRecords)

                ' Merge the changed rows into the destination dataset.
                DS_Clear_Print_Queue1.Merge(ChangedRecords)
                ' AcceptChanges marks every row Unchanged. It runs only after the write succeeded,
                ' so a failed write leaves the rows pending for a later GetChanges.
                DS_Clear_Print_Queue1.AcceptChanges()

            Catch exc As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()

                Throw exc
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Keeps the connection open only for OleDbDataAdapter1.Update, which sends an insert, update
    ''' or delete for each row according to its row state. Finally closes the connection even when
    ''' Update fails, and the error is logged before it is rethrown to UpdateDataSet.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_Clear_Print_Queue)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                OleDbDataAdapter1.Update(ChangedRows)
            End If

        Catch exc As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()

            Throw exc
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same save pattern as UpdateDataSet for the impound-notice print dataset, writing
    ''' through UpdateDataSourceNOI. SetNOIPrintDate calls it once for each impound row when SetDate
    ''' is True.
    ''' </summary>
    Public Sub UpdateNOI()
        Dim ChangedRecords As New DS_Print_NOI

        Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()

        ChangedRecords = DS_Print_NOI1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSourceNOI(ChangedRecords)

                ' Merge the changed rows into the destination dataset.
                DS_Print_NOI1.Merge(ChangedRecords)
                DS_Print_NOI1.AcceptChanges()

            Catch exc As Exception
                AppendSB(Me.Name.ToString & ": UpdateNOI")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()

                Throw exc
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Works like UpdateDataSource but writes through OleDbDataAdapter2, opening and closing the
    ''' shared connection around the call.
    ''' </summary>
    Public Sub UpdateDataSourceNOI(ByVal ChangedRows As DS_Print_NOI)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                OleDbDataAdapter2.Update(ChangedRows)
            End If

        Catch exc As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasourceNOI")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()

            Throw exc
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same save pattern for the custody print dataset, writing through
    ''' UpdateDataSourceNOCAS. SetNOCASPrintDate calls it once per row.
    ''' </summary>
    Public Sub UpdateNOCAS()
        Dim ChangedRecords As New DS_Print_NOCAS

        Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()

        ChangedRecords = DS_Print_NOCAS1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSourceNOCAS(ChangedRecords)

                ' Merge the changed rows into the destination dataset.
                DS_Print_NOCAS1.Merge(ChangedRecords)
                DS_Print_NOCAS1.AcceptChanges()

            Catch exc As Exception
                AppendSB(Me.Name.ToString & ": UpdateNOCAS")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()

                Throw exc
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Works like UpdateDataSource but writes through OleDbDataAdapter3.
    ''' </summary>
    Public Sub UpdateDataSourceNOCAS(ByVal ChangedRows As DS_Print_NOCAS)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                OleDbDataAdapter3.Update(ChangedRows)
            End If

        Catch exc As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasourceNOCAS")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()

            Throw exc
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same save pattern for the AVR print dataset, writing through UpdateDataSourceAVR.
    ''' SetAVRPrintDate calls it once per row.
    ''' </summary>
    Public Sub UpdateAVR()
        Dim ChangedRecords As New DS_Print_AVR

        Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()

        ChangedRecords = DS_Print_AVR1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSourceAVR(ChangedRecords)

                ' Merge the changed rows into the destination dataset.
                DS_Print_AVR1.Merge(ChangedRecords)
                DS_Print_AVR1.AcceptChanges()

            Catch exc As Exception
                AppendSB(Me.Name.ToString & ": UpdateAVR")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()

                Throw exc
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Works like UpdateDataSource but writes through OleDbDataAdapter4. The shared connection is
    ''' closed in Finally whether or not the write succeeds.
    ''' </summary>
    Public Sub UpdateDataSourceAVR(ByVal ChangedRows As DS_Print_AVR)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                OleDbDataAdapter4.Update(ChangedRows)
            End If

        Catch exc As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasourceAVR")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()

            Throw exc
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

End Class
