' Finds and repairs postal addresses on impound invoices still in inventory, and on those
' invoices' interested parties. The scan button loads those impound rows, and LoadListView lists
' each RO, LO or SO address block or party whose ZIP is invalid or disagrees with its state or
' city. The correct button loads the same rows, and FixAll hands each row's state and city fields
' to the shared update helpers with the ZIP, then saves. Every load and save runs in the same
' retry loop, driven by the shared DBLocked flags, which asks the user whether to keep waiting
' after five lock failures. The processing methods share the XProcessCount nesting counter, so
' only the outermost call starts and releases the progress resource.
Public Partial Class AddressVerification

    ''' <summary>
    ''' Runs when the form opens. It points OleDbConnection1 at the database chosen by the SQL_
    ''' settings and gvUseArchive, and raises SubFormLoading and NoEvents until near the end. No
    ''' rows are fetched here; the scan and correct buttons load data on demand.
    ''' </summary>
    Private Sub AddressVerification_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True

        '---
        WorkingBit = True
        ' XProcessCount counts nested processing calls. Only the outermost call resets the splash
        ' values and starts its ClassXProcessing instance. Example: a count of 0 becomes 1 and
        ' starts it, while a count of 1 becomes 2 and skips the block. Forcing the value to 1 also
        ' recovers from a count that had gone negative.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If                  'SET PROCESSING RESOURCE

        '---
        AppendSB("Start Loading Dataset...")
        ' The connection string must be set before any load or save routine opens
        ' OleDbConnection1, because every one of them uses this single connection.
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        '---
        SplashProgress = 50

        '---
        SplashProgress = 70

        '----------------------------------------------------------------------------
        '---
        If DBLockedProceed = True Then
        Else
            ' DBLockedProceed is not assigned in this handler, so this branch reads the value the
            ' most recent load or save routine left in the shared flag. ProcessingPause is raised
            ' only while the message box is shown.
            ProcessingPause = True
            MsgBox("Unable to Load from Database ()", MsgBoxStyle.OkOnly, "Load Database Information Failed")
            ProcessingPause = False 'do not wait
            AppendSB("Load Dataset Failed - ")
        End If

        '---
        If Security_Activate = True Then

        End If

        '---
        If NotExpired = False Then

        End If

        '----------------------------------------------------------------------------
        '---
        SplashProgress = 100

        '---
        AppendSB("End Loading Dataset")

        '---
        XProcessCount -= 1
        ' The counter is decremented and clamped at zero. Only the outermost call clears
        ' WorkingBit, drops the local ClassXProcessing reference and forces a collection, so a
        ' nested call leaves the running resource alone.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing      'REMOVE PROCESSING RESOURCE
            System.GC.Collect()
        End If
        ' Both flags are lowered only after the progress resource has been handled, and LogGSB
        ' runs after the last AppendSB message of the load.
        SubFormLoading = False
        NoEvents = False
        LogGSB()
        '---
        If DBLockedFail Then
            ' DBLockedFail is the shared flag a load or save sets when it gives up, either because
            ' the user chose to stop waiting or because of a non-lock error. When it is set, the
            ' form closes instead of staying open.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Read-only check over every row currently in DS_tbl_IMPOUNDS1, so Load_tbl_IMPOUNDS must have
    ''' filled it first, as btnScan does. It lists failing addresses and calls no save routine,
    ''' although it reloads the interested-party dataset once per invoice.
    ''' </summary>
    Private Sub LoadListView()
        WorkingBit = True
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        ' Same nesting rule as the Load handler: only the call that brings XProcessCount to 1
        ' resets the progress values and starts the processing resource.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If                  'SET PROCESSING RESOURCE

        '---
        AppendSB("Scanning Invoices...")

        '---
        lvwAddressList.Items.Clear()

        '--- scan all impounds
        Dim rowCounter As Integer = 0,
            numRowCount As Integer = Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count,
            listRowCount As Integer = 0,
            zipString As String, stateString As String, cityString As String, addressString As String, problemString As String,
            validZip As Boolean
        ' numRowCount comes from the form's currency manager for tbl_IMPOUNDS, which counts the
        ' rows the last impound load placed in the dataset. With zero rows the loop below never
        ' runs and the list stays empty.
        AppendSB(CStr(numRowCount) & " invoices found")
        ' Progress is rescaled to one step per invoice plus two. Example: 40 invoices give a
        ' maximum of 42, and the bar, starting at 1, ends at 41 after the last invoice.
        SplashProgressMax = numRowCount + 2
        SplashProgress = 1
        Do While rowCounter < numRowCount
            '---
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_ZIP.ToString
            stateString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_STATE.ToString
            cityString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_CITY.ToString
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_ADDRESS.ToString
            ' problemString is reset for each address block so a message from an earlier block
            ' never carries over into this one.
            problemString = ""

            ' A name of exactly "." marks a block to be skipped: the empty Then branch means no
            ' checks run and nothing is listed for it.
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_NAME.ToString = "." Then
            Else
                ' The checks form a chain: ZIP validity first, then state against ZIP, then city
                ' against ZIP. Each later check runs only while validZip is still True, so the
                ' first failure decides the message. Example: a valid ZIP whose state disagrees
                ' gets "Zip Code - State Mis-Match", and the city check is skipped.
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyState(stateString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - State Mis-Match"
                    End If
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyCity(cityString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - City Mis-Match"
                    End If
                End If
                ' A failing block becomes one list row. listRowCount equals the index of the item
                ' just added, because the list was cleared at the start and every Add is followed
                ' by one increment. The columns are, in order: tagged invoice number, problem,
                ' address, city, state, ZIP.
                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (RO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            ' The LO block repeats the same chain on its own columns and is tagged "(LO)". All
            ' four locals are reassigned first, so no RO value leaks into this block.
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_ZIP.ToString
            stateString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_STATE.ToString
            cityString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_CITY.ToString
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_ADDRESS.ToString
            problemString = ""

            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_NAME.ToString = "." Then
            Else
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyState(stateString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - State Mis-Match"
                    End If
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyCity(cityString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - City Mis-Match"
                    End If
                End If
                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (LO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            ' The SO block is checked the same way and tagged "(SO)", with the same "." skip rule
            ' on its name.
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_ZIP.ToString
            stateString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_STATE.ToString
            cityString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_CITY.ToString
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_ADDRESS.ToString
            problemString = ""

            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_NAME.ToString = "." Then
            Else
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyState(stateString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - State Mis-Match"
                    End If
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyCity(cityString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - City Mis-Match"
                    End If
                End If
                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (SO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            '---get interested parties
            Me.DA_tbl_INTERESTED_PARTIES.SelectCommand.Parameters.Clear()
            ' The invoice number is bound as the only value for the "?" placeholder. OleDb matches
            ' parameters by position, and clearing the collection first keeps exactly one value
            ' per invoice. The load that follows replaces the dataset's contents with this
            ' invoice's IMPOUND parties.
            Me.DA_tbl_INTERESTED_PARTIES.SelectCommand.Parameters.AddWithValue("IP_INVOICE_NUMBER", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString)
            Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER = ? AND IP_TYPE = 'IMPOUND'")
            ' Parties are counted after the load. If the load failed, its outer handler empties
            ' the dataset, so the count is zero and no party is checked.
            Dim rowCounterIP As Integer = 0,
                numRowCountIP As Integer = Me.BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").Count
            Do While rowCounterIP < numRowCountIP
                zipString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_ZIP.ToString
                stateString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_STATE.ToString
                cityString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_CITY.ToString
                addressString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_ADDRESS.ToString
                problemString = ""

                ' Parties have no "." skip rule; every loaded party runs the same ZIP, state and
                ' city chain.
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyState(stateString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - State Mis-Match"
                    End If
                End If

                If validZip = True Then
                    validZip = TowAdminGlobal_Alt.VerifyCity(cityString, zipString, False)
                    If validZip = False Then
                        problemString = "Zip Code - City Mis-Match"
                    End If
                End If
                If validZip = False Then
                    ' Party problems are listed under the parent invoice number with the "(IP)"
                    ' tag, so several parties of one invoice appear as separate rows with the same
                    ' label.
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (IP)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
                rowCounterIP += 1
            Loop

            ' The progress bar advances once per invoice, only after its three address blocks and
            ' all its parties have been checked.
            SplashProgress += 1
            rowCounter += 1
        Loop

        '---
        XProcessCount -= 1
        ' Same nesting release as the Load handler: the resource is dropped only when the count
        ' reaches zero.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing      'REMOVE PROCESSING RESOURCE
            System.GC.Collect()
        End If

    End Sub 'LOAD - LISTVIEW

    ''' <summary>
    ''' Correcting pass over the same rows, which must already be loaded, as btnCorrect does. For
    ''' each block with a valid ZIP, the row's own state and city fields go to UpdateState and
    ''' UpdateCity along with the ZIP. Only blocks whose ZIP fails VerifyZIP are listed. Changes are
    ''' written back by saving the parties after each invoice and the impounds after the loop.
    ''' </summary>
    Private Sub FixAll()
        WorkingBit = True
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If                  'SET PROCESSING RESOURCE

        '---
        AppendSB("Scanning Invoices...")

        '---
        lvwAddressList.Items.Clear()

        '--- scan all impounds
        Dim rowCounter As Integer = 0,
            numRowCount As Integer = Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count,
            listRowCount As Integer = 0,
            zipString As String, stateString As String, cityString As String, addressString As String, problemString As String,
            validZip As Boolean
        AppendSB(CStr(numRowCount) & " invoices found")
        SplashProgressMax = numRowCount + 2
        SplashProgress = 1
        Do While rowCounter < numRowCount
            '---
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_ZIP.ToString
            ' State and city are set empty here and not reassigned for the later blocks or
            ' parties, so rows listed in this pass show blank city and state columns beside the
            ' address and ZIP.
            stateString = ""
            cityString = ""
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_ADDRESS.ToString
            problemString = ""

            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_NAME.ToString = "." Then
            Else
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                ' UpdateState and UpdateCity receive the row's property itself rather than a local
                ' copy, so whatever they change lands in that row field. Both calls run only when
                ' the ZIP passed VerifyZIP.
                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateState(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_STATE, zipString, False)
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateCity(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).RO_CITY, zipString, False)
                End If

                ' Here only an invalid ZIP reaches the list, always with the "CANNOT BE
                ' AUTO-CORRECTED" message. State and city mismatches are not reported in this
                ' pass, because those fields were passed to the update calls.
                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (RO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            ' The LO block follows the same rule: update state and city from a valid ZIP, list
            ' only an invalid one.
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_ZIP.ToString
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_ADDRESS.ToString
            problemString = ""

            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_NAME.ToString = "." Then
            Else
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateState(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_STATE, zipString, False)
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateCity(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).LO_CITY, zipString, False)
                End If

                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (LO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            ' The SO block is handled the same way, including the "." skip on its name.
            zipString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_ZIP.ToString
            addressString = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_ADDRESS.ToString
            problemString = ""

            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_NAME.ToString = "." Then
            Else
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateState(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_STATE, zipString, False)
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateCity(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).SO_CITY, zipString, False)
                End If

                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (SO)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If
            End If

            '---get interested parties
            Me.DA_tbl_INTERESTED_PARTIES.SelectCommand.Parameters.Clear()
            ' The invoice number is the single positional value for the "?" in the party query,
            ' replacing any value left from the previous invoice.
            Me.DA_tbl_INTERESTED_PARTIES.SelectCommand.Parameters.AddWithValue("IP_INVOICE_NUMBER", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString)
            ' This load clears DS_tbl_INTERESTED_PARTIES1 before filling it, which is why the
            ' previous invoice's parties had to be saved before the loop moved on.
            Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER = ? AND IP_TYPE = 'IMPOUND'")
            Dim rowCounterIP As Integer = 0,
                numRowCountIP As Integer = Me.BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").Count
            Do While rowCounterIP < numRowCountIP
                zipString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_ZIP.ToString
                addressString = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_ADDRESS.ToString
                problemString = ""

                ' Each party's ZIP is checked. A valid one drives the state and city updates on
                ' that party row; an invalid one is listed under the parent invoice with the
                ' "(IP)" tag.
                validZip = TowAdminGlobal_Alt.VerifyZIP(zipString)
                If validZip = False Then
                    problemString = "Invalid Zip - CANNOT BE AUTO-CORRECTED"
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateState(DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_STATE, zipString, False)
                End If

                If validZip = True Then
                    TowAdminGlobal_Alt.UpdateCity(DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(rowCounterIP).IP_CITY, zipString, False)
                End If

                If validZip = False Then
                    lvwAddressList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(rowCounter).INVOICE_NUMBER.ToString & "  (IP)")
                    lvwAddressList.Items(listRowCount).SubItems.Add(problemString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(addressString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(cityString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(stateString)
                    lvwAddressList.Items(listRowCount).SubItems.Add(zipString)
                    listRowCount += 1
                End If

                rowCounterIP += 1
            Loop

            '---
            Save_tbl_INTERESTED_PARTIES()

            ' The parties were saved just above, before the next invoice's load clears their
            ' dataset. Saving only after the outer loop would keep the corrections of the last
            ' invoice alone.
            SplashProgress += 1
            rowCounter += 1
        Loop
        ' The impound rows stay loaded for the whole pass, so they are saved once after every
        ' invoice is done. GetChanges inside the save sends only the rows that were actually
        ' changed.
        Save_tbl_IMPOUNDS()
        '---
        XProcessCount -= 1
        ' The processing resource is released only when the outermost call finishes, after both
        ' saves have run.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing      'REMOVE PROCESSING RESOURCE
            System.GC.Collect()
        End If

    End Sub 'FIX ALL - PREPARE DATA SET FOR LISTVIEW

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The REMOVE_INVENTORY literal depends on SQL_DatabaseType: "SQL" compares to 0, while "MDE"
    ''' and any other value use FALSE. The list is built only after the impounds are loaded.
    ''' </summary>
    Private Sub btnScan_Click(sender As System.Object, e As System.EventArgs) Handles btnScan.Click
        '---method replaced database
        Select Case SQL_DatabaseType
            Case "MDE" : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = FALSE")
            Case "SQL" : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = 0")
            Case Else : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = FALSE")
        End Select
        Call LoadListView()
    End Sub

    ''' <summary>
    ''' Same filter as the scan button. The correcting pass needs the impound rows reloaded first,
    ''' because FixAll walks whatever the dataset holds.
    ''' </summary>
    Private Sub btnCorrect_Click(sender As System.Object, e As System.EventArgs) Handles btnCorrect.Click
        '---method replaced database
        Select Case SQL_DatabaseType
            Case "MDE" : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = FALSE")
            Case "SQL" : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = 0")
            Case Else : Load_tbl_IMPOUNDS(" WHERE REMOVE_INVENTORY = FALSE")
        End Select
        Call FixAll()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS1 using the caller's WHERE text. Lock errors are retried, other errors
    ''' are logged and shown, and the outcome is left in the shared DBLocked flags.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(ByVal WhereClause As String)
        Try
            ' The shared flags are reset to their start state. DBLocked keeps the loop going until
            ' a fill succeeds or the attempt ends, while DBLockedProceed and DBLockedFail record
            ' the outcome that the Load handler and other callers read.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True
                Try
                    ' Each attempt rebuilds the SELECT from FieldList_tbl_IMPOUNDS plus the WHERE
                    ' text, which must begin with a space. It then clears the dataset so every
                    ' fill starts from empty.
                    Me.OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause
                    Me.DS_tbl_IMPOUNDS1.Clear()
                    ' The connection is opened only when closed, and the Finally below closes it
                    ' after every attempt, successful or not.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Me.DA_tbl_IMPOUNDS.Fill(Me.DS_tbl_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Errors whose message DBException accepts take the lock path and are retried.
                    ' Any other error is logged, marks the call as failed and is rethrown to the
                    ' outer handler.
                    If DBException(ex.Message.ToString) = True Then
                        ' Worked trace: DBLockedRetry starts at 0. Lock failures one to five log
                        ' "Retry 1 of 5" through "Retry 5 of 5" and raise the count to 5. The
                        ' sixth failure finds 5 and asks the user before anything else.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No ends the loop with DBLockedProceed False and
                            ' DBLockedFail True. Answering Yes resets the count, so five more
                            ' retries happen before the user is asked again.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The attempt waits here until DBLockedPause is cleared outside this
                            ' method, then raises it again so the next retry also waits.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' After the failure flags are set, the error is rethrown to the outer
                        ' handler, which shows it to the user.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' After the loop the shared flags return to their idle values, so the next load or
            ' save starts from the same state. DBLockedProceed and DBLockedFail keep this call's
            ' result.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exx1 As Exception
            ' Reached by rethrown non-lock errors. SplashPause and ProcessingPause are raised only
            ' while the error message box is shown.
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & exx1.Message)
            AppendSB("Stack: " & exx1.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exx1.Message & vbCrLf & exx1.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then '--successful
        Else '--failed if not proceed
        End If
    End Sub 'LOAD - IMPOUND

#Region "Member Functions (tbl_INTERESTED_PARTIES)"
    ''' <summary>
    ''' Uses the same retry scheme as Load_tbl_IMPOUNDS, but fills only when CheckDBConnection(True)
    ''' returns True. It returns the row count on success and 0 when DBLockedProceed ends False;
    ''' callers in this class recount through the binding context instead.
    ''' </summary>
    Private Function Load_tbl_INTERESTED_PARTIES(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' The column list is fixed. The WHERE text is appended as given, so any "?" it
                    ' contains needs its parameter already added to SelectCommand.Parameters.
                    Me.DA_tbl_INTERESTED_PARTIES.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES" & parWhereClause
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        Me.DS_tbl_INTERESTED_PARTIES1.Clear()
                        Me.DA_tbl_INTERESTED_PARTIES.Fill(Me.DS_tbl_INTERESTED_PARTIES1)
                    Else
                        ' A failed connection check is turned into an exception so it reaches the
                        ' same catch as a real database error, where DBException decides whether
                        ' it is treated as a lock and retried.
                        Dim excp As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw excp
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_INTERESTED_PARTIES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exx1 As Exception
            ' The dataset is emptied on failure, so the caller counts zero parties instead of
            ' working on partial or leftover rows.
            Me.DS_tbl_INTERESTED_PARTIES1.Clear()
            AppendSB(Me.Name.ToString & ": Load_tbl_INTERESTED_PARTIES")
            AppendSB("Message: " & exx1.Message)
            AppendSB("Stack: " & exx1.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exx1.Message & vbCrLf & exx1.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The count is taken from the currency manager after the fill. Example: an invoice with
        ' three IMPOUND parties returns 3, while giving up on a lock returns 0.
        If DBLockedProceed = True Then Return Me.BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").Count Else Return 0
    End Function 'LOAD - VARIABLE CRITERIA

    ''' <summary>
    ''' Sends the pending changes in DS_tbl_IMPOUNDS1 to the database inside the same lock-retry
    ''' loop, then folds the saved rows back into the in-memory dataset.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        '--when you get here you are using a dataset and form that is linked to DS_tbl_IMPOUNDS1
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True
                Try
                    'End your data updates to the current record
                    Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    ' EndCurrentEdit just above commits any edit still open through the binding
                    ' context, so it is included when GetChanges collects the changed rows.
                    ' GetChanges returns Nothing when there are none.
                    Dim aDS_tbl_IMPOUNDS As New DS_tbl_IMPOUNDS
                    'get all changes to the record in the DataSet
                    aDS_tbl_IMPOUNDS = DS_tbl_IMPOUNDS1.GetChanges()
                    'test we actually have a change
                    If aDS_tbl_IMPOUNDS IsNot Nothing Then
                        Try
                            ' Here the connection is opened unconditionally. The inner Finally
                            ' closes it after the update, and the outer Finally closes it again at
                            ' the end of the attempt.
                            OleDbConnection1.Open()
                            'update to the database
                            Me.DA_tbl_IMPOUNDS.Update(aDS_tbl_IMPOUNDS)
                            'now merge the updated record back to the dataset in memory
                            Me.DS_tbl_IMPOUNDS1.Merge(aDS_tbl_IMPOUNDS)
                            'Accept your successful changes for the dataset
                            Me.DS_tbl_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            ' Update failures are logged here and rethrown, so the outer catch
                            ' still chooses between the lock retry and the error path.
                            AppendSB(Me.Name.ToString & ": Save Impound")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' Success, including the case of no changes, ends the loop; a retried call
                    ' reports that the lock has cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' The lock handling matches the load routines: five retries, then a prompt,
                    ' with No ending the save as failed.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            ' The pause flag is raised again so the next retry waits for it to be
                            ' cleared once more.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save Impound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' The shared flags return to idle for the next routine; only DBLockedProceed and
            ' DBLockedFail carry this save's result.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exx As Exception
            ' Final handler for rethrown non-lock errors. The error is logged, then shown while
            ' SplashPause and ProcessingPause are raised.
            AppendSB(Me.Name.ToString & ": Save Impound (2)")
            AppendSB("Message: " & exx.Message)
            AppendSB("Stack: " & exx.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exx.Message & vbCrLf & exx.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then '--successful
        Else '--failed if not proceed
        End If
    End Sub 'Save - Impound

    ''' <summary>
    ''' Writes the party changes for the invoice currently loaded. It must run before the next party
    ''' load clears the dataset. Unlike the impound save, it checks CheckDBConnection first.
    ''' </summary>
    Private Sub Save_tbl_INTERESTED_PARTIES()
        '--when you get here you are using a dataset and form that is linked to DS_tbl_INTERESTED_PARTIES1
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    'End your data updates to the current record
                    Me.BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()
                    ' GetChanges returns Nothing when no party row changed. Example: an invoice
                    ' with no parties does no database work, and the loop ends on the first
                    ' attempt.
                    Dim aDS_tbl_INTERESTED_PARTIES As New DS_tbl_INTERESTED_PARTIES
                    'get all changes to the record in the DataSet
                    aDS_tbl_INTERESTED_PARTIES = DS_tbl_INTERESTED_PARTIES1.GetChanges()
                    'test we actually have a change
                    If aDS_tbl_INTERESTED_PARTIES IsNot Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                'update to the database
                                Me.DA_tbl_INTERESTED_PARTIES.Update(aDS_tbl_INTERESTED_PARTIES)
                                'now merge the updated record back to the dataset in memory
                                Me.DS_tbl_INTERESTED_PARTIES1.Merge(aDS_tbl_INTERESTED_PARTIES)
                                'Accept your successful changes for the dataset
                                Me.DS_tbl_INTERESTED_PARTIES1.AcceptChanges()
                            Else
                                ' As in the party load, a failed connection check becomes an
                                ' exception so DBException can treat it as a lock and retry.
                                Dim excp As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw excp
                            End If
                        Catch ex As Exception
                            ' The error is passed straight on so the outer catch, not this block,
                            ' decides between retry and failure.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' The lock handling is the same as in the other routines: prompt after five
                    ' retries, and No marks the save failed.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_INTERESTED_PARTIES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' The shared flags are reset to idle before the caller's loop moves on to load the
            ' next invoice's parties.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exx As Exception
            ' Shows non-lock save errors to the user. The caller's loop continues with the next
            ' invoice after this message.
            AppendSB(Me.Name.ToString & ": Save_tbl_INTERESTED_PARTIES")
            AppendSB("Message: " & exx.Message)
            AppendSB("Stack: " & exx.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exx.Message & vbCrLf & exx.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then '--successful
        Else '--failed if not proceed
        End If
    End Sub 'Save - INTERESTED PARTIES
#End Region

End Class
