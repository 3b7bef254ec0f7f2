' Sets up a form for adding a transport record and, when a bypass setting is on, creates and saves
' one with no user input. The load handler builds the connection, loads the current highest
' invoice number and the templates, and applies security rules to the add button. In bypass mode
' it picks an invoice number, calls NewPayment to append a placeholder row, and saves it through
' Save_tbl_TRANSPORTS. It then closes the form and leaves TRNSQLCriteria and ShowNext for the
' caller. A shared XProcessCount counter makes sure only the outermost nested load starts and
' stops the splash thread.
Imports System.Data.SqlClient
Imports Telerik.WinControls

Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

#Region "Form Loading Events"

    Private Sub TRNNewTransport1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SubFormLoading stays True for the whole load and is cleared only on the non-bypass path
        ' at the end, so in bypass mode it is still True when the form closes.
        SubFormLoading = True
        WorkingBit = True

        ' XProcessCount counts nested loads; it goes up here and down near the end of this method.
        XProcessCount = XProcessCount + 1

        Dim ThreadX As ClassXProcessing
        ThreadX = New ClassXProcessing(10)

        ' Only the first active load starts the splash thread and resets its progress; a negative
        ' count is clamped back to 1 first.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ThreadX.Start()
        End If

        Dim OKToSave As Boolean = True

        ' The connection string depends on the global database type, server and computer names,
        ' and the archive flag, so it must be set before any load below.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' Fills the dataset holding the current highest invoice number, which the auto-create
        ' branch reads below.
        Load_tbl_TRANSPORTS_max()

        Load_tbl_TEMPLATE_TRANSPORTS("")
        BindLists(Me)
        ' After BindLists fills the template list, its selection is cleared so no template is
        ' preselected.
        cboTemplates.SelectedIndex = -1

        If DEFAutoSeqTRN = True Then
            lblAutoType.Text = "Auto-Number Type: Sequential"
        Else
            lblAutoType.Text = "Auto-Number Type: Date/Time"
        End If

        ' In advanced security mode, adding needs level 3 or higher. In basic mode it needs the
        ' transport-add permission. With security off, the button stays enabled.
        If Security_Activate = True Then
            If Security_Advanced = True Then
                If Security_Level < 3 Then
                    btnAddNew.Enabled = False
                End If
            Else
                If Security_Transport_Add <> True Then
                    btnAddNew.Enabled = False
                End If
            End If
        End If

        ' Close does not end this method, so the auto-create below also checks DBLockedFail.
        If DBLockedFail Then
            LogGSB()
            ShowNext = False
            Me.Close()
        End If

        ' Auto-create runs only in bypass mode. It picks an invoice number, appends a row, and
        ' saves it.
        If DEFByPassTRN AndAlso Not DBLockedFail Then
            Try
                Dim IX As New System.Text.StringBuilder
                Dim DX As Date = Now
                ' If there is no row for the highest invoice number, the Else branch at the end
                ' falls back to a date/time number.
                If Me.BindingContext(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1, "tbl_TRANSPORTS").Count > 0 Then
                    If DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.tbl_TRANSPORTS(0).max_INVOICE_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER) Then
                            ' Sequential numbering takes the larger of the configured starting
                            ' number and the existing highest number plus one. For example, with a
                            ' setting of 1000 and a highest number of 1500 it uses 1501; with a
                            ' setting of 2000 it uses 2000.
                            If DEFAutoNumberTRN > DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER Then
                                txtInvoiceNumber.Text = DEFAutoNumberTRN.ToString
                            Else
                                txtInvoiceNumber.Text = (DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER + 1).ToString
                            End If
                        Else
                            ' Builds yyMMddHHmmss from the single Now captured above, so all parts
                            ' come from the same instant. CDbl drops a leading zero when the
                            ' two-digit year starts with 0, leaving 11 digits.
                            IX.Insert(0, Format(DX, "yy"))
                            IX.Append(Format(DX, "MM"))
                            IX.Append(Format(DX, "dd"))
                            IX.Append(Format(DX, "HH"))
                            IX.Append(Format(DX, "mm"))
                            IX.Append(Format(DX, "ss"))
                            txtInvoiceNumber.Text = CDbl(IX.ToString)

                        End If
                    Else
                        ' When the highest number is not positive, the configured starting number
                        ' is used as is. A negative setting cancels the save by clearing OKToSave.
                        If DEFAutoNumberTRN >= 0 Then
                            txtInvoiceNumber.Text = DEFAutoNumberTRN.ToString
                        Else
                            OKToSave = False
                            ShowNext = False
                            AppendSB("Auto-Create Failed")
                        End If
                    End If
                Else
                    IX.Insert(0, Format(DX, "yy"))
                    IX.Append(Format(DX, "MM"))
                    IX.Append(Format(DX, "dd"))
                    IX.Append(Format(DX, "HH"))
                    IX.Append(Format(DX, "mm"))
                    IX.Append(Format(DX, "ss"))
                    txtInvoiceNumber.Text = CDbl(IX.ToString)
                End If
                ' QuickCreate is forced to False, so NewPayment fills the row's date columns with
                ' NullDate instead of the current time.
                If OKToSave Then
                    QuickCreate = False
                    NewPayment()
                    Save_tbl_TRANSPORTS()
                    ' DBLockedProceed is read right after the save as its outcome. On success the
                    ' new invoice number becomes TRNSQLCriteria.
                    If DBLockedProceed Then
                        TRNSQLCriteria = txtInvoiceNumber.Text
                        ShowNext = True
                    Else
                        AppendSB("Save Dataset Failed")
                        ShowNext = False
                    End If
                End If
            Catch ex As Exception
                ' Failures are logged and shown in a message box with the splash and processing
                ' pause flags raised. The exception is not rethrown, so loading continues to the
                ' cleanup and the bypass close.
                AppendSB(Me.Name.ToString & ": AutoCreate")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected, unable to auto-create an invoice: " & Microsoft.VisualBasic.vbNewLine _
                   & Microsoft.VisualBasic.vbNewLine _
                   & ex.Message _
                   & Microsoft.VisualBasic.vbNewLine _
                   & ex.StackTrace _
                   , MsgBoxStyle.OkOnly, Me.Text.ToString & " Auto-Create Invoice")

                SplashPause = False
                ProcessingPause = False

            End Try

        End If

        ' The last active load clears WorkingBit and releases its splash thread reference. An
        ' inner load only decrements the counter.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ThreadX = Nothing
            GC.Collect()
        End If

        LogGSB()

        ' For one configured company name, the auto-number button stays enabled only for two
        ' specific security aliases.
        If CompanyName1 = "SAMPLE MUNICIPAL SERVICES" Then
            Select Case Security_Alias
                Case "jsample", "kexample"
                Case Else
                    btnAutoNumber.Enabled = False
            End Select
        End If
        ' In bypass mode the form closes as soon as loading finishes, so the user never interacts
        ' with it.
        If DEFByPassTRN Then
            Me.Close()
        Else
            SubFormLoading = False
        End If
    End Sub

