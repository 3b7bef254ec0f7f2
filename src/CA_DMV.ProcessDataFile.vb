' Builds the printable vehicle report for one downloaded search row and sets the status checkboxes
' on the details tab. ProcessDataFile loads the row's invoice, impound and towing-company data,
' re-queries the row by its ID, then walks every Response element of the search XML and appends
' labelled lines to a StringBuilder. Valid responses are written field by field and passed to
' ProcessResponse, ProcessSubE and ProcessSubJ. Error responses are written according to their
' ErrorType code and turn on the DMV-stop and no-record checkboxes. The form-level DLXMLDoc is
' rebuilt for each record so the helpers see only that record, and failures are shown in a message
' box and sent through the shared AppendSB/LogGSB log.
#Region "IMPORTS"
Imports Microsoft.SqlServer.Server
Imports System.IO
Imports System.Math
#End Region

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

#Region "PROCESSING"
    ''' <summary>
    ''' Returns True only when three things hold: the invoice and company data loaded, exactly one
    ''' row came back for the row ID, and every Response in parDLXMLDoc was formatted without an
    ''' exception. Any other outcome shows a message box and returns False. parPositionID indexes
    ''' DS_DLSData1.tbl_DLSDATA directly, so it must be a valid row position there, or the first
    ''' lookup throws before any message is shown. parDLXMLDoc is never reassigned here; it is only
    ''' read and handed to SetProcessResponseOrder.
    ''' </summary>
    Private Function ProcessDataFile(parPositionID As Integer, ByRef parDLXMLDoc As System.Xml.XmlDocument) As Boolean
        Dim _rtnBool As Boolean
        ' Holds the loader results. If the invoice load returns False, the tow-company loader is
        ' never called and this stays False, which alone sends control to the failure branch at
        ' the end.
        Dim _rtnResults As Boolean
        ' Both flags are passed to the loaders and read again only in the failure branch, to pick
        ' which message to show. They start False, so if a loader leaves its flag untouched, that
        ' loader is named as the failing step.
        Dim _ImpoundsLoaded As Boolean = False
        Dim _TowCoInfoLoaded As Boolean = False
        _rtnBool = False 'If this value is changed as process continues down function, it means we were successful.

        'Set the Data Row Variables for this Search ID
        Dim _str_DLSDATA_INVOICE As String = DS_DLSData1.tbl_DLSDATA.Item(parPositionID).DLSDATA_INVOICE
        ' The row ID and search ID come from the same DS_DLSData1 row as the invoice. The row ID
        ' drives the re-query below, and the search ID is stored in DMV_SearchID and quoted in
        ' every failure message.
        Dim _DLSDATA_ROWID As Integer = DS_DLSData1.tbl_DLSDATA.Item(parPositionID).DLSDATA_ROWID
        Dim _DLSDATA_SEARCHID As Integer = DS_DLSData1.tbl_DLSDATA.Item(parPositionID).DLSDATA_SEARCHID

        'Set the select command for the DA (using Binding Context)
        Me.ClearDetails()
        ' ClearDetails runs before any detail control is set below, so whatever it resets is in
        ' place before this record's flags are turned on. The WHERE clause matches a single row
        ' ID, so one row is the expected result, and the count check below demands exactly that.
        ' The count and the invoice, VIN and license lines later read DS_DLSData2, so that is the
        ' dataset LoadDLSDataDS(2) has to fill from this command.
        Me.DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA WHERE DLSDATA_ROWID = " & _DLSDATA_ROWID.ToString

        'Load the DA
        Me.LoadDLSDataDS(2)

        'Load Import Information and Towing Company Information for this Data Row.
        _rtnResults = LoadIMPInvoice(_str_DLSDATA_INVOICE, _ImpoundsLoaded, True)
        If _rtnResults Then
            ' Called only after the invoice loaded, because it reads COMPANY_NAME from row 0 of
            ' tbl_IMPOUNDS. The report header later reads row 0 of both tbl_IMPOUNDS and
            ' tbl_COMPANY_INFO, so each must hold at least one row whenever the success branch
            ' runs.
            _rtnResults = LoadTowCoInvoice(DS_IMP_Information1.tbl_IMPOUNDS(0).COMPANY_NAME.ToString, _TowCoInfoLoaded)
        End If

        ' Counts the rows of DS_DLSData2.tbl_DLSDATA as seen through the form's binding context,
        ' which are the rows the re-query returned. Any count other than 1, whether no row or
        ' several rows with the same ID, takes the failure branch. If both loaders succeeded, that
        ' branch then shows the unknown-information message.
        Dim _rtnTotal As Integer = Me.BindingContext(Me.DS_DLSData2, "tbl_DLSDATA").Count

        ' The builder is created only inside the success branch, which is the only place it is
        ' used. Its finished text becomes the contents of DETtxtAdditionalInfo.
        Dim _sb As Text.StringBuilder
        ' Starts as False by the language default. It is passed to ProcessSubE for every valid
        ' record and never reset inside the loop, so the check after the loop sees whatever value
        ' the last record leaves in it.
        Dim _bGotLD As Boolean

        ' Both conditions must hold: a single re-queried row, and the loaders reporting success.
        ' Everything down to the matching Else builds and shows the report; the Else only reports
        ' which load failed.
        If _rtnTotal = 1 And _rtnResults Then
            ' DMV_SearchID is form-level state set before the XML is parsed. It keeps this search
            ' ID even if formatting later fails.
            DMV_SearchID = _DLSDATA_SEARCHID
            ' The apply button is enabled as soon as the row and invoice checks pass, before any
            ' response is parsed. A later exception in the loops does not disable it here.
            Me.DETbtnApplyInfo.Enabled = True

            'Populate the Invoice Number label so that when the form is updated and another record is loaded, we have a smaller value less confusing than a massive load of XML to look at for all the records.
            Me.DETlblDataInvoiceNumber.Text = DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString

            'Process the DLXMLDOC from the Search ID into the Vehicle Details Form
            _sb = New Text.StringBuilder
            Dim _int As Integer = 0 'Incrementer
            Dim _recCount As Integer 'Overall number of recs from query
            Dim _responseNum As Integer 'Number of valid responses returned.
            Dim _subRecNum As Integer = 0 'Passed to response processing

            ' GetElementsByTagName searches the whole document at any depth, so these are plain
            ' totals of Response and Valid elements. Example: three Response elements and one
            ' Valid element give _recCount = 3 and _responseNum = 1. The valid-response branch
            ' then formats all three records, because the branch is chosen once for the whole
            ' document rather than per record.
            _recCount = parDLXMLDoc.GetElementsByTagName("Response").Count
            _responseNum = parDLXMLDoc.GetElementsByTagName("Valid").Count

            _sb.Remove(0, _sb.Length)
            ' The builder is empty at this point, so Insert at position 0 puts the header first.
            ' The fixed header block is followed by the prepared-for block and the on-file vehicle
            ' data.
            _sb.Insert(0, "Sample Vehicle Data Services, Inc")
            _sb.Append(vbCrLf)
            _sb.Append("P.O. Box 10000")
            _sb.Append(vbCrLf)
            _sb.Append("Anytown, CA 90000")
            _sb.Append(vbCrLf)
            _sb.Append("Phone: 555-555-0100")
            _sb.Append(vbCrLf)
            _sb.Append("Fax: 555-555-0101")
            _sb.Append(vbCrLf)
            _sb.Append(vbCrLf)
            _sb.Append("REPORT PREPARED FOR:")
            _sb.Append(vbCrLf)
            ' The prepared-for name is taken from the impound row. The address, phone and fax come
            ' from row 0 of tbl_COMPANY_INFO, which LoadTowCoInvoice was called with that same
            ' name to load.
            _sb.Append(DS_IMP_Information1.tbl_IMPOUNDS(0).COMPANY_NAME.ToString)
            _sb.Append(vbCrLf)
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).STREET_ADDRESS.ToString)
            _sb.Append(vbCrLf)
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).STREET_CITY.ToString)
            _sb.Append(", ")
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).STREET_STATE.ToString)
            _sb.Append(", ")
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).STREET_ZIP.ToString)
            _sb.Append(vbCrLf)
            _sb.Append("Phone: ")
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).COMPANY_PHONE.ToString)
            _sb.Append(vbCrLf)
            _sb.Append("Fax: ")
            _sb.Append(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).COMPANY_FAX.ToString)
            _sb.Append(vbCrLf)
            _sb.Append(vbCrLf)
            ' Now is the machine clock formatted with the current culture's short date. It is the
            ' date the report is built, not the search date, which each record shows separately as
            ' Vendor Search Date.
            _sb.Append("VEHICLE INFORMATION ON FILE: (As of " & FormatDateTime(Now, DateFormat.ShortDate) & ")")
            _sb.Append(vbCrLf)
            _sb.Append("INVOICE NUMBER: ")
            ' Invoice, VIN and license come from the re-queried row in DS_DLSData2, not from the
            ' DS_DLSData1 row the method started from. Both tables describe the same row ID.
            _sb.Append(DS_DLSData2.tbl_DLSDATA(0).DLSDATA_INVOICE.ToString)
            _sb.Append(vbCrLf)
            _sb.Append("VIN: ")
            _sb.Append(DS_DLSData2.tbl_DLSDATA(0).DLSDATA_VIN.ToString)
            _sb.Append(vbCrLf)
            _sb.Append("LICENSE: ")
            _sb.Append(DS_DLSData2.tbl_DLSDATA(0).DLSDATA_LICENSE.ToString)
            _sb.Append(vbCrLf)
            _sb.Append("STORAGE LOCATION: ")
            _sb.Append(DS_IMP_Information1.tbl_IMPOUNDS(0).STORAGE_LOT.ToString)
            _sb.Append(vbCrLf)
            _sb.Append(vbCrLf)
            _sb.Append(vbCrLf)
            _sb.Append("VEHICLE POSSESSION DATE: ")
            ' ToString gives the column value's default text, so the possession date prints in
            ' whatever form that value's type and the current culture produce, not through
            ' FormatDMVDate.
            _sb.Append(DS_IMP_Information1.tbl_IMPOUNDS(0).IMPOUND_START.ToString)
            _sb.Append(vbCrLf)
            _sb.Append(vbCrLf)

            ' This summary line is written before the valid/error split, so it appears for both
            ' kinds of response. Example: 1 gives "1 Vehicle Record Found", 4 gives "4 Vehicle
            ' Records Found", and 0 shows the no-record checkbox, checked.
            If _recCount = 1 Then
                _sb.Append(_recCount & " Vehicle Record Found")
            ElseIf _recCount > 1 Then
                _sb.Append(_recCount & " Vehicle Records Found")
            Else
                _sb.Append("No Vehicle Records Found")
                Me.DETchkNoRecord.Checked = True
                Me.DETchkNoRecord.Visible = True
            End If

            'Determine the Type of Response Record this is based on the Response Type code
            'Process the XMLDoc appropriately
            If _responseNum > 0 Then
                ' A single Try covers every record, so an exception in any record ends the whole
                ' loop. Text already appended stays in _sb but is never shown, because the failure
                ' path does not copy _sb to the form.
                Try
                    If _recCount > 1 Then
                        ' Called only when there is more than one Response, and before the loop
                        ' starts. Whatever order the Response elements have when it returns is the
                        ' order they are pulled by index below and numbered in the report.
                        SetProcessResponseOrder(parDLXMLDoc)
                    End If

                    ' _int runs from 0 to _recCount - 1 and indexes the Response elements of
                    ' parDLXMLDoc. It is also the 1-based record number shown in the markers once
                    ' 1 is added.
                    While _int < _recCount

                        'Reset the DLXMLDoc for this specific record
                        DLXMLDoc = New System.Xml.XmlDocument()
                        ' A Response's InnerXml can hold several sibling elements, and LoadXml
                        ' needs exactly one root. Wrapping it in VehicleRecords turns, for
                        ' example, <VIN>..</VIN><Make>..</Make> into one well-formed document.
                        ' DLXMLDoc is form-level state, so ProcessResponse and the sub-report
                        ' calls that follow can reach only this record's data through it.
                        DLXMLDoc.LoadXml("<" & "VehicleRecords" & ">" & parDLXMLDoc.GetElementsByTagName("Response").Item(_int).InnerXml.ToString & "<" & "/" & "VehicleRecords" & ">")

                        'Process the Response Information
                        ProcessResponse(_int, _subRecNum)

                        ' ProcessResponse has already run for this record when its marker is
                        ' written. The number shown is _int + 1, so _int = 0 prints RECORD #1.
                        _sb.Append(vbCrLf)
                        _sb.Append(vbCrLf)
                        _sb.Append("---<<<RECORD #" & CStr(_int + 1) & ">>>---")
                        _sb.Append(vbCrLf)

                        ' Every field block below follows the same rule. A line is written only if
                        ' the tag occurs somewhere in this record, and the value is the trimmed
                        ' InnerText of its first occurrence, which also takes in the text of any
                        ' child elements. A missing tag leaves no line at all, and the lines come
                        ' out in this fixed order rather than in XML order.
                        If DLXMLDoc.GetElementsByTagName("VIN").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("VIN: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("VIN").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("EngineNum").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Engine Num: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("EngineNum").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LicenseNumber").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("License Number: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LicenseNumber").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("Make").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Make: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("Make").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("BodyTypeModel").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Body Type Model: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("BodyTypeModel").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("YearModel").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Year/Model: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("YearModel").Item(0).InnerText.ToString.Trim)
                        End If

                        ' The registered-owner lines come out as separate labelled lines. Tag
                        ' names are matched case-sensitively, as XML requires, so a response that
                        ' spells a tag differently produces no line for it.
                        If DLXMLDoc.GetElementsByTagName("RegOwnerName").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Name: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerName").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerCity").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner City: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerCity").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Line2: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Line3: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Line4: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Line5: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Reg Owner Zip Code: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Item(0).InnerText.ToString.Trim)
                        End If

                        ' The legal-owner block mirrors the registered-owner block but uses its
                        ' own tag names, such as LegalOwnerZip rather than a ZipCode form. A
                        ' change to one block does not carry over to the other.
                        If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Name: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner City: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Line2: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Line3: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Line4: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim)

                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Zip: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                        End If

                        ' These descriptive fields are printed exactly as the response gives them,
                        ' trimmed. No code lookup or translation happens here.
                        If DLXMLDoc.GetElementsByTagName("AllocatedCounty").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Allocated County: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("AllocatedCounty").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("AsteriskYear").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Asterisk Year: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("AsteriskYear").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("Axles").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Axles: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("Axles").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("UnladenWeight").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Unladen Weight: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("UnladenWeight").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("BodyTypeModel").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Body Type Model: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("BodyTypeModel").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("Cylinders").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Cylinders: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("Cylinders").Item(0).InnerText.ToString.Trim)

                        End If

                        If DLXMLDoc.GetElementsByTagName("SearchedOn").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Vendor Search Date: ")
                            ' SearchedOn is the only date in this branch passed to FormatDMVDate
                            ' with False; every other date field passes True. The flag's effect
                            ' lives in FormatDMVDate, so changing it here changes how only this
                            ' one date prints.
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("SearchedOn").Item(0).InnerText.ToString.Trim, False))
                        End If

                        If DLXMLDoc.GetElementsByTagName("DateFirstSold").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Date First Sold: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("DateFirstSold").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("EquipmentNumber").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Equipment Number: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("EquipmentNumber").Item(0).InnerText.ToString.Trim)
                        End If

                        ' Expiration, ownership, transaction, lienholder and registration dates
                        ' all go through FormatDMVDate with True. Adding another date field means
                        ' choosing the same call, or it prints raw.
                        If DLXMLDoc.GetElementsByTagName("ExpirationDate").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Expiration Date: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("ExpirationDate").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("FileCode").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("File Code: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("FileCode").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("Last3PosVin").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Last 3 of Vin: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("Last3PosVin").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Last Ownership Issue Date: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("LastPaperIssueCode").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Last Paper Issue Code: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LastPaperIssueCode").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LastTransaction").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Last Transaction: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LastTransaction").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LastTransDate").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Last Trans Date: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("LastTransDate").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("LegalOwnerOutOfState").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Legal Owner Out Of State: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LegalOwnerOutOfState").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("LienholderDate").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Lienholder Date: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("LienholderDate").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("LienholderPaperlessID").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Lienholder Paperless ID: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("LienholderPaperlessID").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("MailAddress").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Mail Address: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("MailAddress").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("MailCity").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Mail City: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("MailCity").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Manual Processing Code: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("MotivePower").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Motive Power: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("MotivePower").Item(0).InnerText.ToString.Trim)
                        End If

                        ' Counts and amounts such as parking citations, TotalFee and UseTax are
                        ' copied as text. They are not parsed or summed, so a non-numeric value
                        ' prints unchanged instead of failing.
                        If DLXMLDoc.GetElementsByTagName("NumParkingCitations").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Number of Parking Citations: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("NumParkingCitations").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("ProrateOperatorNumber").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Prorate Operator Number: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("ProrateOperatorNumber").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegIssueDate").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Registered Issue Date: ")
                            _sb.Append(FormatDMVDate(DLXMLDoc.GetElementsByTagName("RegIssueDate").Item(0).InnerText.ToString.Trim, True))
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerCounty").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Registered Owner County: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerCounty").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerSourceIndicator").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Registered Owner Source Indicator: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RegOwnerSourceIndicator").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("RequestorCode").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Requestor Code: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("RequestorCode").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("TotalFee").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Total Fee: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("TotalFee").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("TrailerInfo").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Trailer Info: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("TrailerInfo").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("TypeInfoIndicators").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Type Info Indicators: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("TypeInfoIndicators").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("TypeLicense").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Type License: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("TypeLicense").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("TypeVehicle").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Type Vehicle: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("TypeVehicle").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("UserInfo").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("User Info: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("UserInfo").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("UseTax").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Use Tax: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("UseTax").Item(0).InnerText.ToString.Trim)
                        End If

                        If DLXMLDoc.GetElementsByTagName("VesselInfo").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("Vessel Info: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("VesselInfo").Item(0).InnerText.ToString.Trim)
                        End If

                        ' VLFClass is the last fixed field of the record. Anything after it comes
                        ' from the sub-report helpers.
                        If DLXMLDoc.GetElementsByTagName("VLFClass").Count > 0 Then
                            _sb.Append(vbCrLf)
                            _sb.Append("VLF Class: ")
                            _sb.Append(DLXMLDoc.GetElementsByTagName("VLFClass").Item(0).InnerText.ToString.Trim)
                        End If

                        ' ProcessSubE and ProcessSubJ append to the same _sb after the field
                        ' lines, so their output falls inside this record's begin and end markers.
                        ' _subRecNum is shared between ProcessResponse and ProcessSubJ and is
                        ' never reset inside the loop.
                        _sb.Append(vbCrLf)
                        '<SubE> Reports
                        ProcessSubE(_sb, _bGotLD)

                        '<SubJ> Reports
                        ProcessSubJ(_sb, _subRecNum)

                        ' The end marker uses the same _int + 1 as the begin marker, so each
                        ' record's output is bracketed by matching numbers.
                        _sb.Append(vbCrLf)
                        _sb.Append("---<<<END RECORD #" & CStr(_int + 1) & ">>>---")

                        'Cleanup after each record
                        DLXMLDoc = Nothing

                        ' The counter advances only at the end of the body. An exception skips
                        ' this step, but the Try is left at once anyway, so the loop cannot repeat
                        ' a record.
                        _int += 1
                        'End of While
                    End While
                    ' Reached only when every record was formatted. With Valid elements present
                    ' but no Response element, the loop never runs and this still counts as
                    ' success.
                    _rtnBool = True
                Catch ex As Exception
                    ' The suffix (1) marks a failure in the valid-response loop, as opposed to (2)
                    ' in the error loop. AppendSB adds lines to the shared log builder and LogGSB
                    ' writes them out. The raw-printout menu is disabled so a half-built report is
                    ' not offered, and the success path turns it back on.
                    AppendSB(Me.Name.ToString & ": ProcessDataFile (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    mnuDMVPrintoutRaw.Enabled = False
                    _rtnBool = False
                End Try
            Else
                Try
                    ' Error branch, reached when the document contains no Valid element at all.
                    ' SetProcessResponseOrder is not called here, so records keep their document
                    ' order. With _recCount = 0 the loop is skipped and only the header and the
                    ' no-record line are built.
                    While _int < _recCount
                        'Reset the DLXMLDoc for this specific record
                        DLXMLDoc = New System.Xml.XmlDocument()
                        ' The same single-root wrapping as the valid loop, so the ErrorType and
                        ' field lookups below search only this record.
                        DLXMLDoc.LoadXml("<" & "VehicleRecords" & ">" & parDLXMLDoc.GetElementsByTagName("Response").Item(_int).InnerXml.ToString & "<" & "/" & "VehicleRecords" & ">")

                        'Determine the Type of Error Condition
                        If DLXMLDoc.GetElementsByTagName("ErrorType").Count > 0 Then
                            ' ErrorType is compared as untrimmed text against "1", "2" and "3" in
                            ' turn. A record with no ErrorType, or with any other text (a value
                            ' with a surrounding space, for instance), adds nothing to the report
                            ' and sets no checkbox, though the summary line still counts it.
                            If DLXMLDoc.GetElementsByTagName("ErrorType").Item(0).InnerText = "1" Then
                                'VehicleOtherError
                                Me.DETchkDMVStop.Visible = True
                                ' All three error types set the same four checkboxes and labels,
                                ' so any number of error records leaves the form in the same state
                                ' as one.
                                Me.DETchkDMVStop.Checked = True
                                Me.DETchkNoRecord.Checked = True
                                Me.DETchkNoRecord.Visible = True
                                Me.DETlblDMVStop.Visible = True
                                Me.DETlblNoRecord.Visible = True

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                ' The type banner names the error kind, followed by a short
                                ' explanation for the reader. The numeric type itself is printed
                                ' again inside the report only for types 2 and 3.
                                _sb.Append("---<<<Response Type 1: VehicleOtherError>>>---")
                                _sb.Append(vbCrLf)
                                _sb.Append("There was a generic error returned by the DMV, which may indicate they have no record of this vehicle or an incorrect search type. Please contact the DMV for further details:")
                                _sb.Append(vbCrLf)

                                ' Error code and message appear twice: once in this summary under
                                ' the explanation, and again inside the vehicle report block
                                ' below.
                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("Information returned by the DMV for this vehicle:")
                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("---<<<BEGIN VEHICLE REPORT>>>---")
                                _sb.Append(vbCrLf)

                                ' CompletedOn is labelled simply "Date:". Unlike the date fields
                                ' of valid records, the dates in the error blocks (CompletedOn,
                                ' ErrorDate, AsOfDate) are appended raw, without FormatDMVDate.
                                If DLXMLDoc.GetElementsByTagName("CompletedOn").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("CompletedOn").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorDate").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorDate").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("FileCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("File Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("FileCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("LicenseNumber").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("License Number: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("LicenseNumber").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("Make").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Make: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("Make").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Manual Processing Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("RequestorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Requestor Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("RequestorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("UserInfo").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("User Info: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("UserInfo").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("VIN").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("VIN: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("VIN").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("YearModel").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Year/Model: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("YearModel").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("---<<<END VEHICLE REPORT>>>---")

                            ElseIf DLXMLDoc.GetElementsByTagName("ErrorType").Item(0).InnerText = "2" Then
                                'VehicleMultiVinError
                                Me.DETchkDMVStop.Visible = True
                                ' Type 2 raises the same flags as type 1. Only the banner,
                                ' explanation and field list differ.
                                Me.DETchkDMVStop.Checked = True
                                Me.DETchkNoRecord.Checked = True
                                Me.DETchkNoRecord.Visible = True
                                Me.DETlblDMVStop.Visible = True
                                Me.DETlblNoRecord.Visible = True

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                ' The type 2 banner and explanation come first, so the reader sees
                                ' the error kind before the raw fields.
                                _sb.Append("---<<<Response Type 2: VehicleMultiVinError>>>---")
                                _sb.Append(vbCrLf)
                                _sb.Append("There was a duplicate VIN error returned by the DMV which will need to be resolved before the vehicle can be auctioned/disposed of. Please contact the DMV for further details.")
                                _sb.Append(vbCrLf)

                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("Information returned by the DMV for this vehicle:")
                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("---<<<BEGIN VEHICLE REPORT>>>---")
                                _sb.Append(vbCrLf)

                                ' AsOfDate and YearSold are printed for types 2 and 3 but not for
                                ' type 1. ErrorDate is printed only for type 1.
                                If DLXMLDoc.GetElementsByTagName("AsOfDate").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("As Of Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("AsOfDate").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("CompletedOn").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("CompletedOn").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("FileCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("File Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("FileCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("LicenseNumber").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("License Number: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("LicenseNumber").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("Make").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Make: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("Make").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Manual Processing Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("RequestorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("RequestorCode: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("RequestorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                ' Types 2 and 3 echo the ErrorType value inside the report. It can
                                ' only be the value that selected this branch, because the
                                ' comparison above was exact.
                                If DLXMLDoc.GetElementsByTagName("ErrorType").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Type: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorType").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("UserInfo").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("User Info: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("UserInfo").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("VIN").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("VIN: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("VIN").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("YearModel").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Year/Model: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("YearModel").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("YearSold").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Year Sold: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("YearSold").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("---<<<END VEHICLE REPORT>>>---")

                            ElseIf DLXMLDoc.GetElementsByTagName("ErrorType").Item(0).InnerText = "3" Then
                                'VehiclePWOError
                                Me.DETchkDMVStop.Visible = True
                                ' Type 3 sets the same flags as types 1 and 2.
                                Me.DETchkDMVStop.Checked = True
                                Me.DETchkNoRecord.Checked = True
                                Me.DETchkNoRecord.Visible = True
                                Me.DETlblDMVStop.Visible = True
                                Me.DETlblNoRecord.Visible = True

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                ' The type 3 banner and explanation take the same layout as the
                                ' other two types.
                                _sb.Append("---<<<Response Type 3: VehiclePWOError>>>---")
                                _sb.Append(vbCrLf)
                                _sb.Append("There was a PWO error returned by the DMV which will need to be resolved before the vehicle can be auctioned/disposed of. Please contact the DMV for further details.")
                                _sb.Append(vbCrLf)

                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                _sb.Append("Information returned by the DMV for this vehicle:")
                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                ' No line break is appended after this marker. Each field block
                                ' below begins with its own vbCrLf, so the first field still
                                ' starts on a new line.
                                _sb.Append("---<<<BEGIN VEHICLE REPORT>>>---")

                                If DLXMLDoc.GetElementsByTagName("AsOfDate").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("As Of Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("AsOfDate").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("CompletedOn").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Date: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("CompletedOn").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorMessage").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Message: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorMessage").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("FileCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("File Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("FileCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("LicenseNumber").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("License Number: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("LicenseNumber").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("Make").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Make: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("Make").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Manual Processing Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ManualProcessingCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("RequestorCode").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Requestor Code: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("RequestorCode").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("ErrorType").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Error Type: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("ErrorType").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("UserInfo").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("User Info: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("UserInfo").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("VIN").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("VIN: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("VIN").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("YearModel").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Year/Model: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("YearModel").Item(0).InnerText.ToString.Trim)
                                End If

                                If DLXMLDoc.GetElementsByTagName("YearSold").Count > 0 Then
                                    _sb.Append(vbCrLf)
                                    _sb.Append("Year Sold: ")
                                    _sb.Append(DLXMLDoc.GetElementsByTagName("YearSold").Item(0).InnerText.ToString.Trim)
                                End If

                                _sb.Append(vbCrLf)
                                _sb.Append(vbCrLf)
                                ' Closes the type 3 report block. A record matching none of the
                                ' three types gets neither banner nor block.
                                _sb.Append("---<<<END VEHICLE REPORT>>>---")
                            End If
                        End If

                        'Cleanup after each record
                        DLXMLDoc = Nothing

                        ' Advances to the next Response, as in the valid loop. DLXMLDoc has
                        ' already been released for this record.
                        _int += 1
                        'End of While
                    End While
                    ' Set only when every error record was written without an exception. Records
                    ' with an unknown ErrorType still count as processed.
                    _rtnBool = True
                Catch ex As Exception
                    ' The suffix (2) marks this error-response loop in the shared log. The rest of
                    ' the handling matches the valid loop: log the message and stack, disable the
                    ' raw printout, and report failure.
                    AppendSB(Me.Name.ToString & ": ProcessDataFile (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    mnuDMVPrintoutRaw.Enabled = False
                    _rtnBool = False
                End Try
            End If

            ' All checkbox post-processing and the copy to the form happen only on success. A
            ' failed loop leaves DETtxtAdditionalInfo as it was after ClearDetails.
            If _rtnBool Then
                ' Sub-report flags are checked only when valid responses were processed. In the
                ' error branch the flags were already set per record.
                If _responseNum > 0 Then
                    ' _bGotLD ends up True only if the sub-report processing set it for some
                    ' record, and that alone is enough to raise the DMV-stop flag. The error
                    ' branch may already have set the same flag.
                    If _bGotLD Then
                        Me.DETchkDMVStop.Visible = True
                        Me.DETchkDMVStop.Checked = True
                        Me.DETlblDMVStop.Visible = True
                    End If

                    ' Like with * on both sides is a substring test on DETtxtSubReports, not on
                    ' _sb, so the result depends on what the sub-report helpers put into that text
                    ' box. SALVAGE and JUNK raise the same salvage flag; the ElseIf only avoids
                    ' setting it twice.
                    If Me.DETtxtSubReports.Text Like "*SALVAGE*" Then
                        Me.DETchkSalvage.Visible = True
                        Me.DETchkSalvage.Checked = True
                        Me.DETlblSalvage.Visible = True
                    ElseIf Me.DETtxtSubReports.Text Like "*JUNK*" Then
                        Me.DETchkSalvage.Visible = True
                        Me.DETchkSalvage.Checked = True
                        Me.DETlblSalvage.Visible = True
                    End If

                    ' Any text containing SUSPEND matches, so "SUSPENDED" raises the suspended
                    ' flag.
                    If Me.DETtxtSubReports.Text Like "*SUSPEND*" Then
                        Me.DETchkSuspended.Visible = True
                        Me.DETchkSuspended.Checked = True
                        Me.DETlblSuspended.Visible = True
                    End If

                    ' The pattern includes one space, so the sub-report text must contain NON and
                    ' REP separated by exactly one space.
                    If Me.DETtxtSubReports.Text Like "*NON REP*" Then
                        Me.DETchkNonRep.Visible = True
                        Me.DETchkNonRep.Checked = True
                        Me.DETlblNonRep.Visible = True
                    End If

                    ' TIP matches anywhere in the text, including inside longer words. For
                    ' example, "MULTIPLE" contains TIP and would also raise this flag.
                    If Me.DETtxtSubReports.Text Like "*TIP*" Then
                        Me.DETchkTIP.Visible = True
                        Me.DETchkTIP.Checked = True
                        Me.DETlblTIP.Visible = True
                    End If
                End If
                ' The finished report goes to DETtxtAdditionalInfo, and the builder is emptied
                ' right after. The text box is then the only copy of the report.
                Me.DETtxtAdditionalInfo.Text = _sb.ToString
                _sb.Remove(0, _sb.Length)
                ' Re-enables the raw printout menu, which either catch block may have disabled on
                ' an earlier call.
                Me.mnuDMVPrintoutRaw.Enabled = True
                ' Switches the tab control to the index equal to TPDetails' TabIndex, so the user
                ' lands on the filled-in details.
                TPMain.SelectedIndex = TPDetails.TabIndex
                ' Repeats the success value the loops already set. It is the value returned at the
                ' end.
                _rtnBool = True
            Else
                ' ProcessingPause is True only while the modal message box is open and is reset as
                ' soon as the user dismisses it. The same pattern wraps every message box in this
                ' method.
                ProcessingPause = True
                ' Shown for an exception in either loop. The details have already gone to the
                ' shared log through LogGSB.
                MsgBox("Unable to process data file for Search ID " & _DLSDATA_SEARCHID, MsgBoxStyle.OkOnly, "Unable to Process Data File")
                ProcessingPause = False
            End If
        Else
            ' Reached when a loader failed or the re-query did not return exactly one row. No
            ' report text is built on this path.
            _rtnBool = False
            ' The invoice failure is checked first, because a failed invoice means the company
            ' loader never ran. Its flag would then also be False and would otherwise be blamed.
            If Not _ImpoundsLoaded Then
                ProcessingPause = True
                MsgBox("Unable to load Invoice " & _str_DLSDATA_INVOICE & " for Search ID " & _DLSDATA_SEARCHID, MsgBoxStyle.OkOnly, "Unable to Load Invoice Information")
                ProcessingPause = False
            ElseIf Not _TowCoInfoLoaded Then
                ' Reached when the invoice loaded but the company information did not, matching
                ' the tow-company lookup keyed by the impound's company name.
                ProcessingPause = True
                MsgBox("Unable to load Company information for Search ID " & _DLSDATA_SEARCHID, MsgBoxStyle.OkOnly, "Unable to Load Company Information")
                ProcessingPause = False
            Else
                ' Both loaders reported success, so the remaining cause is a re-query count other
                ' than 1. The message does not say which.
                ProcessingPause = True
                MsgBox("Unable to load unknown information for Search ID " & _DLSDATA_SEARCHID, MsgBoxStyle.OkOnly, "Unable to Load Unknown Information")
                ProcessingPause = False
            End If
            ' LogGSB runs after every load-failure message. This path appends nothing to the
            ' shared log itself, so it writes whatever the loaders or earlier calls left there.
            LogGSB()
        End If
        ' False on every failure path and True only after the report was shown. Callers can branch
        ' on it without inspecting the form.
        Return _rtnBool
    End Function

#End Region


End Class
