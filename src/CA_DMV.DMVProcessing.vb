Imports System.IO

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    '###############################################################################################
    '    This section relates to the DMV Processing functions.
    '###############################################################################################
    Private Sub CompleteDLSSearch(ByVal parInvoiceNumber As String)
        '  Call this function passing an invoice number to mark the search as complete
        DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, " & _
         "DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, " & _
         "DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, " & _
         "DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE " & _
         "FROM tbl_DLSDATA WHERE DLSDATA_INVOICE = '" & Replace(parInvoiceNumber, "'", "''") & "'"
        LoadDLSDataDS(2)
        ' Only an exact single match is updated; zero rows or duplicate rows for the invoice leave
        ' every row unchanged and nothing is saved.
        If DS_DLSData2.tbl_DLSDATA.Count = 1 Then
            With DS_DLSData2.tbl_DLSDATA.Item(0)
                .BeginEdit()
                ' Status 3 is the value the "ALL COMPLETE" filter in SearchCriteria selects.
                .DLSDATA_STATUS = 3
                ' FormatDateTime with ShortDate and then CDate drops the time, so all three dates
                ' become today at midnight, replacing any earlier download and upload dates.
                .DLSDATA_DATE_UPLOAD = CDate(FormatDateTime(Now, DateFormat.ShortDate))
                .DLSDATA_DATE_DOWNLOAD = CDate(FormatDateTime(Now, DateFormat.ShortDate))
                .DLSDATA_DATE_PROCESSED = CDate(FormatDateTime(Now, DateFormat.ShortDate))
                .EndEdit()
            End With
            SaveDLSDataDS2()
        End If
    End Sub
    Private Function SaveDMVReport(ByVal MyText As String, ByVal MyInvoice As String, ByVal parImpoundDate As Date) As String
        '  This function saves a string to a text file to report the results
        '    of a DMV e-TIMS search back to the main software
        Dim MyAutoNumber As String = TAFilesAutoNumberGen(parImpoundDate)
        CheckInvoiceDir("IMPOUND", MyInvoice, MyAutoNumber)

        ' An existing DMVReport.txt is deleted first, so each call replaces the previous report
        ' for this invoice instead of keeping it alongside the new one.
        If File.Exists(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt") Then
            File.Delete(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt")
        End If

        If File.Exists(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt") Then
            Dim MyBuildFile As New Text.StringBuilder
            MyBuildFile.Insert(0, AutoNumberGen(True))
            File.Move(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt",
                      TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\" & MyBuildFile.ToString & "_DMVReport.txt")
            If File.Exists(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt") Then
                File.Delete(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt")
            End If
            Dim TextFileOutput As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt", False)
            TextFileOutput.Write(MyText.ToString)
            TextFileOutput.Close()
            SaveDMVReport = MyBuildFile.ToString & "_DMVReport.txt"
        Else
            Dim TextFileOutput As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\DMVReport.txt", False)
            TextFileOutput.Write(MyText.ToString)
            TextFileOutput.Close()
            SaveDMVReport = "DMVReport.txt"
        End If
        ' The row is only added to DS_Linked_Files1 in memory; nothing in this method saves that
        ' dataset, so the caller must save it for the link to persist.
        DS_Linked_Files1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(MyInvoice, TAFiles(False, "IMPOUND", "", False, MyAutoNumber) & MyInvoice & "\", SaveDMVReport, "IMPOUND")
        ' The linked-file row and this returned path are built with different TAFiles flags but
        ' the same file name; keep both in step if the naming changes.
        Return TAFiles(True, "IMPOUND", "", False, MyAutoNumber) & MyInvoice & "\" & SaveDMVReport
    End Function
    ''' <summary>
    ''' Saves comment text for an invoice. The first save uses Comments.txt; later saves get a
    ''' timestamped name so earlier comments are kept. Returns the full path and adds a linked-file
    ''' row in memory.
    ''' </summary>
    Private Function SaveComments(ByVal MyText As String, ByVal MyInvoice As String, ByVal parImpoundDate As Date) As String
        '  The command file sends back the text in a string that should be saved to a file
        Dim MyAutoNumber As String = TAFilesAutoNumberGen(parImpoundDate)
        CheckInvoiceDir("IMPOUND", MyInvoice)
        If File.Exists(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\Comments.txt") Then
            '  There was already a comment for another version.  Append the version and save it as a new file
            Dim MyAppendID As New Text.StringBuilder
            Dim MyDateTimeNow As Date = Now
            ' The suffix is day-of-month plus time to the second, e.g. the 5th at 14:03:09 gives
            ' "05140309_Comments.txt". If that name is already in use, a number is added, such as
            ' "05140309_2_Comments.txt", so no earlier file is replaced.
            MyAppendID.Insert(0, Format(MyDateTimeNow, "dd"))
            MyAppendID.Append(Format(MyDateTimeNow, "HH"))
            MyAppendID.Append(Format(MyDateTimeNow, "mm"))
            MyAppendID.Append(Format(MyDateTimeNow, "ss"))
            Dim MyStamp As String = MyAppendID.ToString
            Dim MyCopyNumber As Integer = 1
            Do While File.Exists(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\" & MyAppendID.ToString & "_Comments.txt")
                MyCopyNumber += 1
                MyAppendID.Length = 0
                MyAppendID.Append(MyStamp & "_" & MyCopyNumber.ToString)
            Loop
            Dim TextFileOutput As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\" & MyAppendID.ToString & "_Comments.txt", False)
            TextFileOutput.Write(MyText)
            TextFileOutput.Close()
            SaveComments = MyAppendID.ToString & "_Comments.txt"
        Else
            Dim TextFileOutput As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True, MyAutoNumber) & MyInvoice & "\Comments.txt", False)
            TextFileOutput.Write(MyText)
            TextFileOutput.Close()
            SaveComments = "Comments.txt"
        End If
        DS_Linked_Files1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(MyInvoice, TAFiles(False, "IMPOUND", "", False, MyAutoNumber) & MyInvoice & "\", SaveComments, "IMPOUND")
        Return TAFiles(True, "IMPOUND", "", False, MyAutoNumber) & MyInvoice & "\" & SaveComments
    End Function

    ''' <summary>
    ''' Only a 6-character value is reformatted; any other length comes back unchanged. Without
    ''' Transpose, "013124" gives "01/31/24". With Transpose, the first two digits move to the end,
    ''' so "240131" gives "01/31/24".
    ''' </summary>
    Private Function FormatDMVDate(ByVal RawDate As String, ByVal Transpose As Boolean) As String
        '  When the data comes back from the command file, the dates have no separators
        '  Place a forward slash between the month and day, and day and year
        Dim Mybuilder As New Text.StringBuilder
        Mybuilder.Insert(0, RawDate)
        If Mybuilder.Length = 6 Then
            If Transpose Then
                Return Mybuilder(2) & Mybuilder(3) & "/" & Mybuilder(4) & Mybuilder(5) & "/" & Mybuilder(0) & Mybuilder(1)
            Else
                Return Mybuilder(0) & Mybuilder(1) & "/" & Mybuilder(2) & Mybuilder(3) & "/" & Mybuilder(4) & Mybuilder(5)
            End If
        Else
            Return RawDate
        End If
    End Function
    Private Sub DisableButtons()
        '  Turn off the control buttons while processing a DMV transaction
        NEWbtnSubmit.Enabled = False
        PENbtnCancel.Enabled = False
        PENbtnUpdate.Enabled = False
    End Sub
    Private Sub EnableButtons()
        '  Turn on the control buttons after processing a DMV transaction
        NEWbtnSubmit.Enabled = True
        PENbtnCancel.Enabled = True
        PENbtnUpdate.Enabled = True
    End Sub
    ''' <summary>
    ''' Clears every detail field and hides and unchecks the status flags so values from the
    ''' previous record cannot carry over into the next one. It also disables the raw printout menu
    ''' item.
    ''' </summary>
    Private Sub ClearDetails()
        '  Set all fields to default settings so that there is no chance of data from the next record
        '    being mixed with data for the incorrect record
        DETchkDMVStop.Checked = False
        DETchkDMVStop.Visible = False
        DETchkNoRecord.Checked = False
        DETchkNoRecord.Visible = False
        DETchkSalvage.Visible = False
        DETchkSalvage.Checked = False
        DETchkSuspended.Visible = False
        DETchkSuspended.Checked = False
        DETchkNonRep.Visible = False
        DETchkNonRep.Checked = False
        DETchkTIP.Visible = False
        DETchkTIP.Checked = False

        DETlblDMVStop.Visible = False
        DETlblNoRecord.Visible = False
        DETlblSalvage.Visible = False
        DETlblSuspended.Visible = False
        DETlblNonRep.Visible = False
        DETlblTIP.Visible = False

        DETtxtAdditionalInfo.Text = ""
        DETtxtDataBody.Text = ""
        DETtxtDataEIN.Text = ""
        DETtxtDataLicensePlate.Text = ""
        DETtxtDataLOCity.Text = ""
        DETtxtDataLOLine2.Text = ""
        DETtxtDataLOLine3.Text = ""
        DETtxtDataLOLine4.Text = ""
        DETtxtDataLOName.Text = ""
        DETtxtDataLOZip.Text = ""
        DETtxtDataMake.Text = ""
        DETtxtDataROCity.Text = ""
        DETtxtDataROLine2.Text = ""
        DETtxtDataROLine3.Text = ""
        DETtxtDataROLine4.Text = ""
        DETtxtDataROLine5.Text = ""
        DETtxtDataROName.Text = ""
        DETtxtDataROZip.Text = ""
        DETtxtDataVIN.Text = ""
        DETtxtDataYearModel.Text = ""
        DETtxtSubReports.Text = ""

        DETlvwIP.Items.Clear()
        DETlblDataInvoiceNumber.Text = ""

        DETchkIPInfo.Checked = False
        DETchkLOInfo.Checked = False
        DETchkROInfo.Checked = False
        DETchkSaveAddlVehicleInfo.Checked = False
        DETchkSaveSubReports.Checked = False
        DETchkVehicleInfo.Checked = False

        mnuDMVPrintoutRaw.Enabled = False


    End Sub
    ''' <summary>
    ''' Returns False when the invoice number or the priority is blank, and both messages can appear
    ''' in one call.
    ''' </summary>
    Private Function CheckVehicleNulls() As Boolean
        If NEWtxtInvoiceNumber.Text = "" Then
            CheckVehicleNulls = False
            ' ProcessingPause is raised only while the modal message box is open and is lowered as
            ' soon as it closes.
            ProcessingPause = True
            MsgBox("Invoice Number cannot be blank.", MsgBoxStyle.OkOnly, "Missing Information")
            ProcessingPause = False
        Else
            CheckVehicleNulls = True
        End If
        If NEWcboPriority.Text = "" Then
            CheckVehicleNulls = False
            ProcessingPause = True
            MsgBox("Please select a Priority.", MsgBoxStyle.OkOnly, "Missing Information")
            ProcessingPause = False
        End If

        ' Blank optional fields are filled with "." on every call, even when the result is False,
        ' so the text boxes are changed whether or not validation passes.
        If NEWtxtLicense.Text = "" Then
            NEWtxtLicense.Text = "."
        End If
        If NEWtxtMake.Text = "" Then
            NEWtxtMake.Text = "."
        End If
        If NEWtxtModel.Text = "" Then
            NEWtxtModel.Text = "."
        End If
        If NEWtxtVIN.Text = "" Then
            NEWtxtVIN.Text = "."
        End If
        If NEWtxtYear.Text = "" Then
            NEWtxtYear.Text = "."
        End If
    End Function
    Private Function VerifyPlateType(MyPlateType As String) As Boolean
        Dim MyMessage As New Text.StringBuilder
        VerifyPlateType = False
        ' Only a single letter passes, in either case. Empty, longer or unlisted values fail and
        ' show the list. V is accepted here even though the message below does not list it.
        Select Case MyPlateType
            Case "A", "a", "B", "b", "C", "c", "E",
                "e", "F", "f", "H", "h", "I", "i",
                "L", "l", "M", "m", "P", "p", "S",
                "s", "T", "t", "V", "v"
                VerifyPlateType = True
            Case Else
                VerifyPlateType = False
                MyMessage.Insert(0, "Plate Type must be one of the following:")
                MyMessage.Append(vbNewLine)
                MyMessage.Append(vbNewLine)
                MyMessage.Append("A = Auto")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("B = Boat")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("C = Commercial")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("E = Exempt")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("F = Off(Highway)")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("H = HAM")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("I = Apportioned")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("L = Personalized")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("M = Motorcycle")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("P = Prorate")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("S = Special")
                MyMessage.Append(vbNewLine)
                MyMessage.Append("T = Trailer")

                ProcessingPause = True
                MsgBox(MyMessage.ToString, MsgBoxStyle.OkOnly, "Invalid Plate Type")
                ProcessingPause = False
        End Select

    End Function
    Private Function SearchCriteria(ByVal MyField As String, ByVal MyCriteria As String) As String
        '  This function combines the field name with the search criteria as it is building the SQL string
        '    used to retreive data from the table
        Select Case MyField
            ' The criterion is compared as yyyymmdd text, e.g. "20240131". SQL Server style 112
            ' produces that form directly; the Access branch and the default branch build the same
            ' form with FORMAT and zero padding.
            Case "SEARCH DATE (yyyymmdd)"
                '  Access and SQL Server use different Date/Time functions so we must determine the database type
                '    and structure the where clause as required
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Return " WHERE (FORMAT(YEAR(DLSDATA_DATE_UPLOAD), '000#') & " & _
                                "FORMAT(MONTH(DLSDATA_DATE_UPLOAD), '0#') & " & _
                                "FORMAT(DAY(DLSDATA_DATE_UPLOAD), '0#')) = '" & Replace(MyCriteria, "'", "''") & "'"
                    Case "SQL"
                        Return " WHERE (CONVERT(VARCHAR, DLSDATA_DATE_UPLOAD, 112)) = '" & Replace(MyCriteria, "'", "''") & "'"
                    Case Else
                        Return " WHERE (FORMAT(YEAR(DLSDATA_DATE_UPLOAD), '000#') & " & _
                                "FORMAT(MONTH(DLSDATA_DATE_UPLOAD), '0#') & " & _
                                "FORMAT(DAY(DLSDATA_DATE_UPLOAD), '0#')) = '" & Replace(MyCriteria, "'", "''") & "'"
                End Select

            Case "INVOICE NUMBER"
                ' Text criteria match anywhere in the field. Single quotes are doubled so the
                ' value stays inside the SQL string literal.
                Return " WHERE DLSDATA_INVOICE LIKE '%" & Replace(MyCriteria, "'", "''") & "%'"
            Case "VIN"
                Return " WHERE DLSDATA_VIN LIKE '%" & Replace(MyCriteria, "'", "''") & "%'"
            Case "PLATE"
                Return " WHERE DLSDATA_LICENSE LIKE '%" & Replace(MyCriteria, "'", "''") & "%'"
            Case "MAKE"
                Return " WHERE DLSDATA_MAKE LIKE '%" & Replace(MyCriteria, "'", "''") & "%'"
            Case "MODEL"
                Return " WHERE DLSDATA_MODEL LIKE '%" & Replace(MyCriteria, "'", "''") & "%'"
            Case "ALL IN PROGRESS"
                ' Status values used here: 0, 1 and 2 are in progress, 3 is complete, 99 is lien
                ' service.
                Return " WHERE DLSDATA_STATUS IN (0, 1, 2)"
            Case "ALL COMPLETE"
                Return " WHERE DLSDATA_STATUS = 3"
            Case "LIEN SERVICE"
                Return " WHERE DLSDATA_STATUS = 99"
            Case "SEARCH ID"
                If IsNumeric(MyCriteria) Then
                    ' IsNumeric also accepts values such as "12.6" or "1e3", and CInt then turns
                    ' them into 13 or 1000. A number outside the Integer range throws an
                    ' OverflowException here.
                    Return " WHERE DLSDATA_SEARCHID = " & CInt(MyCriteria)
                Else
                    ProcessingPause = True
                    MsgBox("Search ID is a number. Please enter a number in the search criteria and try again.", MsgBoxStyle.OkOnly, "Non-numberic Search Criteria")
                    ProcessingPause = False
                    ' An empty return means no WHERE clause, so the caller must treat "" as "do
                    ' not search" rather than appending it.
                    Return ""
                End If

            ' An empty or unrecognised field returns a status -1 filter instead of an unfiltered
            ' query.
            Case ""
                Return " WHERE DLSDATA_STATUS = -1"
            Case Else
                Return " WHERE DLSDATA_STATUS = -1"
        End Select

    End Function

    ''' <summary>
    ''' Adds or updates a LIEN FEE charge on an impound, but only when the charges table has a
    ''' charge whose description contains AUTO LIEN FEE.
    ''' </summary>
    Private Sub UpdateLienFee(ByVal parInvoiceNumber As String, ByVal parFeeAmount As Double,
                             ByVal parMaxCount As Integer, ByVal parOverWrite As Boolean)
        '  The number of lien fees must be limited to match the user settings for a given Auto Lien
        '    processing run.  Not all are created equal and this logic will provide that functionality
        Dim MaxLienFees As Integer = 0
        If Load_tbl_CHARGES(" WHERE CHARGE_DESCRIPTION LIKE '%AUTO LIEN FEE%'") > 0 Then
            '  We only add this charge if there is an auto lein fee listed in the charges
            '    table to begin with.  Tow yards may not want one listed
            MaxLienFees = Load_tbl_CHARGES_IMPOUND(" WHERE (INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "') AND (CHARGE_DESCRIPTION = 'LIEN FEE')")
            If DBLockedFail Then Exit Sub

            ' MaxLienFees is the value returned by Load_tbl_CHARGES_IMPOUND for the LIEN FEE rows
            ' on this invoice, not the parMaxCount limit.
            If MaxLienFees > 0 Then
                '  There is at least one or more lien fees already listed in the charges

                If MaxLienFees < parMaxCount Then
                    '  Create only while they are under the max
                    DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(CDec(parFeeAmount), "LIEN FEE", False, "LIEN FEE",
                            1, 0, parInvoiceNumber)
                    Save_tbl_CHARGES_IMPOUND()
                Else
                    '  Resubmitting the lien fee.  Does the user want to update it with the new fee?
                    If parOverWrite Then
                        ' Only the first loaded LIEN FEE row gets the new rate; any other lien fee
                        ' rows on the invoice keep their old amounts.
                        DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(0).CHARGE_BASE_RATE = CDec(parFeeAmount)
                        Save_tbl_CHARGES_IMPOUND()
                    End If
                End If
            Else
                '  This seems to be the first entry.  Create it
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(CDec(parFeeAmount), "LIEN FEE", False, "LIEN FEE",
                        1, 0, parInvoiceNumber)
                Save_tbl_CHARGES_IMPOUND()
            End If
        End If
    End Sub

End Class
