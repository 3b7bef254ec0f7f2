' Copies the rows belonging to a list of invoice or call numbers from one database to the other,
' in either direction, with one function per table. Each function points the shared
' OleDbConnection1 at the source, loads the matching rows into the table's "1" dataset, points the
' connection at the destination, and copies those rows into the "2" dataset marked as new. It then
' saves the "2" dataset, reloads it from the destination with the same list, and compares the row
' counts. The connection is left pointing at the destination on return. SplashProgress and
' SplashProgressMax are reset by every call, so the calls must run one after another.
Imports System.Threading
Imports Telerik.WinControls.UI
Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region " Archive Transfer Functions "

    ''' <summary>
    ''' Transfers impound rows whose INVOICE_NUMBER is in parINList and returns True only if the
    ''' save succeeds and the reload from the destination finds exactly as many rows as were copied.
    ''' parToArchive chooses the direction: True loads with SetConnectionString(..., False) and
    ''' writes with (..., True), and False does the reverse. Nothing here deletes the rows from the
    ''' source side.
    ''' </summary>
    Private Function Transfer_tbl_IMPOUNDS(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Impounds Phase 1")
        ' The connection string must be switched before each load and again before the save,
        ' because Load_ and Save_ use whatever OleDbConnection1 currently points at.
        If parToArchive Then
            '1. Load Impounds to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' parINList is appended straight after "IN", so it must already be a complete SQL list
            ' such as "(1001,1002)". An empty or unparenthesised string gives an invalid WHERE
            ' clause. Rows land in DS_tbl_IMPOUNDS1 (target 1).
            Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            ' Switches to the destination now, so that Save_tbl_IMPOUNDS(2) and the verification
            ' reload go to the other database.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            ' Reverse direction: reads from the side chosen by True and writes back to the side
            ' chosen by False.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' The count is taken through the form's BindingContext for the dataset and table, so it is
        ' the number of rows visible through that binding, not a raw Rows.Count.
        l_inttot = BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        ' With 5 rows the maximum becomes 7. Progress starts at 1 and reaches 6 after the loop, so
        ' it ends one step short of the maximum.
        SplashProgressMax = l_inttot + 2

        ' An empty result skips the copy and the save, and the function reports failure.
        If l_inttot > 0 Then
            ' Clearing first keeps the imported rows at the same index as in the source table. Any
            ' leftover rows would shift the indexes, and Rows(l_int) would then mark the wrong
            ' row.
            DS_tbl_IMPOUNDS2.Clear()
            While l_int < l_inttot
                ' ImportRow copies values and RowState, so the copy arrives Unchanged, just as it
                ' was loaded, and on its own would be ignored by the save.
                DS_tbl_IMPOUNDS2.tbl_IMPOUNDS.ImportRow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Rows(l_int))
                ' SetAdded turns the Unchanged copy into an insert for Save_tbl_IMPOUNDS(2).
                ' SetAdded throws if the row is not Unchanged, which relies on the load leaving
                ' its rows accepted.
                DS_tbl_IMPOUNDS2.tbl_IMPOUNDS.Rows(l_int).SetAdded()
                If parToArchive Then
                    ' One security-log entry per copied invoice, written inside the loop before
                    ' the save is attempted, whatever the save's outcome. The action text and the
                    ' order of the database labels depend on the direction.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "ARCHIVE IMPOUND INVOICE", "ARCHIVE DB", "LIVE DB", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(l_int).INVOICE_NUMBER)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "UN-ARCHIVE IMPOUND INVOICE", "LIVE DB", "ARCHIVE DB", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(l_int).INVOICE_NUMBER)
                End If

                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            ' Blocks the calling thread for one second before the save.
            System.Threading.Thread.Sleep(1000)
            ' Save_tbl_IMPOUNDS(2) writes DS_tbl_IMPOUNDS2 through the connection that now points
            ' at the destination.
            If Save_tbl_IMPOUNDS(2) Then
                ' Re-queries the destination with the same list into DS_tbl_IMPOUNDS2. The check
                ' below counts whatever this load leaves in that dataset.
                Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                ' The counts must match exactly. If 5 rows were copied but the reload returns 4,
                ' or returns extra rows for the same numbers, the function returns False even
                ' though the save reported success.
                If BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    ' Reports the found and expected counts, then the whole list, so the
                    ' mismatching set can be identified from the status text.
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            ' For impounds, an empty result is a failure. The charge, commission and
            ' interested-party functions below return True in the same case.
            AppendSB("No invoices found")
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same sequence as Transfer_tbl_IMPOUNDS, applied to tbl_TRANSPORTS and its "1"/"2" datasets.
    ''' It matches on INVOICE_NUMBER and returns False when no rows are found.
    ''' </summary>
    Private Function Transfer_tbl_TRANSPORTS(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Std Tow Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' As with impounds, this binding count is the loop bound and the figure the reload is
        ' checked against.
        l_inttot = BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' Clears the "2" dataset so the import index matches the source index used by
            ' SetAdded.
            DS_tbl_TRANSPORTS2.Clear()
            While l_int < l_inttot
                DS_tbl_TRANSPORTS2.tbl_TRANSPORTS.ImportRow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Rows(l_int))
                DS_tbl_TRANSPORTS2.tbl_TRANSPORTS.Rows(l_int).SetAdded()
                If parToArchive Then
                    ' Logs each standard-tow invoice, with the action and database labels swapped
                    ' for the un-archive direction.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "ARCHIVE STD TOW INVOICE", "ARCHIVE DB", "LIVE DB", "tbl_TRANSPORTS", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(l_int).INVOICE_NUMBER)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "UN-ARCHIVE STD TOW INVOICE", "LIVE DB", "ARCHIVE DB", "tbl_TRANSPORTS", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(l_int).INVOICE_NUMBER)
                End If
                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            ' Success needs both the save and an exact row-count match after reloading the
            ' destination.
            If Save_tbl_TRANSPORTS(2) Then
                Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            ' An empty transport result returns False, like impounds and dispatch.
            AppendSB("No invoices found")
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same sequence for tbl_DISPATCH, but the list is matched against CALL_NUMBER, so parINList
    ''' must hold call numbers here. Status messages still use the word "invoices".
    ''' </summary>
    Private Function Transfer_tbl_DISPATCH(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Dispatch Phase 1")

        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The WHERE clause uses CALL_NUMBER for the source load and again for the verification
            ' reload.
            Load_tbl_DISPATCH(" WHERE CALL_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_DISPATCH(" WHERE CALL_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If
        l_inttot = BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' Clearing keeps the row positions aligned between the two dispatch datasets.
            DS_tbl_DISPATCH2.Clear()
            While l_int < l_inttot
                DS_tbl_DISPATCH2.tbl_DISPATCH.ImportRow(DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(l_int))
                DS_tbl_DISPATCH2.tbl_DISPATCH.Rows(l_int).SetAdded()
                If parToArchive Then
                    ' Logs each dispatch call with its CALL_NUMBER as the key.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "ARCHIVE DISPATCH CALL", "ARCHIVE DB", "LIVE DB", "tbl_DISPATCH", DS_tbl_DISPATCH1.tbl_DISPATCH(l_int).CALL_NUMBER)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "UN-ARCHIVE DISPATCH CALL", "LIVE DB", "ARCHIVE DB", "tbl_DISPATCH", DS_tbl_DISPATCH1.tbl_DISPATCH(l_int).CALL_NUMBER)
                End If
                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            ' The connection already points at the destination from the switch made after loading.
            If Save_tbl_DISPATCH(2) Then
                Load_tbl_DISPATCH(" WHERE CALL_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            ' An empty dispatch result returns False.
            AppendSB("No invoices found")
            Return False
        End If
    End Function
    ''' <summary>
    ''' Copies impound charge rows for the listed invoices. Unlike the three functions above, it
    ''' writes no security-log entries and treats an empty result as success.
    ''' </summary>
    Private Function Transfer_tbl_CHARGES_IMPOUND(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Charges Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' Charge rows are counted per row, not per invoice, so one invoice with 3 charges
        ' contributes 3 to the total.
        l_inttot = BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            DS_tbl_CHARGES_IMPOUND2.Clear()
            While l_int < l_inttot
                ' Only the row copy and the Added state happen in the loop. No per-row log call is
                ' made for charges.
                DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND.ImportRow(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Rows(l_int))
                DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND.Rows(l_int).SetAdded()
                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            ' A failed save returns False, even though an empty load would have returned True.
            If Save_tbl_CHARGES_IMPOUND(2) Then
                Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            ' Zero charge rows for the list is reported and still returns True.
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same as Transfer_tbl_CHARGES_IMPOUND, for tbl_CHARGES_TRANSPORT. It shows the same "Charges
    ''' Phase 1" status text, so the messages alone do not tell the two apart.
    ''' </summary>
    Private Function Transfer_tbl_CHARGES_TRANSPORT(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Charges Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        ' Counts transport charge rows, possibly several per invoice.
        l_inttot = BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' Clearing keeps the import index aligned with the source index.
            DS_tbl_CHARGES_TRANSPORT2.Clear()
            While l_int < l_inttot
                DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT.ImportRow(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Rows(l_int))
                DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT.Rows(l_int).SetAdded()
                l_int += 1
                SplashProgress += 1
            End While
            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            If Save_tbl_CHARGES_TRANSPORT(2) Then
                Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER IN " & parINList, 2)
                If BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            ' An empty result counts as success, with no save attempted.
            Return True
        End If
    End Function
    ''' <summary>
    ''' Copies commission rows whose COMMISSION_INVOICE is in the list, passing "IMP" as the extra
    ''' Load_tbl_COMMISSION argument. It shares DS_tbl_COMMISSION1 and DS_tbl_COMMISSION2 with
    ''' Transfer_tbl_COMMISSION_STD.
    ''' </summary>
    Private Function Transfer_tbl_COMMISSION_IMP(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Commission Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The "IMP" argument is passed on both the source load and the verification reload, so
            ' the counts compare the same filtered set.
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "IMP", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "IMP", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        l_inttot = BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' This clear also drops any rows left in the shared DS_tbl_COMMISSION2 by the other
            ' commission function. That is harmless only because each call saves and verifies
            ' before returning.
            DS_tbl_COMMISSION2.Clear()
            While l_int < l_inttot
                DS_tbl_COMMISSION2.tbl_COMMISSION.ImportRow(DS_tbl_COMMISSION1.tbl_COMMISSION.Rows(l_int))
                DS_tbl_COMMISSION2.tbl_COMMISSION.Rows(l_int).SetAdded()
                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            ' Save_tbl_COMMISSION(2) writes whatever the shared "2" dataset holds, which at this
            ' point is only the rows just imported.
            If Save_tbl_COMMISSION(2) Then
                Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "IMP", 2)
                If BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            ' No commission rows for the list returns True.
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same as Transfer_tbl_COMMISSION_IMP, with "STD" passed to Load_tbl_COMMISSION, and using the
    ''' same shared commission datasets.
    ''' </summary>
    Private Function Transfer_tbl_COMMISSION_STD(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("Commission Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The same "STD" value must be used again for the reload, or the count check would
            ' compare different filters.
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "STD", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "STD", 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        l_inttot = BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' Discards the rows the IMP function left behind before importing the STD set.
            DS_tbl_COMMISSION2.Clear()
            While l_int < l_inttot
                DS_tbl_COMMISSION2.tbl_COMMISSION.ImportRow(DS_tbl_COMMISSION1.tbl_COMMISSION.Rows(l_int))
                DS_tbl_COMMISSION2.tbl_COMMISSION.Rows(l_int).SetAdded()
                l_int += 1
                SplashProgress += 1
            End While


            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            If Save_tbl_COMMISSION(2) Then
                Load_tbl_COMMISSION(" WHERE COMMISSION_INVOICE IN " & parINList, "STD", 2)
                If BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            ' An empty STD commission set returns True.
            Return True
        End If
    End Function
    ''' <summary>
    ''' Copies interested-party rows, matched on IP_INVOICE_NUMBER rather than INVOICE_NUMBER, with
    ''' no security-log entries. An empty result counts as success.
    ''' </summary>
    Private Function Transfer_tbl_INTERESTED_PARTIES(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Dim l_int As Integer = 0
        Dim l_inttot As Integer = 0
        AppendSB("IP Phase 1")
        If parToArchive Then
            '1. Load Items to be transferred.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            ' The list values are compared with IP_INVOICE_NUMBER, both here and in the
            ' verification reload.
            Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER IN " & parINList, 1)
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        End If

        l_inttot = BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").Count

        '2. Add to the other database and set those rows to Add.
        SplashProgress = 1
        SplashProgressMax = l_inttot + 2

        If l_inttot > 0 Then
            ' Clearing aligns the import index with the source row index for SetAdded.
            DS_tbl_INTERESTED_PARTIES2.Clear()
            While l_int < l_inttot
                DS_tbl_INTERESTED_PARTIES2.tbl_INTERESTED_PARTIES.ImportRow(DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES.Rows(l_int))
                DS_tbl_INTERESTED_PARTIES2.tbl_INTERESTED_PARTIES.Rows(l_int).SetAdded()
                l_int += 1
                SplashProgress += 1
            End While

            '3. Save new database
            AppendSB("Save...")
            System.Threading.Thread.Sleep(1000)
            ' The save goes to the destination chosen by the second connection-string switch.
            If Save_tbl_INTERESTED_PARTIES(2) Then
                Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER IN " & parINList, 2)
                ' Success requires the reload to return exactly the copied row count.
                If BindingContext(DS_tbl_INTERESTED_PARTIES2, "tbl_INTERESTED_PARTIES").Count = l_inttot Then
                    AppendSB(l_inttot.ToString & " records transferred")
                    Return True
                Else
                    AppendSB("Incorrect number of invoices transferred: " & BindingContext(DS_tbl_INTERESTED_PARTIES2, "tbl_INTERESTED_PARTIES").Count.ToString & " of " & l_inttot.ToString)
                    AppendSB(parINList.ToString)
                    Return False
                End If
            Else
                AppendSB("Save archive failed")
                Return False
            End If
        Else
            AppendSB("No invoices found")
            ' No interested-party rows returns True, with nothing saved.
            Return True
        End If
    End Function

#End Region

End Class
