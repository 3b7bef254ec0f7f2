' Copies the rows that belong to a list of invoice numbers between the two connections chosen by
' the last argument of SetConnectionString. Each function handles one table: lien sales, linked
' files, notes, payments or print records. Each one loads matching rows with the flag set to Not
' parToArchive, copies them into a second typed dataset marked as new rows, and saves that dataset
' with the flag set to parToArchive. It then queries again to confirm the count. The functions
' share OleDbConnection1, the SplashProgress counters and, for notes and linked files, one dataset
' pair, so they must not run at the same time.
Imports System.Threading

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when no rows match or when the destination holds exactly as many matching rows
    ''' after the save as were read. It returns False when the save fails or the counts differ. The
    ''' source rows are left in place. parINList is appended directly after "IN", so it must already
    ''' be a parenthesised list such as "(101,102)".
    ''' </summary>
    Private Function Transfer_tbl_LIEN_SALE(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Lien Sale Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        ' Both branches read with the flag opposite to parToArchive and then leave the connection
        ' on the flag equal to parToArchive. The save and the reload below therefore hit the
        ' destination side, and the connection string stays there after return.
        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The argument 1 fills DS_tbl_LIEN_SALE1, the dataset whose count is read next. A
            ' later call with 2 fills DS_tbl_LIEN_SALE2.
            Load_tbl_LIEN_SALE(" WHERE LIEN_SALE_INVOICE IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_LIEN_SALE(" WHERE LIEN_SALE_INVOICE IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' The number of rows loaded sets both the progress range and the count the destination
        ' must match. For example, n = 4 gives a maximum of 6, and progress runs from 1 to 5 in
        ' the copy loop.
        n = BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        ' With zero rows there is nothing to save, so the function reports success without
        ' clearing or touching DS_tbl_LIEN_SALE2.
        If n > 0 Then
            ' Clearing first makes Rows(i) in the target table the row that was just imported.
            ' Stale rows would shift the indexes and would be saved again.
            DS_tbl_LIEN_SALE2.Clear()
            Do While i < n
                ' ImportRow copies the row together with its current state. Rows freshly loaded
                ' are Unchanged, so without SetAdded the adapter's update would insert nothing.
                ' SetAdded only works on an Unchanged row.
                DS_tbl_LIEN_SALE2.tbl_LIEN_SALE.ImportRow(DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Rows(i))
                DS_tbl_LIEN_SALE2.tbl_LIEN_SALE.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            ' This blocks the calling thread for one second before every save, so each call takes
            ' at least that long whenever rows are found.
            Thread.Sleep(1000)

            If Save_tbl_LIEN_SALE(2) = True Then
                ' Reloading into DS_tbl_LIEN_SALE2 with the same filter counts what the
                ' destination now holds, not what was sent. Rows already present there for these
                ' invoices make the count larger. For example, 3 copied plus 2 already present
                ' gives "5 of 3" and returns False.
                Load_tbl_LIEN_SALE(" WHERE LIEN_SALE_INVOICE IN " & parINList, 2)
                If BindingContext(DS_tbl_LIEN_SALE2, "tbl_LIEN_SALE").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_LIEN_SALE2, "tbl_LIEN_SALE").Count.ToString & " of " & n.ToString)
                    ' The invoice list is logged so that the failed batch can be found again.
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This is the same transfer as Transfer_tbl_LIEN_SALE, for tbl_LINKED_FILES, limited to rows
    ''' whose LINKED_FILE_TYPE is 'IMPOUND'. It shares DS_tbl_LINKED_FILES1 and DS_tbl_LINKED_FILES2
    ''' with Transfer_tbl_LINKED_FILES_STD, so each call overwrites what the other left in them.
    ''' </summary>
    Private Function Transfer_tbl_LINKED_FILES_IMP(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Linked Files Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The type filter must be identical here and in the reload below. Otherwise the
            ' verification count would include rows of other types.
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'IMPOUND'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'IMPOUND'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            ' Clearing keeps Rows(i) aligned with the row just imported.
            DS_tbl_LINKED_FILES2.Clear()
            Do While i < n
                DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.ImportRow(DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Rows(i))
                ' Marking the row Added makes Save_tbl_LINKED_FILES insert it on the destination
                ' side, not treat it as unchanged.
                DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            If Save_tbl_LINKED_FILES(2) = True Then
                ' The same invoice and type filter is used again, so 'TRANSPORT' rows already on
                ' the destination do not affect this count.
                Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'IMPOUND'", 2)
                If BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This matches Transfer_tbl_LINKED_FILES_IMP, but only rows with LINKED_FILE_TYPE 'TRANSPORT'
    ''' are moved. Calling both functions moves both kinds of linked file for the same invoice list,
    ''' one type per call.
    ''' </summary>
    Private Function Transfer_tbl_LINKED_FILES_STD(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Linked Files Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            ' The source is read with the flag opposite to parToArchive. The switch that follows
            ' points the save at the destination.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'TRANSPORT'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'TRANSPORT'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_LINKED_FILES2.Clear()
            Do While i < n
                DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.ImportRow(DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Rows(i))
                ' Each imported row is re-marked as Added because ImportRow keeps the Unchanged
                ' state from the load.
                DS_tbl_LINKED_FILES2.tbl_LINKED_FILES.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            If Save_tbl_LINKED_FILES(2) = True Then
                Load_tbl_LINKED_FILES(" WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'TRANSPORT'", 2)
                ' Success requires the reloaded destination count to equal n exactly. Fewer rows
                ' means the save did not insert them all, and more means matching rows already
                ' existed there.
                If BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This transfers tbl_NOTES rows with NOTES_TYPE 'IMP' for the given invoices. The three notes
    ''' functions differ only in that type value and share DS_tbl_NOTES1 and DS_tbl_NOTES2.
    ''' </summary>
    Private Function Transfer_tbl_NOTES_IMP(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Notes Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' Notes of the other types for the same invoices are not loaded here. Each type needs
            ' its own call.
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'IMP'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'IMP'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        ' No matching notes counts as success, so the caller can go on to the next table.
        If n > 0 Then
            DS_tbl_NOTES2.Clear()
            Do While i < n
                DS_tbl_NOTES2.tbl_NOTES.ImportRow(DS_tbl_NOTES1.tbl_NOTES.Rows(i))
                ' Rows(i) is valid only because the table was cleared just before the loop, so
                ' imported row i sits at index i.
                DS_tbl_NOTES2.tbl_NOTES.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            ' A False from Save_tbl_NOTES skips the reload and reports a failed save. Whatever it
            ' may have written is not counted.
            If Save_tbl_NOTES(2) = True Then
                Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'IMP'", 2)
                If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This is the same notes transfer, for NOTES_TYPE 'STD'.
    ''' </summary>
    Private Function Transfer_tbl_NOTES_STD(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Notes Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The progress counters are reset per call, so the splash display restarts for each
            ' table or type rather than showing the whole run.
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'STD'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'STD'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_NOTES2.Clear()
            Do While i < n
                DS_tbl_NOTES2.tbl_NOTES.ImportRow(DS_tbl_NOTES1.tbl_NOTES.Rows(i))
                ' Without SetAdded the copied rows would stay Unchanged and the save would write
                ' nothing. The reload count would then fall short and the function would return
                ' False.
                DS_tbl_NOTES2.tbl_NOTES.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            If Save_tbl_NOTES(2) = True Then
                ' The count compared here covers only 'STD' notes, so notes of other types already
                ' moved for these invoices do not upset it.
                Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'STD'", 2)
                If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This is the same notes transfer, for NOTES_TYPE 'DSP'.
    ''' </summary>
    Private Function Transfer_tbl_NOTES_DSP(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Notes Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The load is followed at once by a switch of the connection string. Anything else
            ' that uses OleDbConnection1 after this call sees the destination side.
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'DSP'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'DSP'", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_NOTES2.Clear()
            Do While i < n
                DS_tbl_NOTES2.tbl_NOTES.ImportRow(DS_tbl_NOTES1.tbl_NOTES.Rows(i))
                DS_tbl_NOTES2.tbl_NOTES.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            If Save_tbl_NOTES(2) = True Then
                Load_tbl_NOTES(" WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'DSP'", 2)
                ' For example, 2 'DSP' notes read and 2 found after the save logs "2 records
                ' transferred" and returns True.
                If BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_NOTES2, "tbl_NOTES").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This transfers tbl_PAYMENTS_IMPOUND rows whose INVOICE_NUMBER is in the list. The payments
    ''' filter uses no type column, so every payment row for these invoices is moved.
    ''' </summary>
    Private Function Transfer_tbl_PAYMENTS_IMPOUND(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Payments Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_PAYMENTS_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_PAYMENTS_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' n counts payment rows, not invoices, so one invoice with three payments gives n = 3 even
        ' though the messages say invoices.
        n = BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_PAYMENTS_IMPOUND2.Clear()
            Do While i < n
                DS_tbl_PAYMENTS_IMPOUND2.tbl_PAYMENTS_IMPOUND.ImportRow(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Rows(i))
                ' Each row is marked Added so that Save_tbl_PAYMENTS_IMPOUND inserts it.
                DS_tbl_PAYMENTS_IMPOUND2.tbl_PAYMENTS_IMPOUND.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            If Save_tbl_PAYMENTS_IMPOUND(2) = True Then
                ' This re-queries the destination through DS_tbl_PAYMENTS_IMPOUND2, replacing the
                ' rows just saved with what the database returns.
                Load_tbl_PAYMENTS_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_PAYMENTS_IMPOUND2, "tbl_PAYMENTS_IMPOUND").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_PAYMENTS_IMPOUND2, "tbl_PAYMENTS_IMPOUND").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This is the same payments transfer, for tbl_PAYMENTS_TRANSPORT, using its own dataset pair
    ''' so it does not disturb the impound payments data.
    ''' </summary>
    Private Function Transfer_tbl_PAYMENTS_TRANSPORT(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Payments Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The filter string is built identically for the load and the reload, so a change to
            ' one must be made to both.
            Load_tbl_PAYMENTS_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_PAYMENTS_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_PAYMENTS_TRANSPORT2.Clear()
            Do While i < n
                DS_tbl_PAYMENTS_TRANSPORT2.tbl_PAYMENTS_TRANSPORT.ImportRow(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Rows(i))
                DS_tbl_PAYMENTS_TRANSPORT2.tbl_PAYMENTS_TRANSPORT.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            ' Save and reload run on the connection set after the load, which is the destination
            ' for the given parToArchive.
            If Save_tbl_PAYMENTS_TRANSPORT(2) = True Then
                Load_tbl_PAYMENTS_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
    ''' <summary>
    ''' This transfers tbl_PRINT_AVR rows for the listed invoices. After copying, it replaces each
    ''' destination PRINT_DATE with the source date truncated to the day, then saves and verifies as
    ''' the other functions do.
    ''' </summary>
    Private Function Transfer_tbl_PRINT_AVR(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Payments Phase 1")
        Dim i As Integer = 0
        Dim n As Integer = 0

        If parToArchive = True Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_PRINT_AVR(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_PRINT_AVR(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        n = BindingContext(DS_tbl_PRINT_AVR1, "tbl_PRINT_AVR").Count
        SplashProgress = 1
        SplashProgressMax = n + 2

        If n > 0 Then
            DS_tbl_PRINT_AVR2.Clear()
            Do While i < n
                DS_tbl_PRINT_AVR2.tbl_PRINT_AVR.ImportRow(DS_tbl_PRINT_AVR1.tbl_PRINT_AVR.Rows(i))
                DS_tbl_PRINT_AVR2.tbl_PRINT_AVR.Rows(i).SetAdded()
                i += 1
                SplashProgress += 1
            Loop

            ' The counters restart for a second pass over the same n rows, this time writing dates
            ' into the rows already imported.
            i = 0
            SplashProgress = 0
            Do While i < n
                ' FormatDateTime with ShortDate drops the time, and CDate parses the text back
                ' using the current culture. A PRINT_DATE of 14:30 on some day becomes that day at
                ' 00:00. The change is made on rows already marked Added, so the truncated value
                ' is what gets inserted.
                DS_tbl_PRINT_AVR2.tbl_PRINT_AVR.Item(i).PRINT_DATE = CDate(FormatDateTime(DS_tbl_PRINT_AVR1.tbl_PRINT_AVR.Item(i).PRINT_DATE, DateFormat.ShortDate))
                i += 1
                SplashProgress += 1
            Loop

            AppendSB("Save...")
            Thread.Sleep(1000)

            ' If the save fails, the truncated dates stay only in DS_tbl_PRINT_AVR2 and the source
            ' rows keep their full values.
            If Save_tbl_PRINT_AVR(2) = True Then
                Load_tbl_PRINT_AVR(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                ' The verification counts rows only, so it does not check that the stored dates
                ' match the truncated values.
                If BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").Count = n Then
                    AppendSB(n.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").Count.ToString & " of " & n.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            Return True
        End If
    End Function
End Class
