' Records, clears and finalizes the lien-sale row for the current impound invoice held in
' IMPSQLCriteria, and moves any remaining balance into collections when a write-off is fully
' saved. It also provides helpers that build notes text, pull an auction bid, enter an auction
' payment and find a DMV report file. VerifyLienSaleData edits row 0 of tbl_LIEN_SALE in memory
' and, on a full save, runs Save_tbl_LIEN_SALE, reloads, writes security-log entries and calls
' SaveDataset before FieldPrep refreshes the screen. Blocks that open OleDbConnection1 raise
' KeepDBConnectionOpen first and lower it and close the connection in Finally. GetAuctionData
' passes the winning bid to ProcessAuctionPayment, which opens the payment dialog and then reloads
' the form data.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Telerik.WinControls.UI
Imports System.Text
Imports Telerik.WinControls

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The TPStorageInfo.Visible test picks the data source. When the tab is visible, the date
    ''' pickers, write-off checkboxes and collections label are used. When it is hidden, the stored
    ''' AUCTION_DATE or RELEASE_DATE, the stored LIEN_SALE_WRITEOFF flag and the COLLECTIONS column
    ''' are used. A parReleaseAuction of "AUCTION" selects the auction fields, and any other value
    ''' selects the release fields. Returns True when sale data was cleared or the row was filled.
    ''' Returns False when clearing threw or a required load found nothing.
    ''' </summary>
    Private Function VerifyLienSaleData(ByVal parReleaseAuction As String, ByVal parSaveAll As Boolean) As Boolean
        'If parSaveAll is false, it would just save the record in memory, not execute the
        'actual TableAdapter updates nor force a full save
        Dim xReturn As Boolean = False
        ' Set only when a write-off row is written. Only then does a full save compute the
        ' leftover balance and add it to collections.
        Dim xChangeBit As Boolean = False
        ' xType becomes LIEN_SALE_REASON and xBuyerName becomes LIEN_SALE_BUYER_NAME. An empty
        ' text box is stored as "NO REASON" or "NONE" instead of an empty string.
        Dim xType As String
        Dim xBuyerName As String
        'Check/Capture Lien Sale Data

        If TPStorageInfo.Visible = True Then
            'User is allowed to clear sale information by entering in the text, "CLEAR SALE DATA" in the Release Write Off or Auction Write Off area.
            If STOtxtAuctionWriteOff.Text = "CLEAR SALE DATA" Or STOtxtReleaseWriteOff.Text = "CLEAR SALE DATA" Then
                ' The clear keyword in either write-off box triggers this path whatever
                ' parReleaseAuction is. It deletes every lien-sale row for the invoice straight in
                ' the database, zeroes COLLECTIONS and saves. Any exception ends here with False
                ' and is not logged.
                Try
                    ' The flag is raised before Open and lowered in Finally, so it is True exactly
                    ' while this block holds OleDbConnection1 open.
                    KeepDBConnectionOpen = True
                    OleDbConnection1.Open()
                    Using xDeleteCommand As New OleDbCommand("DELETE FROM tbl_LIEN_SALE WHERE (LIEN_SALE_INVOICE = ?)", OleDbConnection1)
                        ' OleDb binds "?" placeholders by position, not by name. A Nothing invoice
                        ' is sent as an empty string, so no row matches.
                        xDeleteCommand.Parameters.AddWithValue("LIEN_SALE_INVOICE", If(IMPSQLCriteria, ""))
                        xDeleteCommand.ExecuteNonQuery()
                    End Using
                    ' Assumes the impound row is loaded at index 0. If it is not, the exception is
                    ' caught and the method returns False.
                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS = 0
                    Save_tbl_SECLOG()
                    Call SaveDataset()
                    ' Runs only after the delete and save have succeeded, so the screen reflects
                    ' the cleared state.
                    FieldPrep()
                    xReturn = True
                Catch ex As Exception
                    xReturn = False
                Finally
                    KeepDBConnectionOpen = False
                    OleDbConnection1.Close()
                End Try
            Else
                'Check Write Off Information (is TPStoreWriteOff visible?)
                If parReleaseAuction = "AUCTION" Then
                    ' The auction boxes supply the reason and buyer here. The release boxes below
                    ' play the same role for any other parReleaseAuction value.
                    If STOtxtAuctionWriteOff.Text = "" Then
                        xType = "NO REASON"
                    Else
                        xType = STOtxtAuctionWriteOff.Text
                    End If
                    If STOtxtAuctionName.Text = "" Then
                        xBuyerName = "NONE"
                    Else
                        xBuyerName = STOtxtAuctionName.Text
                    End If
                Else
                    If STOtxtReleaseWriteOff.Text = "" Then
                        xType = "NO REASON"
                    Else
                        xType = STOtxtReleaseWriteOff.Text
                    End If
                    If STOtxtReleaseName.Text = "" Then
                        xBuyerName = "NONE"
                    Else
                        xBuyerName = STOtxtReleaseName.Text
                    End If
                End If
                ' Row 0 of the calc query supplies PAYMENTS_TOTAL, so the query must load first.
                ' QuoteSql doubles embedded quotes, so invoice A'1 becomes WHERE INVOICE_NUMBER =
                ' 'A''1'.
                If Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'") = True Then
                    Dim xSaleDate As Date
                    If parReleaseAuction = "AUCTION" Then
                        ' CDate parses the picker text. This line sits outside any Try, so text
                        ' that cannot be parsed throws to the caller.
                        xSaleDate = CDate(STOdtpSaleDate.Text)
                        ' The checkbox sets LIEN_SALE_WRITEOFF. Only the checked case sets
                        ' xChangeBit, so an unchecked box never changes collections.
                        If STOchkAuctionWriteOff.Checked = True Then
                            'Needs a WriteOff Lien Sale
                            xReturn = True
                            If xReturn = True Then
                                ' A binding count below 1 means no lien-sale row is loaded, so a
                                ' new row is added. The argument order is amount, buyer, date,
                                ' invoice, reason and write-off flag. Otherwise row 0 is
                                ' overwritten in place. The sale amount is always the invoice's
                                ' current PAYMENTS_TOTAL.
                                If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, True)
                                Else
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True
                                End If
                                xChangeBit = True
                            End If
                        Else
                            ' This is a plain sale with the flag False. The same add-or-update
                            ' happens, but xChangeBit stays False.
                            If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, False)
                            Else
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = False
                            End If
                            xReturn = True
                        End If
                    Else
                        ' Mirrors the auction branch, using the release date picker and the
                        ' release write-off checkbox.
                        xSaleDate = CDate(STOdtpReleaseDate.Text)
                        If STOchkReleaseWriteOff.Checked = True Then
                            'Needs a WriteOff Lien Sale
                            xReturn = True
                            If xReturn = True Then
                                If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, True)
                                Else
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True
                                End If
                                xChangeBit = True
                            End If
                        Else
                            If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, False)
                            Else
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = False
                            End If
                            xReturn = True
                        End If
                    End If

                    'Save FullChanges
                    If xReturn = True Then
                        ' When parSaveAll is False, only Save_tbl_LIEN_SALE at the Else runs.
                        ' There is no reload, no balance adjustment, no security log, no
                        ' SaveDataset and no FieldPrep.
                        If parSaveAll = True Then
                            Try
                                KeepDBConnectionOpen = True
                                ' The lien-sale table is reloaded right after saving, so the
                                ' in-memory rows match what was written before the balance step.
                                Save_tbl_LIEN_SALE()
                                Load_tbl_LIEN_SALE(False, False, False)
                                If xChangeBit = True Then
                                    Dim xBalanceDue As Double = CalcBalanceDue()
                                    ' Balances within half a cent of zero count as settled. For
                                    ' example, 0.004 causes no change. A balance of 25.50 with the
                                    ' collections label at 100 gives 125.50, logged with the new
                                    ' figure followed by the old label text.
                                    If xBalanceDue >= 0.005 Or xBalanceDue <= -0.005 Then
                                        ' The on-screen label is the source of current
                                        ' collections. Non-numeric text makes CDbl throw, and the
                                        ' exception is caught and logged below.
                                        xBalanceDue = CDbl(Me.STOlblDataCollections.Text) + xBalanceDue
                                        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "WRITEOFF", CStr(xBalanceDue), Me.STOlblDataCollections.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                                        Save_tbl_SECLOG()
                                        ' The new total is written back to the label as text.
                                        ' Unlike the hidden-tab branch, this line does not touch
                                        ' the COLLECTIONS column.
                                        Me.STOlblDataCollections.Text = xBalanceDue
                                    End If
                                End If
                                ' Runs whether or not a write-off adjustment was logged, so any
                                ' pending security-log rows are saved before the dataset.
                                Save_tbl_SECLOG()
                                Call SaveDataset()
                            Catch ex As Exception
                                ' The failure is logged, but xReturn is already True, so the
                                ' caller still sees success.
                                AppendSB(Me.Name.ToString & ": VerifyLienSaleData (130824-1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                            Finally
                                KeepDBConnectionOpen = False
                                OleDbConnection1.Close()
                            End Try
                            ' Placed after Finally, so the screen refresh runs even when the save
                            ' failed.
                            FieldPrep()
                        Else
                            Save_tbl_LIEN_SALE()
                        End If
                    End If
                Else
                    ' The calc query found nothing for the invoice, so nothing is written to the
                    ' lien-sale dataset or saved.
                    xReturn = False
                End If
            End If
        Else
            'User is allowed to clear sale information by entering in the text, "CLEAR SALE DATA" in the Release Write Off or Auction Write Off area.
            If STOtxtAuctionWriteOff.Text = "CLEAR SALE DATA" Or STOtxtReleaseWriteOff.Text = "CLEAR SALE DATA" Then
                ' Same clear-and-zero path as on the visible tab, with the same silent False on
                ' any exception.
                Try
                    KeepDBConnectionOpen = True
                    OleDbConnection1.Open()
                    Using xDeleteCommand As New OleDbCommand("DELETE FROM tbl_LIEN_SALE WHERE (LIEN_SALE_INVOICE = ?)", OleDbConnection1)
                        xDeleteCommand.Parameters.AddWithValue("LIEN_SALE_INVOICE", If(IMPSQLCriteria, ""))
                        xDeleteCommand.ExecuteNonQuery()
                    End Using
                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS = 0
                    Save_tbl_SECLOG()
                    Call SaveDataset()
                    FieldPrep()
                    xReturn = True
                Catch ex As Exception
                    xReturn = False
                Finally
                    KeepDBConnectionOpen = False
                    OleDbConnection1.Close()
                End Try
            Else
                ' Reason and buyer still come from the text boxes even though the tab is hidden.
                ' Only the dates and the write-off flag come from stored rows.
                If parReleaseAuction = "AUCTION" Then
                    If STOtxtAuctionWriteOff.Text = "" Then
                        xType = "NO REASON"
                    Else
                        xType = STOtxtAuctionWriteOff.Text
                    End If
                    If STOtxtAuctionName.Text = "" Then
                        xBuyerName = "NONE"
                    Else
                        xBuyerName = STOtxtAuctionName.Text
                    End If
                Else
                    If STOtxtReleaseWriteOff.Text = "" Then
                        xType = "NO REASON"
                    Else
                        xType = STOtxtReleaseWriteOff.Text
                    End If
                    If STOtxtReleaseName.Text = "" Then
                        xBuyerName = "NONE"
                    Else
                        xBuyerName = STOtxtReleaseName.Text
                    End If
                End If
                'Use the stored lien sale and impound dates
                If Load_tbl_LIEN_SALE(False, False, False) > 0 And Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'") = True Then
                    Dim xSaleDate As Date
                    If parReleaseAuction = "AUCTION" Then
                        ' The auction date comes from the impound record instead of the date
                        ' picker.
                        xSaleDate = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE
                        ' The write-off flag is read from the stored row. This branch therefore
                        ' keeps the existing write-off choice and only refreshes amount, buyer,
                        ' date and reason.
                        If DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True Then
                            'Needs a WriteOff Lien Sale
                            xReturn = True
                            If xReturn = True Then
                                If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, True)
                                Else
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True
                                End If
                                xChangeBit = True
                            End If
                        Else
                            If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, False)
                            Else
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = False
                            End If
                            xReturn = True
                        End If
                    Else
                        ' The release date comes from the impound record instead of the date
                        ' picker.
                        xSaleDate = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE
                        ' As in the auction case, the stored flag decides whether this is a
                        ' write-off and whether collections may change.
                        If DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True Then
                            'Needs a WriteOff Lien Sale
                            xReturn = True
                            If xReturn = True Then
                                If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, True)
                                Else
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                    Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = True
                                End If
                                xChangeBit = True
                            End If
                        Else
                            If Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count < 1 Then
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Addtbl_LIEN_SALERow(CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL), xBuyerName, xSaleDate, IMPSQLCriteria, xType, False)
                            Else
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_AMOUNT = CDbl(Me.DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_BUYER_NAME = xBuyerName
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_DATE = xSaleDate
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_REASON = xType
                                Me.DS_tbl_LIEN_SALE1.tbl_LIEN_SALE(0).LIEN_SALE_WRITEOFF = False
                            End If
                            xReturn = True
                        End If
                    End If

                    'Save FullChanges
                    If xReturn = True Then
                        ' When parSaveAll is False, only the lien-sale table is saved, with no
                        ' balance step or dataset save.
                        If parSaveAll = True Then
                            Try
                                KeepDBConnectionOpen = True
                                Save_tbl_LIEN_SALE()
                                Load_tbl_LIEN_SALE(False, False, False)
                                If xChangeBit = True Then
                                    Dim xBalanceDue As Double = CalcBalanceDue()
                                    If xBalanceDue >= 0.005 Or xBalanceDue <= -0.005 Then
                                        ' The base is the COLLECTIONS column instead of the
                                        ' on-screen label. For example, COLLECTIONS 40 and a
                                        ' balance of -10 give a new collections figure of 30.
                                        xBalanceDue = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS) + xBalanceDue
                                        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "WRITEOFF", CStr(xBalanceDue), CStr(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS), "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                                        Save_tbl_SECLOG()
                                        ' CDec converts back to the column's Decimal type.
                                        ' SaveDataset below persists the new value.
                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS = CDec(xBalanceDue)
                                    End If
                                End If
                                Save_tbl_SECLOG()
                                Call SaveDataset()
                            Catch ex As Exception
                                ' As in the visible branch, the error is logged while the method
                                ' still returns True.
                                AppendSB(Me.Name.ToString & ": VerifyLienSaleData (130824-2)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                            Finally
                                KeepDBConnectionOpen = False
                                OleDbConnection1.Close()
                            End Try
                            ' Runs after Finally regardless of whether the save succeeded.
                            FieldPrep()
                        Else
                            Save_tbl_LIEN_SALE()
                        End If
                    End If
                Else
                    ' Either no stored lien-sale row or no calc row was found, so nothing is
                    ' changed.
                    xReturn = False
                End If
            End If
        End If

        Return xReturn
    End Function 'VerifyLienSaleData

    ''' <summary>
    ''' Saves the lien-sale table, logs a WRITEOFF change from the current collections label to 0,
    ''' zeroes the label, then saves and refreshes.
    ''' </summary>
    Private Sub ResetDiscount()

        'Reset Information
        Save_tbl_LIEN_SALE()
        ' The entry is logged before the next line overwrites the label, so the old value is
        ' captured in the log.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "WRITEOFF", "0", Me.STOlblDataCollections.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        Me.STOlblDataCollections.Text = 0
        Save_tbl_SECLOG()
        Call SaveDataset()
        FieldPrep()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example,
    ''' O'Brien becomes O''Brien. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function QuoteSql(ByVal parValue As String) As String
        If parValue Is Nothing Then Return ""
        Return parValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns every note matching the invoice and type as one block. Each note contributes a line
    ''' of date and alias, then a line of comments. Returns an empty string when no notes match.
    ''' </summary>
    Private Function ParseNotes(ByVal parInvoiceNumber As String, ByVal parType As String) As String
        Load_tbl_NOTES(" WHERE (NOTES_INVOICE = '" & QuoteSql(parInvoiceNumber) & "') AND (NOTES_TYPE = '" & QuoteSql(parType) & "')")

        If Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count > 0 Then
            Dim xNotes As New StringBuilder
            xNotes.Insert(0, "")
            ' The binding count sets the loop bound, and the typed table rows are read by the same
            ' index.
            For xCount As Integer = 0 To Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count - 1
                xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_DATE.ToString)
                xNotes.Append(" - ")
                ' The alias is dropped when it equals the placeholder "Alias_Not_Set", leaving a
                ' line that ends in " - ".
                If DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_ALIAS.ToString <> "Alias_Not_Set" Then xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_ALIAS.ToString)
                xNotes.Append(vbNewLine)
                xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_COMMENTS.ToString)
                xNotes.Append(vbNewLine)
            Next xCount
            Return xNotes.ToString
        Else
            Return ""
        End If
    End Function

    Private Sub GetAuctionData()
        ' Requires a web settings row with the auction flag on and at least one auction history
        ' row. Otherwise the method does nothing and shows no message.
        If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then

                    '.Net Cloud Real-Time Data Pull
                    Dim SvcCloud As New TowAdminGlobal_NoObfuscate.AzureServices

                    ' An empty portal string counts as not connected and leads to the
                    ' connection-failure message.
                    Dim AuctionPortal As String = SvcCloud.GetPortal()
                    Dim blnUseCloud As Boolean = False

                    If AuctionPortal = "" Then
                        blnUseCloud = False
                    Else
                        blnUseCloud = True
                    End If

                    If blnUseCloud = True Then

                        '.Net Cloud Real-Time Data Pull
                        SQLTowWebAuctionID = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                        Dim Results As TowAdminGlobal_NoObfuscate.AzureServices.ViewmodelAuctionBidFull


                        Results = SvcCloud.Auction_GetVehicleBidder_Legacy(SQLTowWebAuctionID)
                        ' An empty BidderId means the service returned no bid, so only a message
                        ' is shown and no payment is entered.
                        If Results.BidderId = Guid.Empty Then
                            MsgBox("No bid found for invoice number " & IMPSQLCriteria, 0, "Retrieve Bid Data")
                        Else
                            ' The payment dialog and its reload run first. The buyer text boxes
                            ' are filled afterwards, so the reload does not overwrite them. Phone
                            ' is cleared because the result provides none here.
                            ProcessAuctionPayment(CStr(Results.BidAmount), Results.BidderName)
                            STOtxtAuctionName.Text = Results.BidderName
                            STOtxtAuctionAddress.Text = Results.BidderLine1
                            STOtxtAuctionCity.Text = Results.BidderCity
                            STOtxtAuctionState.Text = Results.BidderState
                            STOtxtAuctionZip.Text = Results.BidderPostalCode
                            STOtxtAuctionPhone.Text = ""
                        End If
                    Else
                        ' ProcessingPause is held True only while the message box is open.
                        ' AppendSB adds a note, but LogGSB is not called on this path.
                        ProcessingPause = True
                        MsgBox("The Tow Administrator was unable to connect to the auction server. Please check your Internet connection and try again later.", 0, "Get Auction Bid Data")
                        ProcessingPause = False
                        AppendSB("Get Cloud Data")
                    End If
                    '.Net Cloud -  END Real-Time Data Pull

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves SubFormLoading, NoEvents, ProcessingPause and GlobalStringParam, and restores them
    ''' afterwards. Nested callers therefore get their own settings back.
    ''' </summary>
    Private Sub ProcessAuctionPayment(ByVal parAmount As String, ByVal parAuctionName As String)
        Dim TempSubFormLoading As Boolean = SubFormLoading
        Dim TempNoEvents As Boolean = NoEvents
        ' Both flags stay raised through the dialog and the reload, until they are restored at the
        ' end.
        SubFormLoading = True
        NoEvents = True

        Dim xTempPause As Boolean = ProcessingPause

        Dim TempBuyerName As String = GlobalStringParam
        ' The buyer name goes through the shared GlobalStringParam only while the dialog is open.
        ' The dialog itself receives the invoice, the company name and the amount.
        GlobalStringParam = parAuctionName
        Using IMPPaymentsAdd As New IMPPaymentsAdd(IMPSQLCriteria, Me.IMPlblCompanyNameData.Text, parAmount)

            IMPPaymentsAdd.ShowDialog(Me)
        End Using
        GlobalStringParam = TempBuyerName
        ProcessingPause = xTempPause
        ' After the dialog, the dataset and calc query are reloaded and the fields refreshed. The
        ' payment list is cleared before refilling, so the new payment appears alongside the
        ' earlier ones without repeating them.
        ReloadDataSet()
        Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'")
        FieldPrep()
        Me.BILlvwPayments.Items.Clear()
        FillPaymentListView()
        SubFormLoading = TempSubFormLoading
        NoEvents = TempNoEvents

    End Sub

    ''' <summary>
    ''' Finds the IMPOUND linked-file row named DMVReport.txt for the invoice. Returns
    ''' LinkedFileLoc, the stored location and the name joined with no separator added, or an empty
    ''' string when no row is found or the query fails.
    ''' </summary>
    Private Function GetDMVLocation(ByVal parInvoiceNumber As String) As String
        WorkingBit = True
        ' XProcessCount counts nested busy work. Only the outermost call, at count 1, starts the
        ' splash, and the matching decrement clears WorkingBit once the count is back to 0.
        XProcessCount += 1
        Dim SplashProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SplashProcess.Start()
        End If

        Dim XCount As Integer
        Dim xReturn As Boolean = False
        ' Only the invoice is a parameter, and the type and file name are fixed literals.
        ' Parameters are cleared before and after the query, so the shared adapter carries none
        ' into other uses.
        DA_Linked_Files.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LINKED_FILES() & " FROM tbl_LINKED_FILES WHERE (LINKED_FILE_INVOICE_NUMBER = ?) AND (LINKED_FILE_TYPE = 'IMPOUND') AND (LINKED_FILE_NAME = 'DMVReport.txt')"
        DA_Linked_Files.SelectCommand.Parameters.Clear()
        DA_Linked_Files.SelectCommand.Parameters.AddWithValue("LINKED_FILE_INVOICE_NUMBER", If(parInvoiceNumber, ""))
        Try
            DS_Linked_Files1.Clear()
            OleDbConnection1.Open()
            DA_Linked_Files.Fill(DS_Linked_Files1)
            XCount = Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Count
            If XCount > 0 Then
                xReturn = True
            Else
                xReturn = False
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": GetDMVLocation")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The error is shown to the user with both pause flags held. xReturn stays False, so
            ' the method returns an empty string.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            DA_Linked_Files.SelectCommand.Parameters.Clear()
            OleDbConnection1.Close()
        End Try
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SplashProcess = Nothing
            GC.Collect()
        End If
        If xReturn = True Then
            ' Plain concatenation, so any path separators must already be present in LinkedFileLoc
            ' or LINKED_FILE_LOCATION.
            Return LinkedFileLoc & DS_Linked_Files1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION.ToString & DS_Linked_Files1.tbl_LINKED_FILES(0).LINKED_FILE_NAME.ToString
        Else
            Return ""
        End If
    End Function

End Class
