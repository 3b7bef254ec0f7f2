' Looks up a caller-supplied list of invoice or call numbers across a fixed sequence of tables,
' reports the numbers of any rows found in a log line and a modal message box, and returns a flag
' that is True only when the deciding checks found nothing. ConfirmArchiveData first points
' OleDbConnection1 at the database chosen by SetConnectionString. It then runs the impound,
' standard-tow and dispatch checks that its three category flags enable, followed by a chain of
' related-table checks that continues only while no rows have turned up. Each check uses the
' form's shared typed datasets whose names end in 2: clear, call the matching Load_ routine with a
' WHERE fragment, count through BindingContext, and list any hits. All of those datasets are
' emptied again before the flag is returned.
Imports System.Data.OleDb
Imports System.Text

Partial Public Class Archive
    Inherits Form

#Region "Functions"
    ''' <summary>
    ''' Returns the final state of lblnError. Each enabled main check (parIMP, parSTD, parDSP)
    ''' overwrites the flag with True when it finds nothing and False when it finds rows, so the
    ''' last enabled one decides whether the child checks run. Example: parIMP only, no impound
    ''' rows, no impound charges, but commission rows for 1002. The flag is True, then stays True,
    ''' then the IComm check lists 1002 and sets it False. Every later check is then skipped, and
    ''' the method returns False.
    ''' </summary>
    Private Function ConfirmArchiveData(ByVal parINList As String, ByVal parToArchive As Boolean, ByVal parIMP As Boolean, ByVal parSTD As Boolean, ByVal parDSP As Boolean) As Boolean
        ' True means nothing has been found yet. Because it starts False, a call with all three
        ' category flags off returns False without running any query.
        Dim lblnError As Boolean = False
        Dim lintX As Integer = 0
        Dim lintCount As Integer = 0
        ' Each block resets lintTotal to zero before its emptiness test. The "Count = lintTotal"
        ' comparisons below therefore test for zero rows only because of that reset.
        Dim lintTotal As Integer = 0

        ' Assigned before the first load so that the queries below run against the connection
        ' SetConnectionString builds from the SQL_ settings and parToArchive.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parToArchive)

        ' Main impound check. It runs whenever parIMP is set, whatever the flag holds.
        If parIMP Then
            AppendSB("Confirm Impounds")

            ' Cleared first so the count below reflects only this query and not rows left from an
            ' earlier fill of the same dataset.
            DS_tbl_IMPOUNDS2.Clear()
            ' parINList is pasted unchanged after IN, so it must already be a parenthesised SQL
            ' list such as "(1001, 1002)". An empty or unbracketed string makes the WHERE clause
            ' invalid.
            Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' BindingContext(...).Count is the CurrencyManager's row count for the table. Zero
            ' rows means none of the listed invoices matched, recorded as True.
            If BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count = 0 Then
                lblnError = True
            Else
                Dim lstr_Imp_Array As New System.Text.StringBuilder

                ' Insert at position 0 on an empty builder has the same effect as Append. The two
                ' newlines that follow leave a blank line between the header and the number list.
                lstr_Imp_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Imp_Array.Append(ControlChars.NewLine)
                lstr_Imp_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count
                ' With rows holding 1001, 1002 and 1003, the loop runs for lintX 0, 1 and 2. It
                ' appends "1001", ", 1002" and ", 1003", giving "1001, 1002, 1003" under the
                ' header.
                While lintX < lintTotal
                    ' Only the first number is written without a leading separator, so the list
                    ' never starts with a comma.
                    If lintX = 0 Then
                        lstr_Imp_Array.Append(DS_tbl_IMPOUNDS2.tbl_IMPOUNDS.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Imp_Array.Append(", " & DS_tbl_IMPOUNDS2.tbl_IMPOUNDS.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                ' The same text goes to the log through AppendSB, so the listed numbers are kept
                ' after the message box closes.
                AppendSB(lstr_Imp_Array.ToString)
                ' ProcessingPause is raised only while the modal OK-only box is open and lowered
                ' as soon as MsgBox returns. Any other code that reads this form flag sees the
                ' pause for exactly that span.
                ProcessingPause = True
                MsgBox(lstr_Imp_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                ' False marks a hit and blocks every later child check, since they all need the
                ' flag True. The STD and DSP main checks are not gated on it and can set it back.
                lblnError = False
                ' The counters are returned to zero so the next block's comparison starts from a
                ' zero total.
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Main standard-tow check. It runs whenever parSTD is set, even if the impound check
        ' already found rows.
        If parSTD Then
            AppendSB("Confirm Standard Tows")

            lintX = 0
            lintTotal = 0

            DS_tbl_TRANSPORTS2.Clear()
            ' The same number list is matched against INVOICE_NUMBER in the transports table.
            Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' lintTotal was just reset to 0, so this is the same zero-row test as the impound
            ' block's literal 0.
            If BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Std_Array As New System.Text.StringBuilder

                lstr_Std_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Std_Array.Append(ControlChars.NewLine)
                lstr_Std_Array.Append(ControlChars.NewLine)

                ' The count is taken again here because lintTotal held 0 for the comparison above
                ' and must now bound the loop.
                lintTotal = BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Std_Array.Append(DS_tbl_TRANSPORTS2.tbl_TRANSPORTS.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Std_Array.Append(", " & DS_tbl_TRANSPORTS2.tbl_TRANSPORTS.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Std_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Std_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                ' This overwrites the impound outcome. If impounds were empty but transports
                ' matched, the flag is now False and the child checks will not run.
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Main dispatch check. The list is compared with CALL_NUMBER rather than an invoice
        ' column, so the same parINList values must be call numbers for this check to match.
        If parDSP Then
            AppendSB("Confirm Dispatch Calls")
            lintX = 0
            lintTotal = 0

            DS_tbl_DISPATCH2.Clear()
            Load_tbl_DISPATCH(" WHERE CALL_NUMBER IN " & parINList, 2)

            ' Zero dispatch rows sets True. As the last main check, its result alone decides
            ' whether the child checks start when parDSP is set.
            If BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Dsp_Array As New System.Text.StringBuilder

                lstr_Dsp_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Dsp_Array.Append(ControlChars.NewLine)
                lstr_Dsp_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        ' CALL_NUMBER values are listed under the same invoice header text used by
                        ' the other checks.
                        lstr_Dsp_Array.Append(DS_tbl_DISPATCH2.tbl_DISPATCH.Item(lintX).CALL_NUMBER.ToString)
                    Else
                        lstr_Dsp_Array.Append(", " & DS_tbl_DISPATCH2.tbl_DISPATCH.Item(lintX).CALL_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Dsp_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Dsp_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                ' After this, the flag reflects only the last enabled main check, which is what
                ' gates everything that follows.
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Child checks start here. Each one runs only if its category flag is set and every check
        ' since the last main one found nothing. VB And on two Booleans evaluates both sides,
        ' which is harmless with plain variables.
        If lblnError And parIMP Then
            AppendSB("Confirm ICharges")
            lintX = 0
            lintTotal = 0

            DS_tbl_CHARGES_IMPOUND2.Clear()
            ' Impound charges are matched on INVOICE_NUMBER with the same caller list.
            Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' A zero count leaves the flag True, so the next enabled check in the chain also runs.
            If BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                ' A hit here sets False and stops the rest of the chain. Each later block needs
                ' the flag still True.
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Transport charges run only for parSTD, and only if the impound charge check either found
        ' nothing or did not run.
        If lblnError And parSTD Then
            AppendSB("Confirm TCharges")
            lintX = 0
            lintTotal = 0

            DS_tbl_CHARGES_TRANSPORT2.Clear()
            ' Filtered on INVOICE_NUMBER like the main transport check, so the same list applies.
            Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            If BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                ' Once False, the commission, parties, notes, payments, print, RC and lien checks
                ' are all skipped.
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Impound commission check. The extra "IMP" argument is passed to Load_tbl_COMMISSION
        ' alongside the filter on COMMISSION_INVOICE.
        If lblnError And parIMP Then
            AppendSB("Confirm IComm")
            lintX = 0
            lintTotal = 0

            ' DS_tbl_COMMISSION2 is shared with the TComm check below. Clearing it keeps each
            ' count tied to one category's query.
            DS_tbl_COMMISSION2.Clear()
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "IMP", 2)

            If BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        ' The hits are listed by COMMISSION_INVOICE, the column the WHERE fragment
                        ' filtered on.
                        lstr_Array.Append(DS_tbl_COMMISSION2.tbl_COMMISSION.Item(lintX).COMMISSION_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_COMMISSION2.tbl_COMMISSION.Item(lintX).COMMISSION_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Standard-tow commission check. It reuses the same dataset with the "STD" argument.
        If lblnError And parSTD Then
            AppendSB("Confirm TComm")
            lintX = 0
            lintTotal = 0

            ' Without this clear, rows loaded by the IComm block would be counted here as well.
            DS_tbl_COMMISSION2.Clear()
            ' The filter is the same as IComm; only the second argument differs, so any split
            ' between the two categories comes from that argument.
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "STD", 2)

            If BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_COMMISSION2.tbl_COMMISSION.Item(lintX).COMMISSION_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_COMMISSION2.tbl_COMMISSION.Item(lintX).COMMISSION_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Interested-party check for impounds, matched on IP_INVOICE_NUMBER.
        If lblnError And parIMP Then
            AppendSB("Confirm IP")
            lintX = 0
            lintTotal = 0

            DS_tbl_INTERESTED_PARTIES2.Clear()
            ' This table keys invoices by IP_INVOICE_NUMBER, so the caller list is applied to that
            ' column instead of INVOICE_NUMBER.
            Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER IN " & parINList, 2)

            If BindingContext(DS_tbl_INTERESTED_PARTIES2, "tbl_INTERESTED_PARTIES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_INTERESTED_PARTIES2, "tbl_INTERESTED_PARTIES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_INTERESTED_PARTIES2.tbl_INTERESTED_PARTIES.Item(lintX).IP_INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_INTERESTED_PARTIES2.tbl_INTERESTED_PARTIES.Item(lintX).IP_INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Lien sale check for impounds, matched on LIEN_SALE_INVOICE.
        If lblnError And parIMP Then
            AppendSB("Confirm Lien Sale")
            lintX = 0
            lintTotal = 0

            DS_tbl_LIEN_SALE2.Clear()
            ' A zero result keeps the flag True for the following linked-file checks.
            Load_tbl_LIEN_SALE(" WHERE LIEN_SALE_INVOICE IN " & parINList, 2)

            If BindingContext(DS_tbl_LIEN_SALE2, "tbl_LIEN_SALE").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_LIEN_SALE2, "tbl_LIEN_SALE").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_LIEN_SALE2.tbl_LIEN_SALE.Item(lintX).LIEN_SALE_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_LIEN_SALE2.tbl_LIEN_SALE.Item(lintX).LIEN_SALE_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Impound linked files. The number filter is narrowed by LINKED_FILE_TYPE = 'IMPOUND' so
        ' transport attachments with the same number are not counted.
        If lblnError And parIMP Then
            AppendSB("Confirm ILink")
            lintX = 0
            lintTotal = 0

            DS_tbl_LINKED_FILES2.Clear()
            ' The type condition is joined with AND after the IN list, so parINList must be a
            ' complete bracketed list for the clause to parse.
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'IMPOUND'", 2)

            If BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Item(lintX).LINKED_FILE_INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Item(lintX).LINKED_FILE_INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Transport linked files. This reuses DS_tbl_LINKED_FILES2 with the 'TRANSPORT' type.
        If lblnError And parSTD Then
            AppendSB("Confirm TLink")
            lintX = 0
            lintTotal = 0

            ' Cleared so rows from the 'IMPOUND' query above cannot inflate this count.
            DS_tbl_LINKED_FILES2.Clear()
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'TRANSPORT'", 2)

            If BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Item(lintX).LINKED_FILE_INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Item(lintX).LINKED_FILE_INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Impound notes check. NOTES_TYPE = 'IMP' restricts rows that share NOTES_INVOICE values
        ' with other categories.
        If lblnError And parIMP Then
            AppendSB("Confirm INotes")
            lintX = 0
            lintTotal = 0

            DS_tbl_NOTES2.Clear()
            ' The same DS_tbl_NOTES2 is loaded three times in a row with different NOTES_TYPE
            ' values, each after a clear.
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'IMP'", 2)

            If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Standard-tow notes check, restricted by NOTES_TYPE = 'STD'.
        If lblnError And parSTD Then
            AppendSB("Confirm TNotes")
            lintX = 0
            lintTotal = 0

            ' The clear keeps 'IMP' note rows out of the 'STD' count.
            DS_tbl_NOTES2.Clear()
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'STD'", 2)

            If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Dispatch notes check. The list is matched against NOTES_INVOICE with NOTES_TYPE = 'DSP',
        ' whereas the main dispatch check matched it against CALL_NUMBER.
        If lblnError And parDSP Then
            AppendSB("Confirm DNotes")
            lintX = 0
            lintTotal = 0

            ' This is the third fill of the shared notes dataset, again preceded by a clear.
            DS_tbl_NOTES2.Clear()
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'DSP'", 2)

            If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_NOTES2.tbl_NOTES.Item(lintX).NOTES_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Impound payments check, matched on INVOICE_NUMBER.
        If lblnError And parIMP Then
            AppendSB("Confirm IPayments")
            lintX = 0
            lintTotal = 0

            DS_tbl_PAYMENTS_IMPOUND2.Clear()
            Load_tbl_PAYMENTS_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' A zero count keeps the chain going to the transport payments check.
            If BindingContext(DS_tbl_PAYMENTS_IMPOUND2, "tbl_PAYMENTS_IMPOUND").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_PAYMENTS_IMPOUND2, "tbl_PAYMENTS_IMPOUND").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_PAYMENTS_IMPOUND2.tbl_PAYMENTS_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_PAYMENTS_IMPOUND2.tbl_PAYMENTS_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Transport payments check, matched on INVOICE_NUMBER and gated on parSTD.
        If lblnError And parSTD Then
            AppendSB("Confirm TPayments")
            lintX = 0
            lintTotal = 0

            DS_tbl_PAYMENTS_TRANSPORT2.Clear()
            Load_tbl_PAYMENTS_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' A hit in payments stops the print, RC and lien checks that follow.
            If BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_PAYMENTS_TRANSPORT2.tbl_PAYMENTS_TRANSPORT.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_PAYMENTS_TRANSPORT2.tbl_PAYMENTS_TRANSPORT.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Check of tbl_PRINT_AVR rows for impounds, matched on INVOICE_NUMBER.
        If lblnError And parIMP Then
            AppendSB("Confirm AVR")
            lintX = 0
            lintTotal = 0

            DS_tbl_PRINT_AVR2.Clear()
            Load_tbl_PRINT_AVR(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' Zero rows leaves the flag True for the next check.
            If BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_PRINT_AVR2.tbl_PRINT_AVR.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_PRINT_AVR2.tbl_PRINT_AVR.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Check of tbl_PRINT_NOTICE_OF_CUSTODY rows for impounds. The log label is "Confirm
        ' NOCAS".
        If lblnError And parIMP Then
            AppendSB("Confirm NOCAS")
            lintX = 0
            lintTotal = 0

            DS_tbl_PRINT_NOTICE_OF_CUSTODY2.Clear()
            Load_tbl_PRINT_NOTICE_OF_CUSTODY(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' The count logic is the same as the blocks above: zero keeps the flag True, any row
            ' lists the numbers and sets it False.
            If BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY2, "tbl_PRINT_NOTICE_OF_CUSTODY").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY2, "tbl_PRINT_NOTICE_OF_CUSTODY").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_PRINT_NOTICE_OF_CUSTODY2.tbl_PRINT_NOTICE_OF_CUSTODY.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_PRINT_NOTICE_OF_CUSTODY2.tbl_PRINT_NOTICE_OF_CUSTODY.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Check of tbl_PRINT_NOTICE_OF_IMPOUND rows for impounds, logged as "Confirm NOI".
        If lblnError And parIMP Then
            AppendSB("Confirm NOI")
            lintX = 0
            lintTotal = 0

            DS_tbl_PRINT_NOTICE_OF_IMPOUND2.Clear()
            Load_tbl_PRINT_NOTICE_OF_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 2)

            ' As in the blocks before it, only a nonzero count produces a message.
            If BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND2, "tbl_PRINT_NOTICE_OF_IMPOUND").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND2, "tbl_PRINT_NOTICE_OF_IMPOUND").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_PRINT_NOTICE_OF_IMPOUND2.tbl_PRINT_NOTICE_OF_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_PRINT_NOTICE_OF_IMPOUND2.tbl_PRINT_NOTICE_OF_IMPOUND.Item(lintX).INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' RC data for impounds, matched on RC_DATA_IMP_INVOICE. This block compares against its
        ' own zero local instead of lintTotal.
        If lblnError And parIMP Then
            AppendSB("Confirm IRC")
            lintX = 0
            lintTotal = 0
            ' lintTotalSTD is declared inside the If block and never changes, so the comparison
            ' below is a zero-row test. Each RC block declares its own copy.
            Dim lintTotalSTD As Integer = 0

            DS_tbl_RC_DATA2.Clear()
            ' tbl_RC_DATA has separate impound, standard and dispatch key columns. Each RC block
            ' filters on one of them.
            Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE IN " & parINList, 2)

            If BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count = lintTotalSTD Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        ' The hits are listed by RC_DATA_IMP_INVOICE, the column that matched.
                        lstr_Array.Append(DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_IMP_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_IMP_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' RC data for standard tows, matched on RC_DATA_STD_INVOICE.
        If lblnError And parSTD Then
            AppendSB("Confirm TRC")
            lintX = 0
            lintTotal = 0
            ' Redeclaring lintTotalSTD is legal because the earlier one was scoped to the previous
            ' If block.
            Dim lintTotalSTD As Integer = 0

            ' DS_tbl_RC_DATA2 is shared by all three RC checks. Clearing it keeps the impound
            ' query's rows out of this count.
            DS_tbl_RC_DATA2.Clear()
            Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN " & parINList, 2)

            If BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count = lintTotalSTD Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_STD_INVOICE.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_STD_INVOICE.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' RC data for dispatch, matched on RC_DATA_DSP_CALL, so the list values are treated as
        ' call numbers here.
        If lblnError And parDSP Then
            AppendSB("Confirm DRC")
            lintX = 0
            lintTotal = 0
            Dim lintTotalSTD As Integer = 0

            ' This is the third fill of the shared RC dataset, again preceded by a clear.
            DS_tbl_RC_DATA2.Clear()
            Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL IN " & parINList, 2)

            If BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count = lintTotalSTD Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_DSP_CALL.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_RC_DATA2.tbl_RC_DATA.Item(lintX).RC_DATA_DSP_CALL.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Check of tbl_LIEN_CA for impounds, logged as "Confirm C1 Lien". The spelling LintTotal
        ' below refers to the same local as lintTotal, since VB names are case-insensitive.
        If lblnError And parIMP Then
            AppendSB("Confirm C1 Lien")
            lintX = 0
            lintTotal = 0

            DS_tbl_LIEN_CA2.Clear()
            ' Matched on CA_INVOICE_NUMBER.
            Load_tbl_LIEN_CA(" WHERE CA_INVOICE_NUMBER IN " & parINList, 2)

            ' lintTotal is zero here, so this is the same zero-row test.
            If BindingContext(DS_tbl_LIEN_CA2, "tbl_LIEN_CA").Count = LintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_LIEN_CA2, "tbl_LIEN_CA").Count
                While lintX < LintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(lintX).CA_INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_LIEN_CA2.tbl_LIEN_CA.Item(lintX).CA_INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Check of tbl_LIEN_IN for impounds, logged as "Confirm I1 Lien". It is the last check in
        ' the chain.
        If lblnError And parIMP Then
            AppendSB("Confirm I1 Lien")
            lintX = 0
            lintTotal = 0

            DS_tbl_LIEN_IN2.Clear()
            ' Matched on IN_INVOICE_NUMBER. If this finds nothing, the flag remains True and the
            ' method returns True.
            Load_tbl_LIEN_IN(" WHERE IN_INVOICE_NUMBER IN " & parINList, 2)

            If BindingContext(DS_tbl_LIEN_IN2, "tbl_LIEN_IN").Count = lintTotal Then
                lblnError = True
            Else
                Dim lstr_Array As New System.Text.StringBuilder

                lstr_Array.Insert(0, "The following invoices already exists in the archive database:")
                lstr_Array.Append(ControlChars.NewLine)
                lstr_Array.Append(ControlChars.NewLine)

                lintTotal = BindingContext(DS_tbl_LIEN_IN2, "tbl_LIEN_IN").Count
                While lintX < lintTotal
                    If lintX = 0 Then
                        lstr_Array.Append(DS_tbl_LIEN_IN2.tbl_LIEN_IN.Item(lintX).IN_INVOICE_NUMBER.ToString)
                    Else
                        lstr_Array.Append(", " & DS_tbl_LIEN_IN2.tbl_LIEN_IN.Item(lintX).IN_INVOICE_NUMBER.ToString)
                    End If

                    lintX = lintX + 1
                End While

                AppendSB(lstr_Array.ToString)
                ProcessingPause = True
                MsgBox(lstr_Array.ToString, MsgBoxStyle.OkOnly, "Archive Data")
                ProcessingPause = False
                lblnError = False
                lintX = 0
                lintTotal = 0
            End If
        End If

        ' Every dataset used by any check is emptied, whichever checks ran, so no looked-up rows
        ' stay in the form's shared datasets after the call.
        DS_tbl_IMPOUNDS2.Clear()
        DS_tbl_TRANSPORTS2.Clear()
        DS_tbl_DISPATCH2.Clear()
        DS_tbl_CHARGES_IMPOUND2.Clear()
        DS_tbl_CHARGES_TRANSPORT2.Clear()
        DS_tbl_COMMISSION2.Clear()
        DS_tbl_INTERESTED_PARTIES2.Clear()
        DS_tbl_LIEN_SALE2.Clear()
        DS_tbl_LINKED_FILES2.Clear()
        DS_tbl_NOTES2.Clear()
        DS_tbl_PAYMENTS_IMPOUND2.Clear()
        DS_tbl_PAYMENTS_TRANSPORT2.Clear()
        DS_tbl_PRINT_AVR2.Clear()
        DS_tbl_PRINT_NOTICE_OF_CUSTODY2.Clear()
        DS_tbl_PRINT_NOTICE_OF_IMPOUND2.Clear()
        DS_tbl_RC_DATA2.Clear()
        DS_tbl_LIEN_CA2.Clear()
        DS_tbl_LIEN_IN2.Clear()

        ' True when the last enabled main check and every child check run after it found no rows.
        ' False when any of those found rows, or when no category flag was set.
        Return lblnError
    End Function
#End Region
End Class
