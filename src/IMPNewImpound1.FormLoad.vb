' Prepares the new-impound form and, when the bypass setting is on, creates an invoice without
' showing the form. The Load handler sets the connection string, fills the max-invoice and
' template datasets and binds the lists. It then sets the auto-number label and applies security
' to the Add button. In bypass mode it picks an invoice number, adds a placeholder impound row
' through NewPayment, saves it, reports the outcome through ShowNext and IMPSQLCriteria, and
' closes the form. XProcessCount, WorkingBit and SubFormLoading are shared flags that this handler
' raises on entry and lowers on exit.
Option Strict Off
Option Explicit On
Imports Telerik.WinControls.UI
Imports System.Text
Imports System.Windows.Forms

Partial Public Class IMPNewImpound1

    Inherits System.Windows.Forms.Form

    Private Sub IMPNewImpound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' XProcessCount counts nested processing. Only the outermost caller (count 1) resets the
        ' splash progress and starts xApp, so a form opened from another busy form does not
        ' restart it.
        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1

        Dim xApp As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xApp.Start()
        End If

        Dim GenBoolIMP As Boolean = True

        ' The connection string must be set before the two Load calls below, because they read
        ' through this connection, including the archive choice given by gvUseArchive.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Load_tbl_IMPOUNDS_max()
        Load_tbl_TEMPLATE_IMPOUNDS("")
        BindLists(Me)

        ' Binding can leave the first template selected; -1 clears the selection so no template is
        ' applied until the user picks one.
        cboTemplates.SelectedIndex = -1

        If DEFAutoSeqIMP Then
            lblAutoType.Text = "Auto-Number Type: Sequential"
        Else
            lblAutoType.Text = "Auto-Number Type: Date/Time"
        End If

        ' Security only matters when it is activated. Advanced mode disables Add below level 3,
        ' while basic mode uses the specific impound-add permission.
        If Security_Activate Then
            If Security_Advanced Then
                If Security_Level < 3 Then
                    btnAddNew.Enabled = False
                End If
            Else
                If Not Security_Impound_Add Then
                    btnAddNew.Enabled = False
                End If
            End If
        End If

        If DBLockedFail Then
            LogGSB()
            ShowNext = False
            ' Close does not end this handler, so the auto-create below also checks DBLockedFail.
            Me.Close()
        End If

        ' Auto-create order: choose an invoice number, add the row, save, then flag the result.
        ' GenBoolIMP stays True unless no usable number can be chosen.
        If DEFByPassIMP AndAlso Not DBLockedFail Then
            Try
                Dim yy As String
                Dim MM As String
                Dim dd As String
                Dim hh As String
                Dim mn As String
                Dim ss As String
                Dim sb As New StringBuilder
                Dim NowDT As DateTime = Now
                ' An empty max-invoice table means there are no impounds yet, so the Else branch
                ' falls back to a date/time number.
                If Me.BindingContext(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1, "tbl_IMPOUNDS").Count > 0 Then
                    If DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.tbl_IMPOUNDS.Item(0).max_INVOICE_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Item(0).max_INVOICE_NUMBER) Then
                            ' The larger of the configured start value and the stored maximum
                            ' wins. With max 1042, a setting of 1000 gives 1043, while a setting
                            ' of 2000 gives "2000".
                            If DEFAutoNumberIMP > DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Item(0).max_INVOICE_NUMBER Then
                                txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                            Else
                                txtInvoiceNumber.Text = (DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Item(0).max_INVOICE_NUMBER + 1).ToString
                            End If
                        Else
                            ' The date/time number is built as yyMMddHHmmss, 12 digits, from one
                            ' captured Now, so every part comes from the same instant.
                            yy = Format(NowDT, "yy")
                            sb.Insert(0, yy)
                            MM = Format(NowDT, "MM")
                            sb.Append(MM)
                            dd = Format(NowDT, "dd")
                            sb.Append(dd)
                            hh = Format(NowDT, "HH")
                            sb.Append(hh)
                            mn = Format(NowDT, "mm")
                            sb.Append(mn)
                            ss = Format(NowDT, "ss")
                            sb.Append(ss)
                            ' The Double round trip drops leading zeros. A year part of "05"
                            ' yields an 11-digit number rather than 12.
                            txtInvoiceNumber.Text = CType(CType(sb.ToString(), Double), String)
                        End If
                    Else
                        ' A stored maximum of zero or less falls back to the configured value. A
                        ' negative setting aborts auto-create, and nothing is added or saved.
                        If DEFAutoNumberIMP >= 0 Then
                            txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                        Else
                            GenBoolIMP = False
                            ShowNext = False
                            AppendSB("Auto-Create Failed")
                        End If
                    End If
                Else
                    ' Same yyMMddHHmmss construction as above, used when the max-invoice table has
                    ' no rows.
                    yy = Format(NowDT, "yy")
                    sb.Insert(0, yy)
                    MM = Format(NowDT, "MM")
                    sb.Append(MM)
                    dd = Format(NowDT, "dd")
                    sb.Append(dd)
                    hh = Format(NowDT, "HH")
                    sb.Append(hh)
                    mn = Format(NowDT, "mm")
                    sb.Append(mn)
                    ss = Format(NowDT, "ss")
                    sb.Append(ss)
                    txtInvoiceNumber.Text = CType(CType(sb.ToString(), Double), String)
                End If

                ' QuickCreate is cleared first so NewPayment writes the 1/1/1901 placeholder into
                ' its two time columns instead of the current time.
                If GenBoolIMP Then
                    QuickCreate = False
                    NewPayment()
                    Save_tbl_IMPOUNDS()
                    ' DBLockedProceed is read right after the save. Only when it is true does the
                    ' new invoice number become the criteria handed back through IMPSQLCriteria.
                    If DBLockedProceed Then
                        IMPSQLCriteria = txtInvoiceNumber.Text
                        ShowNext = True
                    Else
                        AppendSB("Save Dataset Failed")
                        ShowNext = False
                    End If
                End If

            Catch ex As Exception

                ' The error goes to the log buffer and is written out before the message box, so
                ' it is recorded even if the user closes the application at the prompt.
                AppendSB(Me.Name.ToString & ": AutoCreate")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' Both pause flags are raised only while the modal box is open, and lowered once
                ' the user dismisses it.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected, unable to auto-create an invoice: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Auto-Create Invoice")
                SplashPause = False
                ProcessingPause = False

            End Try

        End If

        ' This balances the increment at entry. Only the last caller out clears WorkingBit and
        ' releases xApp.
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xApp = Nothing
            GC.Collect()
        End If

        LogGSB()

        ' In bypass mode the form never stays open. Exit Sub skips the next line, so
        ' SubFormLoading is left True on that path.
        If DEFByPassIMP Then Me.Close() : Exit Sub

        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Adds one placeholder row to DS_tbl_IMPOUNDS1 carrying the invoice number from
    ''' txtInvoiceNumber. Every other column gets ".", 0, False or 1/1/1901, and DEFCommissionON
    ''' sets the commission column.
    ''' </summary>
    Private Sub NewPayment()

        Dim xImpInvoiceNumber As String

        xImpInvoiceNumber = txtInvoiceNumber.Text
        ' Passing Now through FormatDateTime's general format and back to DateTime keeps whole
        ' seconds only.
        Dim SysTime As DateTime = FormatDateTime(Now, DateFormat.GeneralDate)

        Try
            ' Every database-type branch passes identical values. Only QuickCreate changes the
            ' row: when True, the two time columns get SysTime, otherwise 1/1/1901.
            Select Case SQL_DatabaseType
                Case "MDE"
                    If QuickCreate Then 'tbl_impounds
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, SysTime, ".", ".", ".", ".", ".", SysTime, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    Else
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, #1/1/1901#, ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    End If

                Case "SQL"
                    If QuickCreate Then 'tbl_impounds
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, SysTime, ".", ".", ".", ".", ".", SysTime, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    Else
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, #1/1/1901#, ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    End If

                Case Else
                    If QuickCreate Then 'tbl_impounds
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, SysTime, ".", ".", ".", ".", ".", SysTime, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    Else
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0, 0, ".", ".", #1/1/1901#, #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", ".", 0, ".", DEFCommissionON, ".", ".", 0.0, 0, ".", 0, #1/1/1901#, ".", ".", ".", ".", ".", #1/1/1901#, ".", ".", xImpInvoiceNumber, False, ".", ".", ".", ".", ".", ".", False, ".", ".", False, 0.0, 0, ".", False, False, False, False, ".", #1/1/1901#, ".", ".", ".", ".", ".", ".", ".", False, 0.0, ".", ".", ".", ".", ".", ".", ".", 0, ".", ".", ".", ".", ".", ".", ".", 0.0, ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#, 0, 0)

                    End If
            End Select

        Catch ex As Exception
            ' Failures are logged and shown but not rethrown, so the auto-create caller still goes
            ' on to Save_tbl_IMPOUNDS even when no row was added.
            AppendSB(Me.Name.ToString + ": NewPayment")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

End Class
