' Builds a QuickBooks IIF export from the impound and transport invoices chosen on this form. The
' load handler sets global busy flags, shows a splash only for the outermost load, and decides
' whether the export button is enabled. It also fills the invoice list views from the packed
' BUInvoiceList string. CreateIIF then clears and reloads the invoice, charge and payment datasets
' using IN clauses built from the two list views, and joins the header, invoice and payment
' sections in that order. The same TrnsID variable is passed ByRef through every section.
' CreateIIFHeader reads row 0 of the parameters table without checking the row count, so that
' table must hold a row whenever CreateIIF runs.
Imports System.Text
Imports TowAdmin.TowAdminGlobal

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SubFormLoading, NoEvents and WorkingBit are raised here and lowered at the end.
    ''' XProcessCount counts loads that overlap. If another load has already raised it to 1, this
    ''' load makes it 2, starts no splash, and on exit only drops it back to 1, so WorkingBit stays
    ''' True.
    ''' </summary>
    Private Sub QBMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        XProcessCount += 1
        ' A ClassXProcessing is constructed on every load, but Start is called only on the
        ' outermost one.
        Dim XProcess As New ClassXProcessing(10)
        ' After the increment, any value of 1 or less is forced to 1, so a counter that had
        ' drifted negative is repaired. For example, -3 becomes -2 and is then reset to 1, and the
        ' splash still starts.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        ' The connection string is assigned before any of the Load_ calls below run.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        Load_tbl_QB_PARAMETERS()
        ' With no parameter rows, the export button is disabled and the same "Not Set" text is
        ' shown as in the "." case.
        If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count > 0 Then
            ' A single "." marks an unset export location, just as "." or an empty value marks an
            ' unset parameter in CreateIIFHeader.
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString = "." Then
                lblDropLocation.Text = "Export Location Not Set"
                btnExport.Enabled = False
            ElseIf System.IO.Directory.Exists(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString) Then
                lblDropLocation.Text = DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString
                btnExport.Enabled = True
            Else
                lblDropLocation.Text = "Unable to Access Export Location: " & DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString
                btnExport.Enabled = False
            End If

            ' When the disclaimer flag is False, export is disabled even if the location check
            ' above enabled it. ProcessingPause stays True only while the modal message box is
            ' open.
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_SHOW_DISCLAIMER = False Then
                btnExport.Enabled = False
                ProcessingPause = True
                MsgBox("Please review and agree with the Terms of Use and Caveats in the Help menu before using this feature.", MsgBoxStyle.OkOnly, "Review the Terms of Use and Caveats")
                ProcessingPause = False
            End If
        Else
            lblDropLocation.Text = "Export Location Not Set"
            btnExport.Enabled = False
        End If

        ' The entry count is taken once from the full text. ParseCustomArray is then called that
        ' many times, each time with the builder's current text and the builder itself, so each
        ' pass sees whatever the previous call left in LBuff.
        If BUInvoiceList <> "" Then
            Dim LBuff As StringBuilder = New StringBuilder
            Dim TempCount As Integer = 0
            LBuff.Insert(0, BUInvoiceList)
            Dim TempLoopCount As Integer = CustomArrayCount(LBuff.ToString)
            While TempCount < TempLoopCount
                ' Any TemplateType other than TRN, including an empty one, puts the entries in the
                ' impound list.
                Select Case TemplateType
                    Case "IMP"
                        IMPlvwInvoiceList.Items.Add(ParseCustomArray(LBuff.ToString, LBuff))
                    Case "TRN"
                        TRNlvwInvoiceList.Items.Add(ParseCustomArray(LBuff.ToString, LBuff))
                    Case Else
                        IMPlvwInvoiceList.Items.Add(ParseCustomArray(LBuff.ToString, LBuff))
                End Select
                TempCount += 1
            End While

            ' The tab changes only for IMP or TRN. In the Case Else path the entries go to the
            ' impound list, but the selected tab stays as it was.
            Select Case TemplateType
                Case "IMP"
                    ' The tab page's TabIndex is used as the tab control's SelectedIndex.
                    TC_Main.SelectedIndex = TPImpound.TabIndex
                Case "TRN"
                    TC_Main.SelectedIndex = TPTransport.TabIndex
            End Select
        End If

        ' Only PPE rows with status 0 are loaded, before LoadPPE runs.
        Load_tbl_QB_PPE(" WHERE QB_PPE_STATUS = 0")
        LoadPPE()

        ' When security is active and financial rights are missing, export is disabled even if the
        ' location and disclaimer checks passed. When security is off, the alias becomes "NOT
        ' SET".
        If Security_Activate Then
            If Not Security_Financial Then btnExport.Enabled = False
        Else
            Security_Alias = "NOT SET"
        End If

        ' This balances the increment at the top. Only when no other load is still counted are
        ' WorkingBit cleared and the splash object released.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
        ' These two flags are cleared last, so they stay set for the whole load sequence above.
        SubFormLoading = False
        NoEvents = False
    End Sub

    ''' <summary>
    ''' Returns the whole IIF text. It only loads data and assembles the sections built by the
    ''' methods it calls; the caller writes the result. TrnsID starts at 1, and because each section
    ''' receives it ByRef, any change one section makes is seen by the next.
    ''' </summary>
    Private Function CreateIIF() As String
        Dim LBuff As StringBuilder = New StringBuilder
        Dim CurrentCount As Integer
        Dim TotalCount As Integer
        Dim WhereClause As String
        Dim InvoiceNumberList As String
        Dim TrnsID As Integer = 1
        WhereClause = ""
        InvoiceNumberList = ""

        Dim IMP_Data As Boolean = False
        Dim TRN_Data As Boolean = False

        ' Every dataset is cleared first, so rows from an earlier export cannot mix into this one.
        ' A list view with no items leaves its datasets empty.
        DS_qry_IMPOUND_INFO1.Clear()
        DS_qry_IMPOUND_INFO2.Clear()
        DS_qry_TRANSPORT_INFO1.Clear()
        DS_qry_TRANSPORT_INFO2.Clear()
        DS_tbl_CHARGES1.Clear()
        DS_tbl_CHARGES_IMPOUND1.Clear()
        DS_tbl_CHARGES_IMPOUND2.Clear()
        DS_tbl_CHARGES_TRANSPORT1.Clear()
        DS_tbl_CHARGES_TRANSPORT2.Clear()
        DS_tbl_IMPOUNDS1.Clear()
        DS_tbl_PAYMENTS_IMPOUND1.Clear()
        DS_tbl_PAYMENTS_IMPOUND2.Clear()
        DS_tbl_PAYMENTS_TRANSPORT1.Clear()
        DS_tbl_PAYMENTS_TRANSPORT2.Clear()
        DS_tbl_TRANSPORTS1.Clear()

        'Create list of invoices selected
        AppendSB("Creating impound invoice list...")
        CurrentCount = 0
        TotalCount = IMPlvwInvoiceList.Items.Count
        ' With no impound items, no clause is built and none of the impound loads run.
        If TotalCount > 0 Then
            While CurrentCount < TotalCount
                If CurrentCount > 0 Then InvoiceNumberList &= ", "
                ' Each number is wrapped in quotes, with embedded quotes doubled. For example,
                ' items 1001 and O'Neil give " WHERE INVOICE_NUMBER IN ('1001', 'O''Neil')", which
                ' keeps the apostrophe inside the SQL literal.
                InvoiceNumberList &= "'" & IMPlvwInvoiceList.Items(CurrentCount).Text.ToString.Replace("'", "''") & "'"
                CurrentCount += 1
            End While
            ' The same clause filters the info, charges and payments loads, so all three query on
            ' INVOICE_NUMBER.
            WhereClause = " WHERE INVOICE_NUMBER IN (" & InvoiceNumberList & ")"
            Load_qry_IMPOUND_INFO(WhereClause)
            Load_tbl_CHARGES_IMPOUND(WhereClause)
            Load_tbl_PAYMENTS_IMPOUND(WhereClause)

            'Check to be sure there are invoices to export
            If Me.BindingContext(DS_qry_IMPOUND_INFO1, "qry_IMPOUND_INFO").Count > 0 Then
                IMP_Data = True
            End If
        End If

        'Create list of invoices selected
        AppendSB("Creating transport invoice list...")
        ' The list is reset here so impound numbers do not carry into the transport clause.
        ' WhereClause is overwritten below.
        InvoiceNumberList = ""
        CurrentCount = 0
        TotalCount = TRNlvwInvoiceList.Items.Count
        If TotalCount > 0 Then
            While CurrentCount < TotalCount
                If CurrentCount > 0 Then InvoiceNumberList &= ", "
                InvoiceNumberList &= "'" & TRNlvwInvoiceList.Items(CurrentCount).Text.ToString.Replace("'", "''") & "'"
                CurrentCount += 1
            End While
            WhereClause = " WHERE INVOICE_NUMBER IN (" & InvoiceNumberList & ")"
            Load_qry_TRANSPORT_INFO(WhereClause)
            Load_tbl_CHARGES_TRANSPORT(WhereClause)
            Load_tbl_PAYMENTS_TRANSPORT(WhereClause)

            'Check to be sure there are invoices to export
            If Me.BindingContext(DS_qry_TRANSPORT_INFO1, "qry_TRANSPORT_INFO").Count > 0 Then
                TRN_Data = True
            End If
        End If

        'Get charge list
        AppendSB("Creating charge list...")
        ' The charge table is loaded without a filter, and CreateIIFHeader writes one INVITEM row
        ' for every row it returns.
        Load_tbl_CHARGES()

        ' The builder is new and empty, so the Remove does nothing and the Insert at 0 acts as a
        ' plain append.
        LBuff.Remove(0, LBuff.Length)
        ' Order matters: the header's account, customer and item lists come first, then the
        ' invoices, then the payments.
        LBuff.Insert(0, CreateIIFHeader(TrnsID))
        LBuff.Append(CreateIIFInvoices(TrnsID))
        LBuff.Append(CreateIIFPayments(TrnsID))

        Return LBuff.ToString
    End Function
    ''' <summary>
    ''' Rows end with CR LF and fields are separated by tab. Every parameter value equal to "." or
    ''' empty falls back to fixed text. Only the charge loop reads data other than parameters, and
    ''' TrnsID is not changed here.
    ''' </summary>
    Private Function CreateIIFHeader(ByRef TrnsID As Integer) As String
        AppendSB("Writing header information...")
        Dim LBuff As StringBuilder = New StringBuilder

        'Add ACCNT Header
        LBuff.Insert(0, "!ACCNT")
        LBuff.Append(Chr(9))
        LBuff.Append("NAME")
        LBuff.Append(Chr(9))
        LBuff.Append("ACCNTTYPE")
        LBuff.Append(Chr(13) & Chr(10))
        ' Two ACCNT rows follow: the default account with type INC, and the tax account with type
        ' OCLIAB.
        LBuff.Append("ACCNT")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
            LBuff.Append("Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("INC")
        LBuff.Append(Chr(13) & Chr(10))
        LBuff.Append("ACCNT")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString = "" Then
            LBuff.Append("Sales Tax Payable")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("OCLIAB")
        LBuff.Append(Chr(13) & Chr(10))

        'Add CUST Header
        LBuff.Append("!CUST")
        LBuff.Append(Chr(9))
        LBuff.Append("NAME")
        LBuff.Append(Chr(13) & Chr(10))
        ' One CUST row each for the default impound customer and the default transport customer.
        LBuff.Append("CUST")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString = "" Then
            LBuff.Append("General Impound Customer")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString)
        End If
        LBuff.Append(Chr(13) & Chr(10))
        LBuff.Append("CUST")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString = "" Then
            LBuff.Append("General Transport Customer")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString)
        End If
        LBuff.Append(Chr(13) & Chr(10))

        'Add ITEM Header
        LBuff.Append("!INVITEM")
        LBuff.Append(Chr(9))
        LBuff.Append("NAME")
        LBuff.Append(Chr(9))
        LBuff.Append("INVITEMTYPE")
        LBuff.Append(Chr(9))
        LBuff.Append("DESC")
        LBuff.Append(Chr(9))
        LBuff.Append("ACCNT")
        LBuff.Append(Chr(9))
        LBuff.Append("PRICE")
        LBuff.Append(Chr(9))
        LBuff.Append("TAXABLE")
        LBuff.Append(Chr(13) & Chr(10))
        ' The base, storage, mileage and misc rows are all SERV items priced 0, marked taxable Y,
        ' and posted to the same default account as the ACCNT row above.
        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString = "" Then
            LBuff.Append("Base Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_NAME.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("SERV")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString = "" Then
            LBuff.Append("Base Towing Charges")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_BASE_DESC.ToString)
        End If
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
            LBuff.Append("Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("0")
        LBuff.Append(Chr(9))
        LBuff.Append("Y")
        LBuff.Append(Chr(13) & Chr(10))
        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString = "" Then
            LBuff.Append("Storage")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_NAME.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("SERV")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString = "" Then
            LBuff.Append("Daily Impound Storage Charges")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_STORAGE_DESC.ToString)
        End If
        LBuff.Append(Chr(9))

        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
            LBuff.Append("Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("0")
        LBuff.Append(Chr(9))
        LBuff.Append("Y")
        LBuff.Append(Chr(13) & Chr(10))

        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString = "" Then
            LBuff.Append("Mileage")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_NAME.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("SERV")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString = "" Then
            LBuff.Append("Additional Mileage Charges")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MILEAGE_DESC.ToString)
        End If
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
            LBuff.Append("Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("0")
        LBuff.Append(Chr(9))
        LBuff.Append("Y")
        LBuff.Append(Chr(13) & Chr(10))


        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_NAME.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_NAME.ToString = "" Then
            LBuff.Append("Miscellaneous")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_NAME.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("SERV")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_DESC.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_DESC.ToString = "" Then
            LBuff.Append("Additional Miscellaneous Charges")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_MISC_DESC.ToString)
        End If
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
            LBuff.Append("Towing")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("0")
        LBuff.Append(Chr(9))
        LBuff.Append("Y")
        LBuff.Append(Chr(13) & Chr(10))


        ' The tax item is COMPTAX and posts to the tax account instead of the income account.
        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString = "" Then
            LBuff.Append("Towing Sales Tax")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_NAME.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("COMPTAX")
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString = "" Then
            LBuff.Append("Towing Sales Tax")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ITEM_TAX_DESC.ToString)
        End If
        LBuff.Append(Chr(9))
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString = "" Then
            LBuff.Append("Sales Tax Payable")
        Else
            LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TAX_ACCOUNT.ToString)
        End If
        LBuff.Append(Chr(9))
        LBuff.Append("0")
        LBuff.Append(Chr(9))
        ' This row ends without CR LF. The charge loop adds CR LF before each of its rows, so the
        ' section never ends with a line break, and CreateIIFInvoices starts with vbCrLf to close
        ' the last row.
        LBuff.Append("Y")

        Dim CurrentCount As Integer = 0
        ' The row count comes from the binding context. With zero charges, only the fixed items
        ' above are written.
        Dim TotalCount As Integer = Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Count
        While CurrentCount < TotalCount
            LBuff.Append(Chr(13) & Chr(10))
            LBuff.Append("INVITEM")
            LBuff.Append(Chr(9))
            ' The charge code becomes the item name that invoice lines can refer to.
            LBuff.Append(DS_tbl_CHARGES1.tbl_CHARGES(CurrentCount).CHARGE_CODE.ToString) 'Charge code
            LBuff.Append(Chr(9))
            LBuff.Append("SERV")
            LBuff.Append(Chr(9))
            LBuff.Append(DS_tbl_CHARGES1.tbl_CHARGES(CurrentCount).CHARGE_DESCRIPTION.ToString) 'Description
            LBuff.Append(Chr(9))
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "." Or DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString = "" Then
                LBuff.Append("Towing")
            Else
                LBuff.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_ACCOUNT.ToString)
            End If
            LBuff.Append(Chr(9))
            ' The price is the raw ToString text of CHARGE_BASE, with no explicit formatting.
            LBuff.Append(DS_tbl_CHARGES1.tbl_CHARGES(CurrentCount).CHARGE_BASE.ToString) 'Price
            LBuff.Append(Chr(9))
            ' A True CHARGE_TAX gives Y. Anything else, including False, gives N.
            If DS_tbl_CHARGES1.tbl_CHARGES(CurrentCount).CHARGE_TAX = True Then
                LBuff.Append("Y")
            Else
                LBuff.Append("N")
            End If
            CurrentCount += 1
        End While

        Return LBuff.ToString
    End Function
    ''' <summary>
    ''' Writes the !TRNS, !SPL and !ENDTRNS column headers, then appends the impound invoices and
    ''' then the transport invoices. TrnsID is passed ByRef to both, so numbering carries from the
    ''' impound set into the transport set.
    ''' </summary>
    Private Function CreateIIFInvoices(ByRef TrnsID As Integer) As String
        AppendSB("Writing invoice information...")
        Dim LBuff As StringBuilder = New StringBuilder

        ' This leading line break ends the last INVITEM row that CreateIIFHeader left open.
        LBuff.Insert(0, vbCrLf)

        'Header line 1
        LBuff.Append("!TRNS")
        LBuff.Append(Chr(9))
        LBuff.Append("TRNSID")
        LBuff.Append(Chr(9))
        LBuff.Append("TRNSTYPE")
        LBuff.Append(Chr(9))
        LBuff.Append("DATE")
        LBuff.Append(Chr(9))
        LBuff.Append("ACCNT")
        LBuff.Append(Chr(9))
        LBuff.Append("NAME")
        LBuff.Append(Chr(9))
        LBuff.Append("AMOUNT")
        LBuff.Append(Chr(9))
        LBuff.Append("DOCNUM")
        LBuff.Append(Chr(9))
        LBuff.Append("MEMO")
        LBuff.Append(Chr(9))
        LBuff.Append("CLEAR")
        LBuff.Append(Chr(9))
        LBuff.Append("TOPRINT")
        LBuff.Append(Chr(9))
        LBuff.Append("NAMEISTAXABLE")
        LBuff.Append(Chr(9))
        LBuff.Append("ADDR1")
        LBuff.Append(Chr(9))
        LBuff.Append("ADDR2")
        LBuff.Append(Chr(9))
        LBuff.Append("ADDR3")
        LBuff.Append(Chr(9))
        LBuff.Append("ADDR4")
        LBuff.Append(Chr(9))
        LBuff.Append("ADDR5")
        LBuff.Append(Chr(9))
        LBuff.Append("DUEDATE")
        LBuff.Append(Chr(9))
        LBuff.Append("PAID")
        LBuff.Append(Chr(9))
        LBuff.Append("PONUM")
        LBuff.Append(Chr(9))
        LBuff.Append("INVMEMO")
        LBuff.Append(Chr(9))
        LBuff.Append("EXTRA")
        LBuff.Append(Chr(9))
        ' The TRNS header ends with a tab before CR LF, which gives an empty column after EXTRA.
        ' The SPL header below has no such trailing tab.
        LBuff.Append(Chr(13) & Chr(10))

        'Header line 2
        LBuff.Append("!SPL")
        LBuff.Append(Chr(9))
        LBuff.Append("SPLID")
        LBuff.Append(Chr(9))
        LBuff.Append("TRNSTYPE")
        LBuff.Append(Chr(9))
        LBuff.Append("DATE")
        LBuff.Append(Chr(9))
        LBuff.Append("ACCNT")
        LBuff.Append(Chr(9))
        LBuff.Append("NAME")
        LBuff.Append(Chr(9))
        LBuff.Append("AMOUNT")
        LBuff.Append(Chr(9))
        LBuff.Append("DOCNUM")
        LBuff.Append(Chr(9))
        LBuff.Append("MEMO")
        LBuff.Append(Chr(9))
        LBuff.Append("CLEAR")
        LBuff.Append(Chr(9))
        LBuff.Append("QNTY")
        LBuff.Append(Chr(9))
        LBuff.Append("PRICE")
        LBuff.Append(Chr(9))
        LBuff.Append("INVITEM")
        LBuff.Append(Chr(9))
        LBuff.Append("PAYMETH")
        LBuff.Append(Chr(9))
        LBuff.Append("TAXABLE")
        LBuff.Append(Chr(9))
        LBuff.Append("VALADJ")
        LBuff.Append(Chr(9))
        LBuff.Append("REIMBEXP")
        LBuff.Append(Chr(9))
        LBuff.Append("PAYITEM")
        LBuff.Append(Chr(9))
        LBuff.Append("EXTRA")
        LBuff.Append(Chr(13) & Chr(10))

        'Ending line
        LBuff.Append("!ENDTRNS")

        ' !ENDTRNS is not followed by CR LF, so the text IMPInvoices returns continues on that
        ' same line unless it begins with a line break.
        LBuff.Append(IMPInvoices(TrnsID))
        LBuff.Append(TRNInvoices(TrnsID))

        Return LBuff.ToString
    End Function

End Class
