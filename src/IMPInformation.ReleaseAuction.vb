Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    Friend Sub SetRelease(ByVal parOverWrite As Boolean)
        '*********************************************************************
        'Set Release Date
        '
        'Set new Release Date
        '
        '*********************************************************************
        Dim WorkingBit As Boolean
        ' The form-wide TowAdminGlobal.WorkingBit is a separate flag from the local WorkingBit
        ' declared just above. It is raised for the whole call and cleared only when the outermost
        ' nested call finishes, at the end of this method.
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts the set/save operations currently nested. Only the first one (count
        ' 1) resets the splash progress and starts the processing display. Inner calls build a
        ' ClassXProcessing but never start it.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim tmpXProcessing As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            tmpXProcessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Set Release")
        ' The label's text before any change is kept here so it can be put back if the user
        ' refuses to clear a scheduled auction further down.
        Dim lclOldReleaseDate As String = STOlblReleaseDate.Text

        ' Dates on or before 1901-01-01 mean that no release date is stored. A real stored date is
        ' replaced only when parOverWrite is True. Both CDate calls throw if the label holds text
        ' that is not a date.
        If CDate(STOlblReleaseDate.Text).Date > CDate("1/2/1901").Date Then
            If parOverWrite Then
                WorkingBit = True
                ' The security log row records the new value (the picker text) and the old value
                ' (the label text). It must be added before the label is overwritten on the next
                ' line. The row is written to the database later by Save_tbl_SECLOG.
                TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, _
                  "RELEASE_DATE", _
                  STOdtpReleaseDate.Text, STOlblReleaseDate.Text, _
                  "tbl_IMPOUNDS", _
                  DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

                STOlblReleaseDate.Text = STOdtpReleaseDate.Text
            Else
                ' A real release date already exists and overwriting was not asked for. The local
                ' flag stays False, so the whole save block is skipped and nothing on the form is
                ' refreshed.
                WorkingBit = False
            End If
        Else
            ' With no stored release date, the new date is always logged and applied, whatever
            ' parOverWrite says.
            WorkingBit = True
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, _
              "RELEASE_DATE", _
              STOdtpReleaseDate.Text, STOlblReleaseDate.Text, _
              "tbl_IMPOUNDS", _
              DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

            STOlblReleaseDate.Text = STOdtpReleaseDate.Text
        End If

        If WorkingBit = True Then
            Try
                ' Both sides are strings, so the auction label is compared as text against the
                ' text form of 1901-01-01, the no-date marker.
                If STOlblAuctionDate.Text > New Date(1901, 1, 1, 0, 0, 0, 0).ToString Then
                    'An Auction Date is Already Set... Warn Before Proceeding.
                    TowAdminGlobal.ProcessingPause = True
                    ' ProcessingPause is held True while the dialog is open and reset on both
                    ' answers. Answering Yes clears the auction date and may take the vehicle off
                    ' the online auction. Answering No cancels the whole release.
                    If MsgBox("An Auction Date has been scheduled for this vehicle, do you wish to clear the Auction Date and remove this vehicle from the auction?", _
                          MsgBoxStyle.YesNo, "Release Vehicle - Auction Date Set") = MsgBoxResult.Yes _
                    Then
                        'Proceed with the Release Date
                        TowAdminGlobal.ProcessingPause = False

                        ' The Date is converted to its string form for Text, which puts the
                        ' no-date marker back on the auction label. The picker is then reset to
                        ' the current time.
                        STOlblAuctionDate.Text = New Date(1901, 1, 1, 0, 0, 0, 0)
                        STOdtpAuctionDate.Value = Now

                        'Remove from Auction If Online Auctioins are Active
                        '---------------------------------------------------------------------
                        If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                            ' Online removal runs only when a web settings row is loaded and its
                            ' auction-active flag is set.
                            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then

                                'Load the Online Auction History Record
                                Dim tmpOldArchiveSubLoad As Boolean = TowAdminGlobal.SubFormLoading
                                ' NoEvents is saved here and restored in the Finally block. Event
                                ' handlers stay suppressed while the history row is reloaded and
                                ' edited, even if the remote calls throw.
                                Dim tmpOldArchiveNoEvents As Boolean = TowAdminGlobal.NoEvents
                                ' Without a loaded auction history row there are no auction or
                                ' inventory IDs, so nothing is removed online.
                                If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                    TowAdminGlobal.NoEvents = True
                                    Try


                                    'Remove Auction Item from Online System?
                                    '-------------------------------------------------------------------------------------
                                    If TowAdminGlobal.RemoveAuction(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString) Then


                                        'Remove this From the Inventory System
                                        '-------------------------------------------------------------------------------------
                                        TowAdminGlobal.RemoveInventory(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID.ToString)

                                        'Reload Inventory Item
                                        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & TowAdminGlobal.IMPSQLCriteria & "'")

                                        'Clear Values
                                        If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                            ' The row is cleared only after the reload, so the
                                            ' edit is made to the freshly loaded record. The Count
                                            ' check just above covers a reload that returns no
                                            ' rows.
                                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = ""
                                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""

                                            ' This saves only the auction history table. The
                                            ' impound changes are saved by SaveDataset in the next
                                            ' Try block.
                                            Save_tbl_WS_AUCTION_HISTORY()
                                        End If
                                    End If  'Remove from Online Auction with the Live API
                                    Finally
                                        TowAdminGlobal.NoEvents = tmpOldArchiveNoEvents
                                    End Try
                                End If  'Loading Online Auction History Record
                            End If  'If Online Active
                        End If  'If Online Configured

                    Else
                        'Stop the Release Function to Prevent Auction from being cleared
                        TowAdminGlobal.ProcessingPause = False
                        ' Declining cancels the release. The label is restored to its earlier
                        ' value and the local flag is set False, so the save block below is
                        ' skipped and only FieldPrep runs.
                        WorkingBit = False
                        STOlblReleaseDate.Text = lclOldReleaseDate
                        ' Exit Try jumps past the online removal code to the End Try. The second
                        ' Try block is still reached, but with the flag False it saves nothing.
                        Exit Try
                    End If
                Else

                    'Remove from Auction If Online Auctioins are Active
                    '---------------------------------------------------------------------
                    If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                        ' With no auction scheduled, only the inventory entry is removed. The
                        ' auction ID is left untouched and only the inventory ID is cleared.
                        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then

                            'Remove this From the Inventory System
                            '-------------------------------------------------------------------------------------
                            If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 AndAlso TowAdminGlobal.RemoveInventory(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID.ToString) Then

                                'Reload Inventory Item
                                Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & TowAdminGlobal.IMPSQLCriteria & "'")

                                'Clear Values
                                If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                    ' Here AndAlso ensures row 0 is indexed only when a history
                                    ' row exists. The reload and clear happen only when
                                    ' RemoveInventory reports success.
                                    DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""

                                    Save_tbl_WS_AUCTION_HISTORY()
                                End If
                            End If  'Remove from Online Auction with the Live API
                        End If  'If Online Active
                    End If  'If Online Configured

                End If

            Catch ex As Exception
                ' The error goes to the status buffer and is flushed to the log before the dialog
                ' is shown. The local flag is still True after this handler, so the release date
                ' and log row are still saved below even if online removal failed.
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveReleaseDate")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()

                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
            Try
                ' The security log is saved before the main dataset. The flag is False only when
                ' the user cancelled over the scheduled auction.
                If WorkingBit Then
                    Save_tbl_SECLOG()
                    SaveDataset()
                End If

            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveReleaseDate")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()

                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
            ' The three outcomes are: cancelled, so the fields are refreshed; saved with
            ' DBLockedProceed set, so the data is reloaded and confirmed; or the database-lock
            ' warning.
            If WorkingBit = False Then
                FieldPrep()
            ElseIf TowAdminGlobal.DBLockedProceed = True Then
                ' The dataset and the calculated impound query are reloaded with IMPSQLCriteria
                ' before FieldPrep, so the controls show the values as stored after the save.
                ReloadDataSet()
                Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & TowAdminGlobal.IMPSQLCriteria & "'")
                FieldPrep()

                TowAdminGlobal.ProcessingPause = True
                MsgBox("Release Date Saved", MsgBoxStyle.OkOnly, "Save Release Date")
                TowAdminGlobal.ProcessingPause = False
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                TowAdminGlobal.ProcessingPause = False

                TowAdminGlobal.AppendSB("Load Dataset Failed")
            End If
        End If
        TowAdminGlobal.LogGSB()

        TowAdminGlobal.AppendSB("End Set Release")
        TowAdminGlobal.LogGSB()
        ' When the count drops to zero or below, it is pinned at 0 and the global WorkingBit is
        ' cleared. A nested call leaves both for the outer call to handle.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            tmpXProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' parOverWrite works as in SetRelease. parAddToCloud uploads the item. parRemoveFromCloud
    ''' takes the auction and inventory entries off the online system. Both can be set in one call,
    ''' and the upload runs first.
    ''' </summary>
    Friend Sub SetAuction(ByVal parOverWrite As Boolean, ByVal parAddToCloud As Boolean, ByVal parRemoveFromCloud As Boolean)
        '*********************************************************************
        'Set the Auction Date
        '
        'Set new Auction Date
        '
        '
        'Remove from Cloud
        '
        'Add to Cloud
        '
        '
        '*********************************************************************
        Dim WorkingBit As Boolean
        ' Same nesting counter and progress start as in SetRelease: only the outermost call starts
        ' the processing display.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim tmpXProcessing As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            tmpXProcessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Set Auction")
        ' The picker keeps its day, but its time of day is replaced by PrimaryAuctionTime before
        ' anything is logged. For example, if PrimaryAuctionTime is 10:00 AM, a picker showing
        ' 3:27 PM on some day becomes 10:00 AM on that same day.
        STOdtpAuctionDate.Value = CDate(FormatDateTime(FormatDateTime(STOdtpAuctionDate.Value, DateFormat.ShortDate) _
         & " " & TowAdminGlobal.PrimaryAuctionTime, DateFormat.GeneralDate))
        '---------------------------------------------------------------------------
        '   1) Save Change in Status
        '   2) Save the Changes
        '---------------------------------------------------------------------------
        If CDate(STOlblAuctionDate.Text).Date > CDate("1/2/1901").Date Then
            '-----------------------------------------------------------------------
            'Rewriting an Auction Date
            '-----------------------------------------------------------------------
            If parOverWrite Then
                ' Same overwrite rule as the release date: a stored date after 1901-01-01 is
                ' replaced only when parOverWrite is True.
                WorkingBit = True
                TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, _
                  "AUCTION_DATE", _
                  STOdtpAuctionDate.Text, STOlblAuctionDate.Text, _
                  "tbl_IMPOUNDS", _
                  DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

                ' From here on, the label is the auction date that gets saved and checked for the
                ' weekday.
                STOlblAuctionDate.Text = STOdtpAuctionDate.Text
            Else
                WorkingBit = False
            End If
        Else
            ' With no stored auction date, the new date is always logged and applied.
            WorkingBit = True
            TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, _
               "AUCTION_DATE", _
               STOdtpAuctionDate.Text, STOlblAuctionDate.Text, _
               "tbl_IMPOUNDS", _
               DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

            STOlblAuctionDate.Text = STOdtpAuctionDate.Text
        End If

        ' The weekday check and everything after it run only when a date was applied above.
        If WorkingBit Then
            '-----------------------------------------------------------------------
            'Auction Dates should be a Tuesday
            '-----------------------------------------------------------------------
            If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                ' The weekday check applies only to one configured company name.
                ' DayOfWeek.ToString yields the enum name, so the comparison with "Tuesday" does
                ' not depend on the machine's language.
                If CType(STOlblAuctionDate.Text, Date).DayOfWeek.ToString = "Tuesday" Then
                    WorkingBit = True
                Else
                    TowAdminGlobal.ProcessingPause = True
                    ' Answering No stops the save. The label and the log row set above have
                    ' already been changed in memory.
                    If MsgBox("The Auction Date is not a Tuesday. All VELSANIA auctions are held on Tuesday, do you wish to continue?", _
                        MsgBoxStyle.YesNo, "Set Auction Date") = MsgBoxResult.Yes _
                    Then
                        WorkingBit = True
                    Else
                        WorkingBit = False
                    End If
                    TowAdminGlobal.ProcessingPause = False
                End If
            Else
                ' Other companies may schedule auctions on any weekday.
                WorkingBit = True
            End If
            If WorkingBit = True Then
                Try
                    ' The log and the dataset are saved before any online call. The auction date
                    ' is therefore stored even if the upload or removal below fails.
                    Save_tbl_SECLOG()
                    SaveDataset()

                    ' Cloud work needs a web settings row with the auction-active flag set, as in
                    ' SetRelease.
                    If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                            'Add Inventory Item
                            '-------------------------------------------------------------------------------------
                            If parAddToCloud Then
                                ' The item is uploaded only when the caller asks for it.
                                UploadToWeb()
                            End If
                            'Remove Inventory Item From Web
                            '-------------------------------------------------------------------------------------
                            If parRemoveFromCloud AndAlso Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then           'Remove Auction Item from Online System?
                                ' The inventory entry is removed only when the online auction is
                                ' removed successfully. The reload uses IMPSQLCriteria to find the
                                ' history row for this invoice again.
                                If TowAdminGlobal.RemoveAuction(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString) Then

                                'Remove this From the Inventory System
                                '-------------------------------------------------------------------------------------
                                TowAdminGlobal.RemoveInventory(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID.ToString)

                                'Reload Inventory Item
                                Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & TowAdminGlobal.IMPSQLCriteria & "'")

                                ' Both IDs are cleared on the reloaded row so the record no longer
                                ' points at the removed online entries.
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = ""
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""

                                ' This is a separate save for the history table, because
                                ' SaveDataset already ran above.
                                Save_tbl_WS_AUCTION_HISTORY()
                                End If
                            End If
                        End If
                    End If

                Catch ex As Exception
                    ' The error is logged and shown, then flow continues to the DBLockedProceed
                    ' check below. A failed cloud step still leads to the reload or the lock
                    ' warning.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveAuctionDate")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()

                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                End Try
                ' DBLockedProceed decides between reloading and confirming the save, or warning
                ' that updates may not have been stored.
                If TowAdminGlobal.DBLockedProceed = True Then
                    ReloadDataSet()
                    Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & TowAdminGlobal.IMPSQLCriteria & "'")
                    FieldPrep()

                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Auction Date Saved", MsgBoxStyle.OkOnly, "Save Auction Date")
                    TowAdminGlobal.ProcessingPause = False
                Else
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                    TowAdminGlobal.ProcessingPause = False

                    ' The failure is also written to the status buffer, which is flushed by the
                    ' LogGSB call after the End Set Auction entry.
                    TowAdminGlobal.AppendSB("Load Dataset Failed")
                End If
            End If
        End If
        TowAdminGlobal.AppendSB("End Set Auction")
        TowAdminGlobal.LogGSB()

        ' Same unwinding as SetRelease: only the outermost call clears the global WorkingBit and
        ' releases the processing object.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            tmpXProcessing = Nothing
            GC.Collect()
        End If
    End Sub


    ''' <summary>
    ''' Makes sure this impound has at least one RC_DATA row. An existing row found by call number
    ''' is linked to this invoice. Otherwise a placeholder row is created, saved, and reloaded by
    ''' invoice.
    ''' </summary>
    Private Sub VerifyRCData()
        '****************************************************************************
        'RC_DATA needs to exist
        '****************************************************************************
        If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then
            'Check if a Related Call Number is Set
            '-------------------------------------------------------------------------
            If (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER.ToString <> ".") And _
             (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER.ToString <> "NONE") Then
                ' Quotes are doubled so that a call number containing an apostrophe stays inside
                ' the SQL string literal. The values "." and "NONE" both mean there is no related
                ' call, and the query is skipped.
                Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER.ToString, "'", "''") & "'")
                '---------------------------------------------------------------------
                'Create a new RC Record
                '---------------------------------------------------------------------
                If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then
                    ' The new row is filled with the "." text placeholder and the 1901-01-01
                    ' no-date marker, and carries this impound's call number and invoice number.
                    DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", ".", ".", _
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER, _
                        ".", ".", ".", _
                        ".", CType("1/1/1901", Date), False, _
                        ".", ".", 0)
                Else
                    'Replace this Value
                    DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_IMP_INVOICE = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER
                End If
            Else
                'Create a new RC Record
                '-----------------------------------------------------------------------------
                DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", ".", ".", _
                     DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER, _
                     ".", ".", ".", _
                     ".", CType("1/1/1901", Date), False, _
                     ".", ".", 0)
            End If
            ' Save_tbl_RC_DATA runs on every path that reaches here, whether a row was added or an
            ' invoice link was changed.
            Save_tbl_RC_DATA()
            ' The reload filters by the invoice column rather than the call number, so the rows
            ' bound afterwards are the ones linked to this impound.
            Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & TowAdminGlobal.IMPSQLCriteria & "'")
        End If
    End Sub

End Class