#End Region
#Region "New Payment"

    ''' <summary>
    ''' Appends one new row to the in-memory tbl_TRANSPORTS table and does not save it; the caller
    ''' does that. Text columns get "." placeholders, numeric columns get 0 or VarNotUsed, and the
    ''' invoice number is taken from txtInvoiceNumber.
    ''' </summary>
    Private Sub NewPayment()

        Dim lsCheckNum As String
        Dim ldDate As Date
        Dim VarNotUsed As Decimal

        lsCheckNum = txtInvoiceNumber.Text
        ' Now is turned into a general-date string and converted back to a Date when assigned.
        ldDate = FormatDateTime(Now, vbGeneralDate)

        Try

            ' The MDE, SQL and Else branches pass identical arguments, so a column change has to
            ' be made in all six calls.
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' QuickCreate only decides the date columns: the current time when True,
                    ' NullDate when False. The next-to-last argument is the current time in every
                    ' case.
                    If QuickCreate Then
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                           ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                           ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                           ".", VarNotUsed, ".", ".", ".", 0, 0, ldDate, ldDate, ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ldDate, ldDate, ldDate, ldDate, ldDate, ldDate, 0, 0, ldDate, False)
                    Else
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                                       ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                                       ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                                       ".", VarNotUsed, ".", ".", ".", 0, 0, NullDate, NullDate, ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", NullDate, NullDate, NullDate, NullDate, NullDate, NullDate, 0, 0, ldDate, False)
                    End If
                Case "SQL"
                    If QuickCreate Then
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                           ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                           ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                           ".", VarNotUsed, ".", ".", ".", 0, 0, ldDate, ldDate, ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ldDate, ldDate, ldDate, ldDate, ldDate, ldDate, 0, 0, ldDate, False)
                    Else
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                                       ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                                       ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                                       ".", VarNotUsed, ".", ".", ".", 0, 0, NullDate, NullDate, ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", NullDate, NullDate, NullDate, NullDate, NullDate, NullDate, 0, 0, ldDate, False)
                    End If
                Case Else
                    If QuickCreate Then
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                           ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                           ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                           ".", VarNotUsed, ".", ".", ".", 0, 0, ldDate, ldDate, ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                           ".", ".", ".", ".", ".", ".", ldDate, ldDate, ldDate, ldDate, ldDate, ldDate, 0, 0, ldDate, False)
                    Else
                        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(VarNotUsed, ".", ".", VarNotUsed, ".", DEFCommissionON, ".", ".", ".", _
                                                                                       ".", ".", 0, ".", VarNotUsed, ".", ".", _
                                                                                       ".", 0, VarNotUsed, lsCheckNum, ".", ".", 0, _
                                                                                       ".", VarNotUsed, ".", ".", ".", 0, 0, NullDate, NullDate, ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                                       ".", ".", ".", ".", ".", ".", NullDate, NullDate, NullDate, NullDate, NullDate, NullDate, 0, 0, ldDate, False)
                    End If
            End Select

        Catch ex As Exception
            ' Errors are logged and shown but not rethrown. The auto-create path in the load
            ' handler therefore goes on to Save_tbl_TRANSPORTS even when no row was added.
            AppendSB(Me.Name.ToString & ": NewPayment")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Microsoft.VisualBasic.vbNewLine _
               & Microsoft.VisualBasic.vbNewLine _
               & ex.Message _
               & Microsoft.VisualBasic.vbNewLine _
               & ex.StackTrace _
               , MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            ' The pause flags are lowered only after the message box is dismissed, so splash and
            ' processing stay paused while it is open.
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub

#End Region
End Class
