' Builds a comma-separated export of impound and transport invoices, saves it as
' ExportCollectionsCSV.csv in the current directory and opens it for viewing. GenerateCSVFile
' first fills two datasets from the invoice lists it receives, writes one header line, then makes
' one pass over the impound rows and a second over the transport rows. The rows of both passes
' share one set of local variables and land in one StringBuilder. CsvField quotes the free-text
' name and street values so that commas, quotes or line breaks in them stay inside one column.
' Load errors end the export; later errors are caught by the outer handler.
Imports System.ComponentModel
Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class BillingSoA

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Both lists are appended right after "IN ", so each must already be a complete parenthesised
    ''' SQL list, for example ('A100','A101'); an empty string or a bare value makes the query
    ''' invalid and the load fails.
    ''' </summary>
    Private Sub GenerateCSVFile(ByVal parIMPINList As String, ByVal parSTDINList As String)
        TowAdminGlobal.AppendSB("Impound Search - Click Export to CSV")
        Try
            '----------- load file -------------
            DA_Print_Data.SelectCommand.CommandText = "SELECT " + TowAdminGlobal.FieldList_qry_IMPOUND_PRINT_DATA() + " FROM qry_IMPOUND_PRINT_DATA WHERE INVOICE_NUMBER IN " + parIMPINList
            ' Only the query text is set here; nothing runs until the Fill calls below.
            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " + TowAdminGlobal.FieldList_qry_TRANSPORT_PRINT_DATA() + " FROM qry_TRANSPORT_PRINT_DATA WHERE INVOICE_NUMBER IN " + parSTDINList
            ' A failed load is logged and shown, and the export below is then skipped.
            Try
                ' The connection is opened once for both fills and the lien load, then closed in
                ' Finally.
                OleDbConnection1.Open()
                ' Clearing first stops rows from an earlier export from being added to this one's
                ' rows.
                DS_IMP_Print_Data3.Clear()
                DA_Print_Data.Fill(DS_IMP_Print_Data3)
                DS_TRN_Print_Data3.Clear()
                DA_TRN_Print_Data.Fill(DS_TRN_Print_Data3)
                ' Lien records for the same impound invoices are loaded while the connection is
                ' still open, so an error here also ends the export.
                Load_tbl_LIEN_CA(" WHERE CA_INVOICE_NUMBER IN " + parIMPINList)
            Catch myException As Exception
                ' Logs the failure and then shows it; Exit Sub stops the method before any file is
                ' written.
                TowAdminGlobal.AppendSB(Me.Name.ToString() + ": ExportCSV")
                TowAdminGlobal.AppendSB("Message: " + myException.Message)
                TowAdminGlobal.AppendSB("Stack: " + myException.StackTrace)
                TowAdminGlobal.LogGSB()
                ' The pause flags are raised only while the modal message box is up and are
                ' lowered as soon as it closes.
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + myException.Message + vbCrLf + myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
                Exit Sub
            Finally
                ' Finally runs even after Exit Sub, so the connection is closed on both success
                ' and failure.
                TowAdminGlobal.AppendSB("Initialization Complete")
                OleDbConnection1.Close()
            End Try
            '------------------------------------

            Dim myString As New System.Text.StringBuilder
            ' The counters and row totals for the impound pass and the transport pass are kept
            ' apart so each loop has its own bounds.
            Dim count As Integer
            Dim rowCount As Integer
            Dim count_STD As Integer
            Dim rowCount_STD As Integer

            ' These values are declared once and used again for every row of both loops; each loop
            ' writes them after its Fill call for that row.
            Dim TOTAL_DUE_current As Double
            Dim IMPOUND_DATE_current As Date
            Dim STORAGE_DAYS_current As String = ""
            Dim VEHICLE_VIN_current As String = ""
            Dim LICENSE_NUMBER_current As String = ""
            Dim VEHICLE_MAKE_current As String = ""
            Dim VEHICLE_MODEL_current As String = ""
            Dim VEHICLE_COLOR_current As String = ""
            Dim RO_NAME_current As String = ""
            Dim RO_ADDR_STREET_current As String = ""
            Dim RO_ADDR_CITY_current As String = ""
            Dim RO_ADDR_STATE_current As String = ""
            Dim RO_ADDR_ZIP_current As String = ""
            Dim LO_NAME_current As String = ""
            Dim LO_ADDR_STREET_current As String = ""
            Dim LO_ADDR_CITY_current As String = ""
            Dim LO_ADDR_STATE_current As String = ""
            Dim LO_ADDR_ZIP_current As String = ""
            Dim LIEN_STORAGE_LOT_current As String = ""
            Dim AUTHORIZED_BY_current As String = ""
            Dim LIEN_STATUS_current As String = ""
            Dim INVOICE_NUMBER_current As String = ""
            Dim RELEASE_DATE_current As Date
            Dim VEHICLE_YEAR_current As String = ""
            Dim REG_STATUS_LIC_YEAR_current As String = ""
            Dim INVENTORY_STATUS_current As String = ""
            Dim LIEN_WRITE_OFF_current As Double

            ' The header has 29 columns, and every data row below must append the same 29 fields
            ' in the same order, or the columns shift.
            myString.Insert(0, "INVOICE NUMBER")
            myString.Append(",")
            myString.Append("IMPOUND DATE")
            myString.Append(",")
            myString.Append("AUTHORIZED BY")
            myString.Append(",")
            myString.Append("STORAGE LOT")
            myString.Append(",")
            myString.Append("STORAGE DAYS")
            myString.Append(",")
            myString.Append("INVENTORY STATUS")
            myString.Append(",")
            myString.Append("RELEASE/AUCTION DATE")
            myString.Append(",")

            ' The vehicle columns come next, in the same order that both loops append them.
            myString.Append("LICENSE NUMBER")
            myString.Append(",")
            myString.Append("VIN")
            myString.Append(",")
            myString.Append("MAKE")
            myString.Append(",")
            myString.Append("MODEL")
            myString.Append(",")
            myString.Append("YEAR")
            myString.Append(",")
            myString.Append("COLOR")
            myString.Append(",")

            ' RO columns come before LO columns; transport rows fill all five LO columns with N/A.
            myString.Append("RO NAME")
            myString.Append(",")
            myString.Append("RO STREET")
            myString.Append(",")
            myString.Append("RO CITY")
            myString.Append(",")
            myString.Append("RO STATE")
            myString.Append(",")
            myString.Append("RO ZIP")
            myString.Append(",")
            myString.Append("LO NAME")
            myString.Append(",")
            myString.Append("LO STREET")
            myString.Append(",")
            myString.Append("LO CITY")
            myString.Append(",")
            myString.Append("LO STATE")
            myString.Append(",")
            myString.Append("LO ZIP")
            myString.Append(",")


            ' The last column ends with vbCrLf instead of a comma, which closes the header line.
            myString.Append("BALANCE DUE")
            myString.Append(",")
            myString.Append("LIEN STATUS")
            myString.Append(",")
            myString.Append("REG STATUS/LIC YEAR")
            myString.Append(",")
            myString.Append("REASON CODE")
            myString.Append(",")
            myString.Append("ACCT REF #")
            myString.Append(",")
            myString.Append("LIEN WRITE OFF")
            myString.Append(vbCrLf)

            count = 0
            ' The progress bar gets two steps more than there are rows; when there are no rows the
            ' splash settings stay as they were.
            rowCount = DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA.Count
            If rowCount > 0 Then
                TowAdminGlobal.SplashProgressMax = rowCount + 2
                TowAdminGlobal.SplashProgress = 0
            End If

            TowAdminGlobal.AppendSB("Begin Populating List")
            TowAdminGlobal.AppendSB("Record Count = " + CType(rowCount, String))
            ' Each pass writes one CSV line per dataset row, found by its index.
            Do While count < rowCount
                '---------- gather data for this ticket ----------------
                Call FillImpoundData(count, INVOICE_NUMBER_current, IMPOUND_DATE_current, LICENSE_NUMBER_current, VEHICLE_VIN_current, VEHICLE_MAKE_current, VEHICLE_MODEL_current, VEHICLE_COLOR_current, RO_NAME_current, RO_ADDR_STREET_current, RO_ADDR_CITY_current, RO_ADDR_STATE_current, RO_ADDR_ZIP_current, LO_NAME_current, LO_ADDR_STREET_current, LO_ADDR_CITY_current, LO_ADDR_STATE_current, LO_ADDR_ZIP_current, TOTAL_DUE_current, LIEN_STATUS_current, STORAGE_DAYS_current, LIEN_STORAGE_LOT_current, AUTHORIZED_BY_current, RELEASE_DATE_current, VEHICLE_YEAR_current, REG_STATUS_LIC_YEAR_current, INVENTORY_STATUS_current, LIEN_WRITE_OFF_current)
                '--------------------------------------
                '--------- load other files with data ------------
                Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" + Replace(INVOICE_NUMBER_current, "'", "''") + "'", False)
                '-------------------------------------------
                myString.Append("'" + INVOICE_NUMBER_current + "'")
                ' The single quotes added around the invoice number are part of the field's text
                ' in the file.
                myString.Append(",")
                ' The Date is written through Append's default formatting, so its text follows the
                ' current culture.
                myString.Append(IMPOUND_DATE_current)
                myString.Append(",")
                ' This is the AUTHORIZED BY column, and it takes the row's AGENCY_NAME, not
                ' AUTHORIZED_BY_current; it goes through CsvField because agency names can contain
                ' commas.
                myString.Append(CsvField(DS_IMP_Print_Data3.qry_IMPOUND_PRINT_DATA(count).AGENCY_NAME.ToString))
                myString.Append(",")
                myString.Append(LIEN_STORAGE_LOT_current)
                myString.Append(",")
                myString.Append(STORAGE_DAYS_current)
                myString.Append(",")
                myString.Append(INVENTORY_STATUS_current)
                myString.Append(",")
                myString.Append(RELEASE_DATE_current)
                myString.Append(",")

                myString.Append(LICENSE_NUMBER_current)
                myString.Append(",")
                myString.Append(VEHICLE_VIN_current)
                myString.Append(",")
                myString.Append(VEHICLE_MAKE_current)
                myString.Append(",")
                myString.Append(VEHICLE_MODEL_current)
                myString.Append(",")
                myString.Append(VEHICLE_YEAR_current)
                myString.Append(",")
                myString.Append(VEHICLE_COLOR_current)
                myString.Append(",")
                ' Only the name and street fields go through CsvField; the other values are
                ' appended as they are.
                myString.Append(CsvField(RO_NAME_current))
                myString.Append(",")
                myString.Append(CsvField(RO_ADDR_STREET_current))
                myString.Append(",")
                myString.Append(RO_ADDR_CITY_current)
                myString.Append(",")
                myString.Append(RO_ADDR_STATE_current)
                myString.Append(",")
                myString.Append(RO_ADDR_ZIP_current)
                myString.Append(",")
                myString.Append(CsvField(LO_NAME_current))
                myString.Append(",")
                myString.Append(CsvField(LO_ADDR_STREET_current))
                myString.Append(",")
                myString.Append(LO_ADDR_CITY_current)
                myString.Append(",")
                myString.Append(LO_ADDR_STATE_current)
                myString.Append(",")
                myString.Append(LO_ADDR_ZIP_current)
                myString.Append(",")

                ' InvariantCulture always writes a dot as the decimal sign, so 1234.5 stays
                ' "1234.5" and is not "1234,5", which would split into two columns.
                myString.Append(TOTAL_DUE_current.ToString(System.Globalization.CultureInfo.InvariantCulture))
                myString.Append(",")
                myString.Append(LIEN_STATUS_current)
                myString.Append(",")
                myString.Append(REG_STATUS_LIC_YEAR_current)
                myString.Append(",")
                ' The reason code comes from the first tbl_RC_DATA row loaded for this invoice;
                ' with no row the column reads N/A.
                If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                    myString.Append(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_REASON_CODE.ToString)
                Else
                    myString.Append("N/A")
                End If
                myString.Append(",")
                ' The same row count is checked again, so the account reference follows the same
                ' rule as the reason code.
                If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                    myString.Append(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ACCT_REFERENCE.ToString)
                Else
                    myString.Append("N/A")
                End If
                myString.Append(",")
                ' The write-off Double is appended with default current-culture formatting, unlike
                ' BALANCE DUE.
                myString.Append(LIEN_WRITE_OFF_current)
                myString.Append(vbCrLf)

                count += 1
                ' The splash progress rises one step per row written.
                TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1

            Loop

            count_STD = 0
            ' For the transport pass the progress bar is started again, scaled to this pass's row
            ' count.
            rowCount_STD = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA.Count
            If rowCount_STD > 0 Then
                TowAdminGlobal.SplashProgressMax = rowCount_STD + 2
                TowAdminGlobal.SplashProgress = 0
            End If

            ' The same log lines as in the impound pass, now with the transport row count.
            TowAdminGlobal.AppendSB("Begin Populating List")
            TowAdminGlobal.AppendSB("Record Count = " + CType(rowCount_STD, String))
            ' Transport rows follow the impound rows in the same file with no separator line
            ' between them.
            Do While count_STD < rowCount_STD
                '---------- gather data for this ticket ----------------
                Call FillStandardTowData(count_STD, INVOICE_NUMBER_current, IMPOUND_DATE_current, LICENSE_NUMBER_current, VEHICLE_VIN_current, VEHICLE_MAKE_current, VEHICLE_MODEL_current, VEHICLE_COLOR_current, RO_NAME_current, RO_ADDR_STREET_current, RO_ADDR_CITY_current, RO_ADDR_STATE_current, RO_ADDR_ZIP_current, TOTAL_DUE_current, LIEN_STATUS_current, STORAGE_DAYS_current, LIEN_STORAGE_LOT_current, AUTHORIZED_BY_current, RELEASE_DATE_current, VEHICLE_YEAR_current, REG_STATUS_LIC_YEAR_current, INVENTORY_STATUS_current, LIEN_WRITE_OFF_current)
                '--------------------------------------
                '--------- load other files with data ------------
                Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE = '" + Replace(INVOICE_NUMBER_current, "'", "''") + "'", False)
                '-------------------------------------------
                myString.Append("'" + INVOICE_NUMBER_current + "'")
                myString.Append(",")
                myString.Append(IMPOUND_DATE_current)
                myString.Append(",")
                ' For transport rows the AUTHORIZED BY column takes the row's CONTACT_NAME.
                myString.Append(CsvField(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(count_STD).CONTACT_NAME.ToString))
                myString.Append(",")
                myString.Append(LIEN_STORAGE_LOT_current)
                myString.Append(",")
                myString.Append(STORAGE_DAYS_current)
                myString.Append(",")
                myString.Append(INVENTORY_STATUS_current)
                myString.Append(",")
                myString.Append(RELEASE_DATE_current)
                myString.Append(",")

                myString.Append(LICENSE_NUMBER_current)
                myString.Append(",")
                myString.Append(VEHICLE_VIN_current)
                myString.Append(",")
                myString.Append(VEHICLE_MAKE_current)
                myString.Append(",")
                myString.Append(VEHICLE_MODEL_current)
                myString.Append(",")
                myString.Append(VEHICLE_YEAR_current)
                myString.Append(",")
                myString.Append(VEHICLE_COLOR_current)
                myString.Append(",")

                myString.Append(CsvField(RO_NAME_current))
                myString.Append(",")
                myString.Append(CsvField(RO_ADDR_STREET_current))
                myString.Append(",")
                myString.Append(RO_ADDR_CITY_current)
                myString.Append(",")
                myString.Append(RO_ADDR_STATE_current)
                myString.Append(",")
                myString.Append(RO_ADDR_ZIP_current)
                myString.Append(",")
                ' The five lienholder columns get N/A because FillStandardTowData is given no LO
                ' values; the LO variables left over from the impound pass are not written here.
                myString.Append("N/A")
                myString.Append(",")
                myString.Append("N/A")
                myString.Append(",")
                myString.Append("N/A")
                myString.Append(",")
                myString.Append("N/A")
                myString.Append(",")
                myString.Append("N/A")
                myString.Append(",")

                ' Formatted the same way as the impound balance, so the decimal sign stays a dot.
                myString.Append(TOTAL_DUE_current.ToString(System.Globalization.CultureInfo.InvariantCulture))
                myString.Append(",")
                myString.Append(LIEN_STATUS_current)
                myString.Append(",")
                myString.Append(REG_STATUS_LIC_YEAR_current)
                myString.Append(",")
                ' The reason code and account reference are looked up by RC_DATA_STD_INVOICE here,
                ' not by the impound key.
                If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                    myString.Append(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_REASON_CODE.ToString)
                Else
                    myString.Append("N/A")
                End If
                myString.Append(",")
                If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                    myString.Append(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ACCT_REFERENCE.ToString)
                Else
                    myString.Append("N/A")
                End If
                myString.Append(",")
                ' The write-off ends the row, and vbCrLf ends the line.
                myString.Append(LIEN_WRITE_OFF_current)
                myString.Append(vbCrLf)

                ' The counter moves up after the line is done, so an error part way through leaves
                ' a half line only in memory, never in the file.
                count_STD += 1
                TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1

            Loop

            TowAdminGlobal.AppendSB("Comma delimited list generated, saving file.")
            ' The StreamWriter overwrites any earlier export at this path; if another program
            ' still holds the file open, this throws and the outer handler shows the "still open"
            ' message.
            Dim fileWriter As New System.IO.StreamWriter(CurDir().ToString + "\ExportCollectionsCSV.csv")
            ' The whole CSV is built in memory first, then written to the file in a single call.
            fileWriter.Write(myString.ToString)
            fileWriter.Close()
            TowAdminGlobal.AppendSB("File saved, opening file for viewing.")
            ' OpenFileForViewing opens the file in the program registered for .csv.
            TowAdminGlobal.OpenFileForViewing(CurDir().ToString + "\ExportCollectionsCSV.csv")
        Catch myException As Exception
            ' Any error after the load lands here, including file write failures.
            TowAdminGlobal.AppendSB(Me.Name.ToString() + ": ExportCSV")
            TowAdminGlobal.AppendSB("Message: " + myException.Message)
            TowAdminGlobal.AppendSB("Stack: " + myException.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            ' The check uses the exception's message text, matched with a Like wildcard pattern.
            If myException.Message Like "*process cannot access*" Then
                MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", MsgBoxStyle.OkOnly, "Export to CSV")
            Else
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + myException.Message + vbCrLf + myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() + " Error")
            End If
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Example: Smith, John becomes "Smith, John", and Say "Big" Tow becomes "Say ""Big"" Tow".
    ''' </summary>
    Private Function CsvField(ByVal value As String) As String
        ' Nothing is treated as empty, so IndexOfAny below never runs on a null string.
        If value Is Nothing Then value = ""
        ' A value with no comma, double quote, CR or LF is returned as it is and without quotes.
        If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
        ' Inner double quotes are doubled and the whole value is wrapped in quotes, so a
        ' spreadsheet reads it back as one field.
        Return """" + value.Replace("""", """""") + """"
    End Function

End Class
