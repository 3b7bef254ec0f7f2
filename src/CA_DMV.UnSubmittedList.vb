' Loads impound inventory into a checked list view for DMV record searches, and looks up a company
' record by name. The two inventory loaders differ only in their SQL filter: all non-removed
' impounds, or only those whose start date falls before three days ago. Both fill
' DS_IMP_Information1 over OleDbConnection1 and call LoadDLSDataDS2. When it reports rows, they
' list only invoices absent from DS_DLSData2's tbl_DLSDATA; otherwise they list every row. They
' share TowAdminGlobal state: XProcessCount as a nesting counter, WorkingBit, splash progress and
' pause flags, and the AppendSB/LogGSB log buffer. Each call opens the connection and closes it
' again before returning.
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when at least one non-removed impound row was fetched, not when list items were
    ''' added, so it can return True with an empty list if every invoice already has DLS data.
    ''' </summary>
    Private Function Load_UnSubmitted() As Boolean
        Dim RecordCount As Integer
        Dim IMCount As Integer
        Dim XCount As Integer
        Dim Loadit As Boolean = False

        ' XProcessCount counts nested loaders in progress. Only the outermost call, which brings
        ' it to 1, resets the splash progress and starts XChk; nested calls just increment it.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        ' A new XChk is built on every call, but only the outermost call starts it.
        Dim XChk As New ClassXProcessing(10)
        ' The <= test also resets a counter that had drifted to zero or below back to 1.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XChk.Start()
        End If

        TowAdminGlobal.AppendSB("Load Impound Invoices for DMV Record Search:")
        TowAdminGlobal.AppendSB("Load Inventory")

        ' Access (MDE) and SQL Server need different boolean literals, so the query text is chosen
        ' per database type. Unrecognised types fall back to the Access form.
        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = FALSE)"
            Case "SQL"
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = 0)"
            Case Else
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = FALSE)"
        End Select
        Try
            ' Clearing first keeps rows from a previous fill from piling up under this load.
            DS_IMP_Information1.Clear()
            OleDbConnection1.Open()
            DA_Impounds.Fill(DS_IMP_Information1)
            ' The count comes from the form's currency manager bound to tbl_IMPOUNDS, so it
            ' reflects the rows visible through that binding after the fill.
            RecordCount = BindingContext.Item(DS_IMP_Information1, "tbl_IMPOUNDS").Count
            If RecordCount > 0 Then
                Loadit = True
            Else
                Loadit = False
            End If
        Catch excpt As Exception
            Dim strerr As String
            Dim stkTrace As String

            strerr = excpt.Message
            stkTrace = excpt.StackTrace

            TowAdminGlobal.AppendSB(Name.ToString & ": LoadIMPInvoice")
            TowAdminGlobal.AppendSB("Message: " & strerr)
            TowAdminGlobal.AppendSB("Stack: " & stkTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & strerr, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' Runs on success and failure alike, so the connection is never left open for the next
            ' loader that opens it.
            OleDbConnection1.Close()

        End Try
        ' Logged even after an error, in which case the count shows 0.
        TowAdminGlobal.AppendSB(CStr(RecordCount) & " Vehicles Found")


        If Loadit = True Then
            ' LoadDLSDataDS2 is expected to fill DS_DLSData2 and return its row count. A positive
            ' count switches on the invoice filter below; zero or less lists every impound.
            If LoadDLSDataDS2() > 0 Then
                IMCount = 0
                XCount = 0
                TowAdminGlobal.AppendSB("Examining Inventory (" & RecordCount & ")...")
                ' Progress starts at 1 and rises once per impound row, so with 50 rows it ends at
                ' 51, just under the maximum of 52.
                TowAdminGlobal.SplashProgressMax = RecordCount + 2
                TowAdminGlobal.SplashProgress = 1

                ' Every added item is checked, so the toggle button caption is set to match that
                ' state.
                NEWbtnCheckToggle.Text = "Uncheck All"
                ' Items are cleared before filling, because XCount indexes from zero and assumes
                ' the list starts empty.
                Me.NEWlvwImpoundList.Items.Clear()
                Do While IMCount < RecordCount
                    ' Single quotes in the invoice number are doubled so the DataTable.Select
                    ' expression stays valid. For example, O'B becomes 'O''B'. A result length of
                    ' zero means no DLS record exists for that invoice.
                    If DS_DLSData2.Tables("tbl_DLSDATA").Select("DLSDATA_INVOICE = '" & Replace(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER, "'", "''") & "'").Length <= 0 Then
                        ' XCount tracks list items apart from IMCount because skipped rows add
                        ' nothing. If rows 0 and 2 qualify and row 1 is skipped, they land at
                        ' items 0 and 1.
                        Me.NEWlvwImpoundList.Items.Add("")
                        ' The first column is left blank by the Add call above. From here, the
                        ' order of SubItems.Add calls fixes which field appears in each column,
                        ' and the unfiltered loop below repeats the same order.
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).IMPOUND_START, DateFormat.ShortDate))
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MAKE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MODEL)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_VIN)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_YEAR)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_STATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_YEAR)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_BODY)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_ENGINE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_DAILY_RATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_HOURLY_RATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).PRIVATE_TOW)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_NAME)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).SALVAGE_VALUE)
                        ' New items start checked, so everything listed is selected by default.
                        Me.NEWlvwImpoundList.Items(XCount).Checked = True
                        XCount = XCount + 1
                    End If
                    ' Progress advances for every impound row, including those skipped by the
                    ' filter.
                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                    IMCount = IMCount + 1
                Loop

            Else
                ' With no DLS data there is nothing to match against, so every impound row is
                ' listed. Changes to the columns here must mirror the filtered loop above.
                IMCount = 0
                XCount = 0
                TowAdminGlobal.AppendSB("Examining Inventory (" & RecordCount & ")...")
                TowAdminGlobal.SplashProgressMax = RecordCount + 2
                TowAdminGlobal.SplashProgress = 1

                NEWbtnCheckToggle.Text = "Uncheck All"

                Me.NEWlvwImpoundList.Items.Clear()
                Do While IMCount < RecordCount

                    Me.NEWlvwImpoundList.Items.Add("")
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).IMPOUND_START, DateFormat.ShortDate))
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MAKE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MODEL)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_VIN)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_YEAR)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_STATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_YEAR)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_BODY)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_ENGINE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_DAILY_RATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_HOURLY_RATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).PRIVATE_TOW)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_NAME)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).SALVAGE_VALUE)
                    Me.NEWlvwImpoundList.Items(XCount).Checked = True
                    ' XCount always equals IMCount in this branch, since no rows are skipped.
                    XCount = XCount + 1


                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                    IMCount = IMCount + 1
                Loop
            End If
        End If
        ' Flushes the messages collected by AppendSB during this load.
        TowAdminGlobal.LogGSB()
        ' Decrementing pairs with the increment at entry. Only when the counter is back to zero
        ' are WorkingBit cleared and XChk dropped, so an outer loader's work is not flagged
        ' finished early.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1

        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False

            XChk = Nothing
            ' Forces a collection once the outermost loader finishes, after XChk's reference is
            ' released.
            GC.Collect()
        End If

        Return Loadit
    End Function

    ''' <summary>
    ''' Same flow and result rule as Load_UnSubmitted, but the query also keeps only impounds whose
    ''' IMPOUND_START date is strictly earlier than the calendar day three days before now.
    ''' </summary>
    Private Function Load_UnSubmitted_Plus3() As Boolean
        Dim RecordCount As Integer
        Dim IMCount As Integer
        Dim XCount As Integer
        Dim Loadit As Boolean = False
        Dim iDay As String
        Dim iMonth As String
        Dim iYear As String

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim XChk As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XChk.Start()
        End If

        TowAdminGlobal.AppendSB("Load Impound Invoices for DMV Record Search:")
        TowAdminGlobal.AppendSB("Load Inventory")

        ' The time of day in chkday is ignored; only its day, month and year are used to build the
        ' cutoff.
        Dim chkday As DateTime = DateAdd(DateInterval.Day, -3, Now)
        ' DatePart returns numbers, which are stored as strings so they can be padded and
        ' concatenated into a yyyymmdd text key.
        iDay = DatePart(DateInterval.Day, chkday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        iMonth = DatePart(DateInterval.Month, chkday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        iYear = DatePart(DateInterval.Year, chkday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        ' Padding to two digits keeps the text comparison in date order. Without it, day 7 would
        ' give "7", which compares greater than "10" as a string; "07" compares correctly.
        If CDbl(iDay) < 10 Then
            iDay = "0" & iDay
        End If
        If CDbl(iMonth) < 10 Then
            iMonth = "0" & iMonth
        End If

        ' Both SQL branches turn IMPOUND_START into yyyymmdd text and compare it to the cutoff
        ' key. Because the test is strict, impounds that started on the cutoff day itself are
        ' excluded.
        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                ' FORMAT with '000#' yields a four-digit year and '0#' a two-digit month and day,
                ' giving the same yyyymmdd shape as the cutoff.
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = FALSE)" & _
                                                                        " AND " & _
                                                                        "((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) < '" & iYear & iMonth & iDay & "')"
            Case "SQL"
                ' CONVERT style 112 produces yyyymmdd directly, so no manual padding is needed on
                ' the server side.
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = 0)" & _
                                                                        " AND " & _
                                                                        "((CONVERT(VARCHAR, IMPOUND_START, 112)) < '" & iYear & iMonth & iDay & "')"

            ' Unknown database types reuse the Access expression, as in Load_UnSubmitted.
            Case Else
                DA_Impounds.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & _
                                                                        " FROM tbl_IMPOUNDS" & _
                                                                        " WHERE (REMOVE_INVENTORY = FALSE)" & _
                                                                        " AND " & _
                                                                        "((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) < '" & iYear & iMonth & iDay & "')"

        End Select
        Try
            ' Shares DS_IMP_Information1 and DA_Impounds with Load_UnSubmitted, so whichever
            ' loader ran last determines the data and list contents.
            DS_IMP_Information1.Clear()
            OleDbConnection1.Open()
            DA_Impounds.Fill(DS_IMP_Information1)
            RecordCount = BindingContext.Item(DS_IMP_Information1, "tbl_IMPOUNDS").Count
            If RecordCount > 0 Then
                Loadit = True
            Else
                Loadit = False
            End If
        Catch excpt As Exception
            Dim strerr As String
            Dim stkTrace As String

            strerr = excpt.Message
            stkTrace = excpt.StackTrace

            TowAdminGlobal.AppendSB(Name.ToString & ": LoadIMPInvoice")
            TowAdminGlobal.AppendSB("Message: " & strerr)
            TowAdminGlobal.AppendSB("Stack: " & stkTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & strerr, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            OleDbConnection1.Close()

        End Try
        TowAdminGlobal.AppendSB(CStr(RecordCount) & " Vehicles Found")


        If Loadit = True Then
            ' The DLS check and list building below repeat Load_UnSubmitted exactly, applied to
            ' the date-limited rows.
            If LoadDLSDataDS2() > 0 Then
                IMCount = 0
                XCount = 0
                TowAdminGlobal.AppendSB("Examining Inventory (" & RecordCount & ")...")
                TowAdminGlobal.SplashProgressMax = RecordCount + 2
                TowAdminGlobal.SplashProgress = 1

                NEWbtnCheckToggle.Text = "Uncheck All"
                Me.NEWlvwImpoundList.Items.Clear()
                Do While IMCount < RecordCount
                    If DS_DLSData2.Tables("tbl_DLSDATA").Select("DLSDATA_INVOICE = '" & Replace(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER, "'", "''") & "'").Length <= 0 Then
                        Me.NEWlvwImpoundList.Items.Add("")
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).IMPOUND_START, DateFormat.ShortDate))
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MAKE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MODEL)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_VIN)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_YEAR)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_STATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_YEAR)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_BODY)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_ENGINE_NUMBER)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_DAILY_RATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_HOURLY_RATE)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).PRIVATE_TOW)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_NAME)
                        Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).SALVAGE_VALUE)
                        Me.NEWlvwImpoundList.Items(XCount).Checked = True
                        XCount = XCount + 1
                    End If
                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                    IMCount = IMCount + 1
                Loop

            Else
                ' Unfiltered fallback used when LoadDLSDataDS2 reports no rows. It must be kept in
                ' step with the filtered loop above.
                IMCount = 0
                XCount = 0
                TowAdminGlobal.AppendSB("Examining Inventory (" & RecordCount & ")...")
                TowAdminGlobal.SplashProgressMax = RecordCount + 2
                TowAdminGlobal.SplashProgress = 1

                NEWbtnCheckToggle.Text = "Uncheck All"

                Me.NEWlvwImpoundList.Items.Clear()
                Do While IMCount < RecordCount

                    Me.NEWlvwImpoundList.Items.Add("")
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).IMPOUND_START, DateFormat.ShortDate))
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).INVOICE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MAKE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_MODEL)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_VIN)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_YEAR)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_STATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_LICENSE_YEAR)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_BODY)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).VEHICLE_ENGINE_NUMBER)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_DAILY_RATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_HOURLY_RATE)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).PRIVATE_TOW)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).AGENCY_NAME)
                    Me.NEWlvwImpoundList.Items(XCount).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(IMCount).SALVAGE_VALUE)
                    Me.NEWlvwImpoundList.Items(XCount).Checked = True
                    XCount = XCount + 1


                    TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1
                    IMCount = IMCount + 1
                Loop
            End If
        End If
        TowAdminGlobal.LogGSB()
        ' Same counter unwinding as Load_UnSubmitted; only the outermost loader clears WorkingBit.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1

        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False

            XChk = Nothing
            GC.Collect()
        End If

        Return Loadit
    End Function


    ''' <summary>
    ''' Fills DS_tbl_COMPANY_INFO1 with rows whose COMPANY_NAME matches CoTowName. The result and
    ''' LoadOK are both True when at least one row came back and both False when none did. If an
    ''' exception occurs, the result is False and LoadOK keeps whatever value the caller passed in.
    ''' Unlike the inventory loaders, it does not touch XProcessCount or WorkingBit.
    ''' </summary>
    Private Function LoadTowCoInvoice(ByVal CoTowName As String, ByRef LoadOK As Boolean) As Boolean
        Dim RecordCount As Integer
        Dim ReturnValue As Boolean = False

        ' The name is passed through SQLStringPrepSQL before being placed inside the quoted
        ' literal. Matching is exact equality, so a name that differs in any character finds no
        ' row.
        OleDbSelectCommand7.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_COMPANY_INFO() & _
                                                                " FROM tbl_COMPANY_INFO" & _
                                                                " WHERE COMPANY_NAME = '" & TowAdminGlobal.SQLStringPrepSQL(CoTowName) & "'"
        Try
            ' Clearing first means a lookup that finds nothing leaves the dataset empty rather
            ' than holding the previous company.
            DS_tbl_COMPANY_INFO1.Clear()
            OleDbConnection1.Open()
            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
            ' As in the inventory loaders, the row count is read through the form's binding
            ' context for tbl_COMPANY_INFO.
            RecordCount = BindingContext.Item(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count
            If RecordCount > 0 Then
                ReturnValue = True
                LoadOK = True
            Else
                ReturnValue = False
                LoadOK = False

            End If
        Catch excpt As Exception
            Dim strerr As String
            Dim stkTrace As String

            strerr = excpt.Message
            stkTrace = excpt.StackTrace

            TowAdminGlobal.AppendSB(Name.ToString & ": LoadTowCoInvoice")
            TowAdminGlobal.AppendSB("Message: " & strerr)
            TowAdminGlobal.AppendSB("Stack: " & stkTrace)
            TowAdminGlobal.LogGSB()
            ' The pause flags bracket the modal message box, the same way as in the inventory
            ' loaders.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & strerr, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' The shared connection is closed on every path, so later loaders can open it again.
            OleDbConnection1.Close()
        End Try

        Return ReturnValue
    End Function

End Class
