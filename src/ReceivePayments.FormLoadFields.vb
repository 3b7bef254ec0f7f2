' Loads the payment form's data on open and works out the base and tax parts of a payment as it is
' entered. The load handler raises busy flags, points the connection at the chosen database, fills
' the datasets and binds the lists, then either prepares the fields or reports the failure. It
' then disables the Apply buttons by security rights and expiry, lowers the flags, and closes or
' activates the form. TaxStatus splits the amount paid on the impound (IMP) or transport (STD) tab
' into base and tax labels, and ClearFields empties the invoice entry on both tabs.
Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    Private Sub ReceivePayments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These flags go up before any data loads and come down only after binding and button
        ' setup, so anything reading them sees the form as still loading throughout.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True

        ' The shared counter tracks nested loads; the ClassXProcessing instance is created on
        ' every load.
        XProcessCount += 1 : Dim XPC As New ClassXProcessing(10)

        ' Only the outermost load, where the counter has just become 1, resets the splash progress
        ' and calls Start.
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPC.Start()
        End If

        AppendSB("Start Loading Dataset...")

        ' The connection string is set before the table loads below, with gvUseArchive passed in
        ' to pick the database.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        SplashProgress = 50
        Load_tbl_PAYMENTS_RECEIVED("")
        Load_tbl_PAYMENTS_IMPOUND("")
        Load_tbl_PAYMENTS_TRANSPORT("")
        Load_tbl_BILLING()
        Load_tbl_PROPERTY()
        Load_tbl_AGENCY()
        Load_qry_PAYMENTS_RECEIVED_TOTAL()
        Load_tbl_COMPANY_INFO("")
        ' BindLists runs only after every table and query has loaded, so the lists bind to filled
        ' data.
        BindLists(Me)
        SplashProgress = 70

        ' FieldPrep runs only when DBLockedProceed is set; otherwise the user gets a message and
        ' the status bar logs the failure.
        If DBLockedProceed = True Then
            RecievePaymentMode = False
            FieldPrep()
        Else
            ' ProcessingPause stays set only while the modal message box is open.
            ProcessingPause = True
            MsgBox("Unable to Load from Database ()", , "Load Database Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - ")
        End If

        '======== FORM SPECIFIC CODE START ========

        If Security_Activate = vbTrue Then
            ' Security rights are applied only when security is active, and each right disables
            ' just its own tab's Apply button.
            If Security_Impound_Edit = vbFalse Then IMPbtnApply.Enabled = False
            If Security_Transport_Edit = vbFalse Then STDbtnApply.Enabled = False
        End If

        ' This check comes after the security one, so an expired state disables both Apply buttons
        ' whatever the rights allow.
        If NotExpired = False Then
            STDbtnApply.Enabled = False
            IMPbtnApply.Enabled = False
        End If

        '======== FORM SPECIFIC CODE END ========

        SplashProgress = 100
        AppendSB("End Loading Dataset")

        ' The clamp at zero keeps the counter from going negative; only the last load to finish
        ' clears WorkingBit.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XPC = Nothing
            GC.Collect()
        End If


        SubFormLoading = False
        NoEvents = False

        LogGSB()

        ' The form closes only after the flags are reset, so a failed lock does not leave them
        ' raised.
        If DBLockedFail = True Then
            Me.Close()
        Else
            Me.Activate()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A public impound is received from an agency, so only the agency list shows; otherwise only
    ''' the property list shows.
    ''' </summary>
    Private Sub FieldPrep()

        If IMPradPublic.Checked = True Then
            IMPcboReceivedAgency.Visible = True
            IMPcboReceivedProperty.Visible = False
        Else
            IMPcboReceivedAgency.Visible = False
            IMPcboReceivedProperty.Visible = True
        End If


    End Sub

    Private Sub TaxStatus(ByVal parInvoiceType As String)
        Dim TxtAmountPaid As Double, TxtTaxRate As Double, TxtBase As Double
        Dim CKAllow As Boolean

        ' A tab's labels are recomputed only when both its amount and rate pass IsNumeric;
        ' otherwise they keep their previous values.
        Select Case parInvoiceType
            Case "IMP" : If IsNumeric(IMPtxtAmountPaid.Text) = True Then
                    If IsNumeric(IMPtxtTaxRate.Text) = True Then CKAllow = True Else CKAllow = False
                Else
                    CKAllow = False
                End If
                If CKAllow = True Then
                    Try
                        'tax included
                        If IMPchkTaxIncluded.Checked = True Then
                            If IMPtxtAmountPaid.Text = "" Then
                                TxtAmountPaid = 0
                            Else
                                TxtAmountPaid = CDbl(IMPtxtAmountPaid.Text)
                            End If

                            If IMPtxtTaxRate.Text = "" Then
                                TxtTaxRate = 0
                            Else
                                TxtTaxRate = CDbl(IMPtxtTaxRate.Text)
                            End If

                            ' The amount is treated as base plus tax, so base = amount / (1 +
                            ' rate/100); for 110 at 10, base is 110 / 1.1 = 100 and tax is 10.
                            TxtBase = TxtAmountPaid / ((TxtTaxRate / 100) + 1)

                            IMPlblBase.Text = CStr(TxtBase)
                            IMPlblTax.Text = CStr(TxtAmountPaid - TxtBase)
                        Else
                            'tax not included
                            If IMPtxtAmountPaid.Text = "" Then
                                TxtAmountPaid = 0
                            Else
                                TxtAmountPaid = CDbl(IMPtxtAmountPaid.Text)
                            End If
                            ' With tax not included, the whole amount is the base and the tax is
                            ' zero.
                            TxtTaxRate = 0
                            TxtBase = CDbl(IMPtxtAmountPaid.Text)

                            IMPlblBase.Text = CStr(TxtBase)
                            IMPlblTax.Text = CStr(0)
                        End If
                        ' The raw numbers are stored first and then reformatted as currency in the
                        ' current culture.
                        IMPlblBase.Text = FormatCurrency(IMPlblBase.Text)
                        IMPlblTax.Text = FormatCurrency(IMPlblTax.Text)


                    Catch
                        ' The message is shown if any conversion in the block throws.
                        MsgBox("Non numeric data entered!")
                    End Try
                End If
            ' The STD branch repeats the IMP logic against the transport tab's controls.
            Case "STD" : If IsNumeric(STDtxtAmountPaid.Text) = True Then
                    If IsNumeric(STDtxtTaxRate.Text) = True Then CKAllow = True Else CKAllow = False
                Else
                    CKAllow = False
                End If
                If CKAllow = True Then
                    Try
                        'tax included
                        If STDchkTaxIncluded.Checked = True Then
                            If STDtxtAmountPaid.Text = "" Then
                                TxtAmountPaid = 0
                            Else
                                TxtAmountPaid = CDbl(STDtxtAmountPaid.Text)
                            End If

                            If STDtxtTaxRate.Text = "" Then
                                TxtTaxRate = 0
                            Else
                                TxtTaxRate = CDbl(STDtxtTaxRate.Text)
                            End If

                            TxtBase = TxtAmountPaid / ((TxtTaxRate / 100) + 1)

                            STDlblBase.Text = CStr(TxtBase)
                            STDlblTax.Text = CStr(TxtAmountPaid - TxtBase)
                        Else
                            'tax not included
                            If STDtxtAmountPaid.Text = "" Then
                                TxtAmountPaid = 0
                            Else
                                TxtAmountPaid = CDbl(STDtxtAmountPaid.Text)
                            End If
                            TxtTaxRate = 0
                            TxtBase = CDbl(STDtxtAmountPaid.Text)

                            STDlblBase.Text = CStr(TxtBase)
                            STDlblTax.Text = CStr(0)
                        End If
                        STDlblBase.Text = FormatCurrency(STDlblBase.Text)
                        STDlblTax.Text = FormatCurrency(STDlblTax.Text)

                    Catch
                        MsgBox("Non numeric data entered!")
                    End Try
                End If
        End Select

    End Sub

    ''' <summary>
    ''' A SelectedIndex of -1 leaves each combo box with no selection.
    ''' </summary>
    Private Sub ClearFields()
        STDtxtInvoice.Text = "" : STDcboReceived.SelectedIndex = -1
        IMPtxtInvoice.Text = "" : IMPcboReceivedAgency.SelectedIndex = -1 : IMPcboReceivedProperty.SelectedIndex = -1
    End Sub

End Class
