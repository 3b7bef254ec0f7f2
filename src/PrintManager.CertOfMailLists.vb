' Builds the certificate-of-mailing list view from the first N rows of DS_tbl_PRINT_LOG1. Each
' row's invoice number loads the matching impound record, and each mailing recipient becomes one
' checked list item. FillCOMlvwPrintList turns a log row into one item per owner whose name is not
' the "." placeholder, plus one per impound interested party. FillCOMlvwPrintListEnv adds one item
' per row, choosing the recipient from the envelope report ID. Both clear the list first, step the
' shared splash progress once per row, and write the same item layout. An error on one row is
' logged, shown and skipped, so the remaining rows still load.
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

#Region " MY VARIABLES "


    '---------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------

#End Region

#Region " COMMON FUNCTIONS "

    ''' <summary>
    ''' Fills COMlvwPrintList for the non-envelope print path. parPrintLogCount is how many leading
    ''' rows of DS_tbl_PRINT_LOG1 belong to this request, and the rows must already be loaded. For
    ''' each row it reads the impound record and the impound-type interested parties for that
    ''' invoice. Each item holds the invoice as its text, then eight added values in fixed order:
    ''' invoice, friendly report name, party code (RO, LO, SO or IP), name, street address, city
    ''' line, certified mail number and plate.
    ''' </summary>
    Private Sub FillCOMlvwPrintList(ByVal parPrintLogCount As Integer)
        'Load the datasource
        Try
            ' intListCount is the index of the next item to be added. It must equal the list's
            ' item count so that Items(intListCount) addresses the item just appended.
            Dim intCount, intPrintCount, intPrintLoop As Integer
            Dim intListCount As Integer
            Dim Checked As Boolean

            'LISTVIEW
            '  KEY             INVOICE
            '  TEXT            INVOICE
            '  0               NAME ABBR
            '  1               NAME
            '  2               ADDRESS
            '  3               CITY
            '  4                            *****PROPOSED
            '  5                            *****PROPOSED


            COMlvwPrintList.Items.Clear()

            ' strAddress1 holds the street line. strAddress2 holds "city, state zip"; for example
            ' Springfield, IL and 62701 give "Springfield, IL 62701".
            Dim strInvoiceNumber, strReportType, strAddress1, strAddress2 As String
            Dim intIPCount, intIPRows As Integer
            intListCount = 0

            'CONTINUE NORMAL PRINT PROCESS FOR NON ENVELOPES
            intPrintCount = parPrintLogCount
            ' The progress maximum is the row count plus 2, and progress starts at 1 and rises
            ' once per row. With 3 log rows the maximum is 5 and progress ends at 4, so the bar
            ' never reaches full inside this method.
            TowAdminGlobal.SplashProgressMax = intPrintCount + 2
            TowAdminGlobal.SplashProgress = 1
            ' An invoice can yield zero or several items. For example, an impound with only an RO
            ' name and two interested parties adds three items, at indexes 0, 1 and 2.
            For intCount = 0 To intPrintCount - 1
                Try
                    ' Rows are read by position, so a count larger than the loaded table raises an
                    ' error inside the per-row Try. The row is then reported and skipped.
                    strInvoiceNumber = DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_INVOICE.ToString

                    ' Each block below sets this flag to True before reading it, so every item
                    ' added in this method ends up checked.
                    Dim blnFirstAddress As Boolean

                    'GET DS_tbl_IMPOUNDS1 DATA TO FILL IN ROW 1 ITEMS
                    If Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(strInvoiceNumber, "'", "''") & "'") > 0 Then
                        ' The addresses are reset per invoice so one owner block cannot carry the
                        ' previous invoice's text into the next.
                        strAddress1 = ""
                        strAddress2 = ""

                        ' A name of "." marks an absent owner and skips the whole block. The
                        ' address, city, state and zip fields are not tested for ".", so a
                        ' placeholder there is shown as-is in the city line.
                        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_NAME <> "." Then
                            blnFirstAddress = True
                            ' Only the first impound row is used, on the expectation that an
                            ' invoice number matches a single record.
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ADDRESS.ToString
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ZIP.ToString

                            ' The invoice becomes the item's text, and the following adds fill its
                            ' values in the fixed layout order.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("RO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString <> "." Then
                                ' A real certified mail number is shown for the registered owner.
                                ' The "." placeholder is shown as an empty cell.
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("")
                            End If

                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                ' "NOPLATE" stands in when the plate field holds the "."
                                ' placeholder, so the plate column is never blank.
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                            'CHECKED
                            If blnFirstAddress = True Then
                                ' Pre-checking the item selects the recipient for printing by
                                ' default. This agrees with the toggle button being set to
                                ' "Uncheck All" at the end.
                                COMlvwPrintList.Items(intListCount).Checked = True
                            Else
                                COMlvwPrintList.Items(intListCount).Checked = False
                            End If

                            ' Advancing only after the item is complete keeps the index in step
                            ' with Items.Count for the next block.
                            intListCount += 1
                        End If

                        ' The lien holder block mirrors the registered owner block and uses the
                        ' LO_ fields. It runs independently of the RO block, so an invoice can
                        ' list both.
                        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_NAME <> "." Then
                            blnFirstAddress = True
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ADDRESS.ToString
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ZIP.ToString

                            ' The party code "LO" in the third value tells this item apart from
                            ' the RO item for the same invoice.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("LO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString <> "." Then
                                ' The same certified mail number from the impound record is shown
                                ' for the lien holder as for the registered owner.
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("")
                            End If


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If

                            'CHECKED
                            If blnFirstAddress = True Then
                                ' The flag was set True just above, so this branch always runs
                                ' here.
                                COMlvwPrintList.Items(intListCount).Checked = True
                            Else
                                COMlvwPrintList.Items(intListCount).Checked = False
                            End If

                            ' After this line intListCount counts the RO and LO items added so far
                            ' across all invoices.
                            intListCount += 1
                        End If

                        'SUPPLEMENTAL RO
                        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_NAME <> "." Then
                            ' The supplemental owner reads the SO_ fields and is added whenever
                            ' SO_NAME is not ".".
                            blnFirstAddress = True
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ADDRESS.ToString
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ZIP.ToString

                            ' Supplemental owners get the party code "SO" and a blank certified
                            ' mail value below, so the column count still matches the other items.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("SO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL - LEFT BLANK BECAUSE SUPPLEMENTAL RO's can't receive registered or certified mail.
                            'IE, A CERTIFIED NUMBER IS NOT ASSIGNED TO SUPPLEMENTAL RO ADDRESSES
                            COMlvwPrintList.Items(intListCount).SubItems.Add("")


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                ' The plate comes from the impound record, so every item for an
                                ' invoice shows the same plate.
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                            'CHECKED
                            If blnFirstAddress = True Then
                                ' The supplemental owner item is checked like the others.
                                COMlvwPrintList.Items(intListCount).Checked = True
                            Else
                                COMlvwPrintList.Items(intListCount).Checked = False
                            End If

                            ' This keeps the index aligned before the interested party items are
                            ' appended.
                            intListCount += 1
                        End If
                    End If

                    ' Interested parties are loaded even when no impound record matched. In that
                    ' case no owner items exist for the invoice.
                    intIPCount = 0
                    ' Only parties whose IP_TYPE is 'IMPOUND' are listed. The invoice is quoted by
                    ' doubling single quotes, so an invoice containing an apostrophe still forms a
                    ' valid literal.
                    intIPRows = Load_tbl_INTERESTED_PARTIES(" WHERE IP_INVOICE_NUMBER = '" & Replace(strInvoiceNumber, "'", "''") & "' AND IP_TYPE = 'IMPOUND'")
                    ' The call's result is used as the row count of DS_tbl_INTERESTED_PARTIES1,
                    ' and zero skips the loop entirely.
                    If intIPRows > 0 Then
                        ' Each interested party row becomes its own item, in the order the rows
                        ' were loaded.
                        For intIPCount = 0 To intIPRows - 1

                            'FOR EACH IP ADD A ROW TO LISTVIEW CONTROL
                            'LISTVIEW
                            '  KEY             INVOICE
                            '  TEXT            INVOICE
                            '        0               REPORT NAME (abbr)
                            '        1               NAME (ie,  registered owner)
                            '        2               ADDRESS
                            '        3               CITY/STATE/ZIP

                            'INTERESTED PARTIES
                            If 1 = 1 Then
                                ' The flag is set True for every interested party, so each party
                                ' is pre-checked.
                                blnFirstAddress = True
                                ' The party's address is read from the interested parties table,
                                ' not the impound record.
                                strAddress1 = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(intIPCount).IP_ADDRESS.ToString
                                strAddress2 = DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(intIPCount).IP_CITY.ToString &
                                              ", " &
                                              DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(intIPCount).IP_STATE.ToString &
                                              " " &
                                              DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(intIPCount).IP_ZIP.ToString

                                ' Party items carry the code "IP" and a blank certified mail
                                ' value, so they follow the same layout as the owner items.
                                COMlvwPrintList.Items.Add(strInvoiceNumber)
                                'KEY             INVOICE
                                COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                                'TEXT            INVOICE
                                COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                                '    0               REPORT NAME (abbr)
                                COMlvwPrintList.Items(intListCount).SubItems.Add("IP")
                                '    1               NAME (ie,  registered owner)
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_INTERESTED_PARTIES1.tbl_INTERESTED_PARTIES(intIPCount).IP_NAME.ToString)
                                '    2               ADDRESS
                                COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                                '    3               CITY/STATE/ZIP
                                COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                                'CERTIFIED MAIL - LEFT BLANK BECAUSE SUPPLEMENTAL RO's can't receive registered or certified mail.
                                'IE, A CERTIFIED NUMBER IS NOT ASSIGNED TO INTERESTED PARTY ADDRESSES
                                COMlvwPrintList.Items(intListCount).SubItems.Add("")


                                'VEHICLE LICENSE NUMBER
                                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                    ' The plate still comes from impound row 0, so a party item
                                    ' shows the same plate as the owners of that invoice.
                                    COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                                Else
                                    COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                                End If


                                'CHECKED
                                If blnFirstAddress = True Then
                                    ' Every interested party item is checked.
                                    COMlvwPrintList.Items(intListCount).Checked = True
                                Else
                                    COMlvwPrintList.Items(intListCount).Checked = False
                                End If

                                ' The index advances once per party, so after the loop it again
                                ' equals the item count.
                                intListCount += 1
                            End If
                        Next
                    End If
                Catch exErr As Exception
                    ' Keep intListCount in step with the list, in case an item was added before
                    ' the error.
                    intListCount = COMlvwPrintList.Items.Count
                    ' The "(1)" tag marks a failure while filling one print log row. The form name
                    ' is prefixed so the log shows which form failed.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillPrintList (1)")
                    TowAdminGlobal.AppendSB("Message: " & exErr.Message)
                    TowAdminGlobal.AppendSB("Stack: " & exErr.StackTrace)
                    TowAdminGlobal.LogGSB()
                    ' Both pause flags are raised while the modal message is open and lowered
                    ' after it closes, so the splash and processing wait for the user.
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    ' After the user dismisses this message the loop carries on with the next
                    ' print log row.
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exErr.Message & vbCrLf & exErr.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                End Try
                ' Progress advances once per log row whether the row succeeded, failed, or had no
                ' impound record.
                TowAdminGlobal.SplashProgress += 1
            Next

            ' Every added item was checked, so the toggle is set to offer unchecking.
            COMbtnCheckToggle.Text = "Uncheck All"


        Catch exErr As Exception
            ' The "(2)" tag marks a failure outside the per-row handler, such as clearing the list
            ' or setting progress.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillPrintList (2)")
            TowAdminGlobal.AppendSB("Message: " & exErr.Message)
            TowAdminGlobal.AppendSB("Stack: " & exErr.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exErr.Message & vbCrLf & exErr.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub


    ''' <summary>
    ''' Fills COMlvwPrintList for the envelope path and adds one item per print log row that has an
    ''' impound record. The recipient is chosen by matching the row's report ID with Like against
    ''' "CR_XI_ENVELOPE_RO*", "LO*", "SRO*" and "CM*". An "SRO" ID does not match the "RO" pattern,
    ''' because the character after "ENVELOPE_" differs. Unlike the list path, owner names are not
    ''' tested for ".".
    ''' </summary>
    Private Sub FillCOMlvwPrintListEnv(ByVal parPrintLogCount As Integer)

        'GET PRINT_LOG REPORT_ID VALUE TO DETERMINE TYPE OF ENVELOPE REPORT (CRYSTAL REPORT)
        'REPORT PREFIXES START WITH 'CR'
        'ENVELOPES START WITH 'CR_XI_ENVELOPE'
        Dim strInvoiceNumber, strReportType, strAddress1, strAddress2 As String
        ' intListCount must track the number of items so that Items(intListCount) is the item just
        ' added.
        Dim intIPCount, intPrintCount, intPrintLoop As Integer
        Dim intListCount As Integer
        ' A single builder is reused for every row. It is emptied before each row and released in
        ' the Finally block.
        Dim sbEnv As System.Text.StringBuilder = New System.Text.StringBuilder

        ' The outer Try guards setup and the Finally block. Per-row failures are handled by the
        ' inner Try.
        Try
            ' Clearing first means repeated calls never add duplicate rows on top of an earlier
            ' fill.
            COMlvwPrintList.Items.Clear()
            intListCount = 0

            intPrintCount = parPrintLogCount
            ' The progress setup matches the list path: the maximum is count plus 2, starting at
            ' 1. For example, 4 rows end with progress at 5 of 6.
            TowAdminGlobal.SplashProgressMax = intPrintCount + 2
            TowAdminGlobal.SplashProgress = 1

            'ITERATE THROUGH PRINT LOG TABLE USING NUMBER OF ROWS THAT APPLY TO THIS PRINT REQUEST
            For intCount As Integer = 0 To intPrintCount - 1
                Try
                    ' The invoice number links the print log row to its impound record and is
                    ' shown as the item's text.
                    strInvoiceNumber = DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_INVOICE.ToString


                    'GET DS_tbl_IMPOUNDS1 DATA TO FILL IN ROW 1 ITEMS
                    If Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(strInvoiceNumber, "'", "''") & "'") > 0 Then
                        ' These are reset per row so a branch that sets only some values cannot
                        ' show the previous row's text.
                        strAddress1 = ""
                        strAddress2 = ""

                        ' The builder is emptied before any branch runs, so the CM branch parses
                        ' only this row's report ID.
                        sbEnv.Remove(0, sbEnv.Length)
                        ' These four values are filled only by the CM branch. They come from
                        ' fields packed into the report ID string.
                        Dim strReportName As String = ""
                        Dim strParBusinessname As String = ""
                        Dim strParBusinessAddress As String = ""
                        Dim strParBusinessCity As String = ""

                        'IF RESOLVED REPORT_ID IS RO
                        If DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString Like "CR_XI_ENVELOPE_RO*" Then
                            'GET INDIVIDUAL PART ONE OF PRINT REQUEST
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ADDRESS.ToString
                            ' An RO envelope shows the registered owner's address from impound row
                            ' 0. With city Springfield, state IL and zip 62701 the city line is
                            ' "Springfield, IL 62701".
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ZIP.ToString

                            ' The RO branch uses the same item layout as the list path, with the
                            ' code "RO".
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("RO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString <> "." Then
                                ' RO envelopes show the impound's certified mail number, or an
                                ' empty cell when it holds ".".
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("")
                            End If


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                        ElseIf DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString Like "CR_XI_ENVELOPE_LO*" Then
                            'GET INDIVIDUAL PART ONE OF PRINT REQUEST
                            'IF RESOLVED REPORT_ID IS LO
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ADDRESS.ToString
                            ' An LO envelope takes the lien holder's address from the LO_ fields
                            ' of the same impound row.
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ZIP.ToString

                            ' The LO item carries the code "LO" and otherwise matches the RO
                            ' layout.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("LO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("")
                            End If


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                        ElseIf DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString Like "CR_XI_ENVELOPE_SRO*" Then
                            'SUPPLEMENTAL RO
                            'GET INDIVIDUAL PART ONE OF PRINT REQUEST
                            strAddress1 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ADDRESS.ToString
                            ' An SRO envelope maps to the SO_ fields, and its item uses the code
                            ' "SO".
                            strAddress2 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_CITY.ToString & ", " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_STATE.ToString & " " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ZIP.ToString

                            ' The SO item uses the same layout. Its certified mail value is always
                            ' blank.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("SO")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_NAME.ToString)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)

                            'CERTIFIED MAIL - LEFT BLANK BECAUSE SUPPLEMENTAL RO's can't receive registered or certified mail.
                            'IE, A CERTIFIED NUMBER IS NOT ASSIGNED TO SUPPLEMENTAL RO ADDRESSES
                            COMlvwPrintList.Items(intListCount).SubItems.Add("")


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                        ElseIf DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString Like "CR_XI_ENVELOPE_CM*" Then
                            ' A CM report ID carries extra fields after the report name. It is
                            ' copied into the empty builder so ParseCustomArray can read them.
                            sbEnv.Insert(0, DS_tbl_PRINT_LOG1.tbl_PRINT_LOG(intCount).PRINT_LOG_REPORT_ID.ToString)

                            ' ParseCustomArray receives the builder's current text and the builder
                            ' on each of four calls. The results are taken in fixed order as
                            ' report name, business name, business address and city line.
                            ' Reordering these calls would put the values into the wrong columns.
                            strReportName = TowAdminGlobal.ParseCustomArray(sbEnv.ToString, sbEnv)
                            strParBusinessname = TowAdminGlobal.ParseCustomArray(sbEnv.ToString, sbEnv)
                            strParBusinessAddress = TowAdminGlobal.ParseCustomArray(sbEnv.ToString, sbEnv)
                            strParBusinessCity = TowAdminGlobal.ParseCustomArray(sbEnv.ToString, sbEnv)

                            'GET INDIVIDUAL PART ONE OF PRINT REQUEST
                            strAddress1 = strParBusinessAddress
                            ' The parsed city value is used directly as the city line, with no
                            ' city, state and zip formatting applied.
                            strAddress2 = strParBusinessCity

                            ' The CM item uses the parsed report name, not the full packed ID, for
                            ' the friendly name. It is labeled "IP" with the parsed business name
                            ' as recipient.
                            COMlvwPrintList.Items.Add(strInvoiceNumber)
                            'KEY             INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strInvoiceNumber)
                            'TEXT            INVOICE
                            COMlvwPrintList.Items(intListCount).SubItems.Add(GetReportFriendlyName(strReportName))
                            '    0               REPORT NAME (abbr)
                            COMlvwPrintList.Items(intListCount).SubItems.Add("IP")
                            '    1               NAME (ie,  registered owner)
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strParBusinessname)
                            '    2               ADDRESS
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress1)
                            '    3               CITY/STATE/ZIP
                            COMlvwPrintList.Items(intListCount).SubItems.Add(strAddress2)


                            'CERTIFIED MAIL - LEFT BLANK, A CERTIFIED NUMBER IS NOT ASSIGNED TO INTERESTED PARTY ADDRESSES
                            COMlvwPrintList.Items(intListCount).SubItems.Add("")


                            'VEHICLE LICENSE NUMBER
                            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                                ' Even for a business recipient, the plate comes from the impound
                                ' record of the invoice.
                                COMlvwPrintList.Items(intListCount).SubItems.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                            Else
                                COMlvwPrintList.Items(intListCount).SubItems.Add("NOPLATE")
                            End If


                        End If
                        'CHECKED
                        COMlvwPrintList.Items(intListCount).Checked = True
                        ' Each matched row is checked and advances the index by one, so each print
                        ' log row gives at most one envelope item.
                        intListCount += 1
                    End If
                Catch exErr As Exception
                    ' Keep intListCount in step with the list, in case an item was added before
                    ' the error.
                    intListCount = COMlvwPrintList.Items.Count
                    ' Envelope row failures are logged with the same "(1)" tag and the same
                    ' pause-and-message sequence as the list path.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillPrintList (1)")
                    TowAdminGlobal.AppendSB("Message: " & exErr.Message)
                    TowAdminGlobal.AppendSB("Stack: " & exErr.StackTrace)
                    TowAdminGlobal.LogGSB()
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exErr.Message & vbCrLf & exErr.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                End Try
                ' Progress steps once per log row, including rows with no impound record or a
                ' failure.
                TowAdminGlobal.SplashProgress += 1
            Next
            ' All envelope items are checked, so the toggle offers "Uncheck All".
            COMbtnCheckToggle.Text = "Uncheck All"

        Catch exErr As Exception
            ' This catches failures outside the row loop, logged with the "(2)" tag.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillPrintList (2)")
            TowAdminGlobal.AppendSB("Message: " & exErr.Message)
            TowAdminGlobal.AppendSB("Stack: " & exErr.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exErr.Message & vbCrLf & exErr.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' The builder is emptied and released whether the method finished or failed.
            sbEnv.Remove(0, sbEnv.Length)
            sbEnv = Nothing
        End Try
    End Sub

#End Region


End Class
