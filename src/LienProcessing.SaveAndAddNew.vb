' Drives the lien-processing form's per-state record workflow: saving and reloading, hiding date
' buttons, adding a new lien row, and applying a date picked on the calendar. StateName chooses
' the branch in each method, and only "CA" and "IN" do any work. SelectCalendarDate writes the
' chosen date into a label or a dataset row, then calls SaveAndRefresh to persist and reload.
' After that it may call UploadToWeb. XProcessCount and WorkingBit are shared between nested
' SaveAndRefresh calls, and NoEvents is raised while these methods run.
Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

#Region "FieldValueControl"

    Private Sub IN_NoNulls()

    End Sub
#End Region

#Region "SaveAndRefresh"

    ''' <summary>
    ''' Writes the current state's pending data, then reloads the tables and re-prepares the fields
    ''' so the screen shows the stored values. XProcessCount counts nested calls, so only the
    ''' outermost call starts the progress object and resets the splash values.
    ''' </summary>
    Private Sub SaveAndRefresh()
        NoEvents = True
        WorkingBit = True
        ' The count is raised before the test. A first call goes from 0 to 1 and starts
        ' processing. A call made while another is running goes from 1 to 2, skips the start, and
        ' on exit drops back to 1, leaving WorkingBit set.
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            ' The Finally block never leaves the counter below 0, so the count is already 1 on
            ' this path; the assignment pins it there.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        Try
        ' Saving comes before Load_Tables so edits are written before the reload replaces the
        ' dataset contents. The IN branch saves both the lien and impound tables before reloading.
        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                SaveDataset()
                Load_Tables()
                CA_FieldPrep(True)
                CA_LoadLienStatus()
            Case "IN"
                Save_tbl_LIEN_IN()
                Save_tbl_IMPOUNDS()
                Load_Tables()
                IN_FieldPrep(True)
                IN_LoadLienStatus()
            Case Else
        End Select
        ' This runs for every state, including those with empty branches, but is skipped if a save
        ' or load throws.
        CAchkPostToTowWeb.Visible = True
        Finally
        ' The Finally block restores the counter, WorkingBit and NoEvents even when a save or load
        ' throws. There is no Catch, so the exception still reaches the caller after this cleanup.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ' Only the outermost exit clears the processing object and forces a collection; nested
            ' exits leave both alone.
            XProcessing = Nothing
            GC.Collect()
        Else
        End If
        ' The log is written on every exit, successful or not.
        LogGSB()
        NoEvents = False
        End Try
    End Sub
#End Region

#Region "HideButtons"

    ''' <summary>
    ''' Hides the save and clear buttons of the current state's date fields. Any state other than
    ''' "CA" or "IN" is left unchanged.
    ''' </summary>
    Private Sub HideButtons()

        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                CAbtnSave1126Return.Visible = False
                CAbtnClear1126Return.Visible = False
                CAbtnSaveStopCleared.Visible = False
                CAbtnClearStopCleared.Visible = False
                CAbtnSaveREG684Print.Visible = False
                CAbtnClearREG684Print.Visible = False
                CAbtnSaveAuctionDate.Visible = False
                CAbtnClearAuctionDate.Visible = False
                CAbtnSaveOppositionDate.Visible = False
                CAbtnClearOppositionDate.Visible = False
                CAbtnSaveCourtAction.Visible = False
                CAbtnClearCourtAction.Visible = False
                CAbtnSaveOppositionCleared.Visible = False
                CAbtnClearOppositionCleared.Visible = False
            Case "IN"
                INbtnAuctionAd_Clear.Visible = False
                INbtnAuctionAd_Save.Visible = False
                INbtnAuctionDate_Clear.Visible = False
                INbtnAuctionDate_Save.Visible = False
                INbtnAuctionNotice_Clear.Visible = False
                INbtnAuctionNotice_Save.Visible = False
                INbtnBMVInfo_Clear.Visible = False
                INbtnBMVInfo_Save.Visible = False
                INbtnBMVInfoReturn_Clear.Visible = False
                INbtnBMVInfoReturn_Save.Visible = False
                INbtnImpoundNotice_Clear.Visible = False
                INbtnImpoundNotice_Save.Visible = False
            Case Else
        End Select
    End Sub

#End Region

#Region "NewRecord"

    ''' <summary>
    ''' Adds one lien row for the invoice in IMPSQLCriteria, saves it, then reloads only the rows
    ''' for that invoice. DBLockedProceed ends True on success and False on any exception, so the
    ''' caller can tell whether the row exists.
    ''' </summary>
    Private Sub AddNew()

        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"

                Try
                    ' The generated Add method takes values by position, so the argument order
                    ' must match the table's column order. Date columns get the same fixed date
                    ' literal, flags get False, and IMPSQLCriteria is the seventh value.
                    DS_Lien_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(#1/1/1901#, False, #1/1/1901#, False,
                                                              #1/1/1901#, #1/1/1901#, IMPSQLCriteria, False, #1/1/1901#,
                                                              False, False, False, #1/1/1901#, False, False, #1/1/1901#,
                                                              False, False, #1/1/1901#, #1/1/1901#, False, #1/1/1901#)

                    SaveDataset()
                    ' Replace doubles each single quote so the value stays inside the SQL string
                    ' literal; for example, O'Neil becomes 'O''Neil'.
                    Load_tbl_LIEN_CA(" WHERE CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "' ORDER BY CA_INVOICE_NUMBER ASC")
                    DBLockedProceed = True
                Catch ex As Exception
                    ' On failure, the error and stack are appended and logged, then shown in a
                    ' modal box. ProcessingPause and SplashPause are True only while that box is
                    ' open.
                    DBLockedProceed = False
                    AppendSB(Me.Name.ToString & ": AddNew CA")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                           ex.Message & vbNewLine &
                           ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Case "IN"
                Try
                    DS_tbl_LIEN_IN1.tbl_LIEN_IN.Addtbl_LIEN_INRow(#1/1/1901#, #1/1/1901#, #1/1/1901#,
                                                                    IMPSQLCriteria, False, False, #1/1/1901#,
                                                                    False, #1/1/1901#, False, #1/1/1901#, False,
                                                                    #1/1/1901#)
                    Save_tbl_LIEN_IN()
                    ' The IN branch uses the same quote doubling and reload-by-invoice as the CA
                    ' branch, against the IN table.
                    Load_tbl_LIEN_IN(" WHERE IN_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "' ORDER BY IN_INVOICE_NUMBER ASC")
                    DBLockedProceed = True
                Catch ex As Exception
                    DBLockedProceed = False
                    AppendSB(Me.Name.ToString & ": AddNew IN")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                           ex.Message & vbNewLine &
                           ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Case Else
        End Select


    End Sub
#End Region

#Region "SelectCalendarDate"

    ''' <summary>
    ''' LIEN_CalendarCaller holds the name of the button handler that opened the calendar, and it
    ''' picks which field receives LIEN_DateSelected. CA writes to labels; IN writes to dataset
    ''' columns.
    ''' </summary>
    Private Sub SelectCalendarDate()
        NoEvents = True
        Dim UploadNow As Boolean = False
        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                Select Case LIEN_CalendarCaller

                    Case "CAbtnSave1126Print_Click"
                        CAlblData_INF1126Print.Text = LIEN_DateSelected
                    Case "CAbtnSave1126Return_Click"
                        CAlblData_INF1126Return.Text = LIEN_DateSelected
                    Case "CAbtnSaveStopCleared_Click"
                        CAlblData_StopClearDate.Text = LIEN_DateSelected
                    Case "CAbtnSaveAuctionDate_Click"
                        LIENlblData_AuctionDate.Text = LIEN_DateSelected
                        ' An upload is queued only when posting is checked and the auction-history
                        ' binding has no rows. For example, a Count of 0 sets UploadNow, while a
                        ' Count of 3 does not.
                        If CAchkPostToTowWeb.Checked Then
                            If BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                            Else
                                UploadNow = True
                            End If
                        Else

                        End If
                    Case "CAbtnSaveREG684Print_Click"
                        CAlblData_REG6xxPrint.Text = LIEN_DateSelected
                    Case "CAbtnSaveLienSaleApproved_Click"
                        CAlblData_LienSaleApprovedDate.Text = LIEN_DateSelected
                    Case "CAbtnSaveAdvertiseDate_Click"
                        CAlblData_AdvertiseDate.Text = LIEN_DateSelected
                    Case "CAbtnSaveOppositionDate_Click"
                        CAlblData_OppositionDate.Text = LIEN_DateSelected
                    Case "CAbtnSaveCourtAction_Click"
                        CAlblData_CourtFileDate.Text = LIEN_DateSelected
                    Case "CAbtnSaveOppositionCleared_Click"
                        CAlblData_OppClearDate.Text = LIEN_DateSelected

                    Case "CAbtnSaveRequestLS_Click"
                        CAlblData_RequestLSDate.Text = LIEN_DateSelected

                    Case "CAbtnClear1126Print_Click"
                        CAlblData_INF1126Print.Text = LIEN_DateSelected
                    Case "CAbtnClear1126Return_Click"
                        CAlblData_INF1126Return.Text = LIEN_DateSelected
                    Case "CAbtnClearStopCleared_Click"
                        CAlblData_StopClearDate.Text = LIEN_DateSelected
                    Case "CAbtnClearAuctionDate_Click"
                        LIENlblData_AuctionDate.Text = LIEN_DateSelected
                    Case "CAbtnClearREG684Print_Click"
                        CAlblData_REG6xxPrint.Text = LIEN_DateSelected
                    Case "CAbtnClearLienSaleApproved_Click"
                        CAlblData_LienSaleApprovedDate.Text = LIEN_DateSelected
                    Case "CAbtnClearAdvertiseDate_Click"
                        CAlblData_AdvertiseDate.Text = LIEN_DateSelected
                    Case "CAbtnClearOppositionDate_Click"
                        CAlblData_OppositionDate.Text = LIEN_DateSelected
                    Case "CAbtnClearCourtAction_Click"
                        CAlblData_CourtFileDate.Text = LIEN_DateSelected
                    Case "CAbtnClearOppositionCleared_Click"
                        CAlblData_OppClearDate.Text = LIEN_DateSelected
                    Case "CAbtnClearRequestLS_Click"
                        CAlblData_RequestLSDate.Text = LIEN_DateSelected

                    Case Else

                End Select
            Case "IN"
                Select Case LIEN_CalendarCaller
                    Case "INbtnBMVInfo_Click"
                        ' Each IN case writes to row index 0, so the lien or impound table must
                        ' already hold a loaded row, or the indexer throws.
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE = LIEN_DateSelected
                    Case "INbtnBMVInfoReturn_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE = LIEN_DateSelected
                    Case "INbtnImpoundNotice_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE = LIEN_DateSelected
                    Case "INbtnAuctionNotice_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE = LIEN_DateSelected
                    Case "INbtnAuctionDate_Click"
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE = LIEN_DateSelected
                    Case "INbtnAuctionAd_Click"
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED = LIEN_DateSelected
                    Case "INbtnExternalSearch_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE = LIEN_DateSelected
                    Case "INbtnPoliceCheck_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK_DATE = LIEN_DateSelected
                    Case "INbtnPublishersAffidavit_Click"
                        DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT_DATE = LIEN_DateSelected
                    Case Else

                End Select
            Case Else

        End Select
        ' Saving runs for every state and caller, even when no case matched. SaveAndRefresh's
        ' Finally has already set NoEvents to False, so UploadToWeb runs with events enabled and
        ' only after the save and reload finish.
        SaveAndRefresh()
        If UploadNow Then
            UploadToWeb()
        Else

        End If
        NoEvents = False
    End Sub
#End Region

End Class
